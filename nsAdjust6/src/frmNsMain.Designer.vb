Partial Friend Class frmNsMain
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		#If REDIAL Then
		Me.cmbReAns = New System.Windows.Forms.ComboBox
		Me.cmbReFlsh = New System.Windows.Forms.ComboBox
		Me.cmdRDpChk = New System.Windows.Forms.Button
		Me.txtEndPause = New System.Windows.Forms.TextBox
		Me.cmbReLpN = New System.Windows.Forms.ComboBox
		Me.txtReDptime = New System.Windows.Forms.TextBox
		#End If
		Me.cmbPPS = New System.Windows.Forms.ComboBox
		Me.cmdDPgen = New System.Windows.Forms.Button
		Me.cmbSLTN = New System.Windows.Forms.ComboBox
		Me.txtDPs = New System.Windows.Forms.TextBox
		Me.txtDptime2 = New System.Windows.Forms.TextBox
		Me.cmdDpChk2 = New System.Windows.Forms.Button
		Me.cmbLpN2 = New System.Windows.Forms.ComboBox
		Me.cmbLpN = New System.Windows.Forms.ComboBox
		Me.cmdBitOnOff = New System.Windows.Forms.Button
		Me.txtBitTime = New System.Windows.Forms.TextBox
		Me.cmbBit = New System.Windows.Forms.ComboBox
		Me.txtBitAdr = New System.Windows.Forms.TextBox
		Me.cmbPole = New System.Windows.Forms.ComboBox
		Me.cmdDpChk = New System.Windows.Forms.Button
		Me.txtDptime = New System.Windows.Forms.TextBox
		Me.cmdLevel = New System.Windows.Forms.Button
		Me.cmbDtmf = New System.Windows.Forms.ComboBox
		Me._txtLev_0 = New System.Windows.Forms.TextBox
		Me.cmdRcvN = New System.Windows.Forms.Button
		Me.cmdOscSet = New System.Windows.Forms.Button
		Me._txtLev_1 = New System.Windows.Forms.TextBox
		Me.txtFreq = New System.Windows.Forms.TextBox
		Me.cmbGpAdr = New System.Windows.Forms.ComboBox
		Me.cmdSciRcv = New System.Windows.Forms.Button
		Me.txtSciRcv = New System.Windows.Forms.TextBox
		Me.cmdSciSnd = New System.Windows.Forms.Button
		Me.txtSciSnd = New System.Windows.Forms.TextBox
		Me.cmdGpInit = New System.Windows.Forms.Button
		Me.cmdSciClose = New System.Windows.Forms.Button
		Me.cmdSciOpen = New System.Windows.Forms.Button
		Me.cmbSciSet = New System.Windows.Forms.ComboBox
		Me.cmdGpRcv = New System.Windows.Forms.Button
		Me.cmdGpSnd = New System.Windows.Forms.Button
		Me.txtGpRcv = New System.Windows.Forms.TextBox
		Me.txtGpSnd = New System.Windows.Forms.TextBox
		Me._optPort_31 = New System.Windows.Forms.RadioButton
		Me._optPort_30 = New System.Windows.Forms.RadioButton
		Me._optPort_29 = New System.Windows.Forms.RadioButton
		Me._optPort_28 = New System.Windows.Forms.RadioButton
		Me._optPort_27 = New System.Windows.Forms.RadioButton
		Me._optPort_26 = New System.Windows.Forms.RadioButton
		Me._optPort_25 = New System.Windows.Forms.RadioButton
		Me._optPort_24 = New System.Windows.Forms.RadioButton
		Me._optPort_23 = New System.Windows.Forms.RadioButton
		Me._optPort_22 = New System.Windows.Forms.RadioButton
		Me._optPort_21 = New System.Windows.Forms.RadioButton
		Me._optPort_20 = New System.Windows.Forms.RadioButton
		Me._optPort_19 = New System.Windows.Forms.RadioButton
		Me._optPort_18 = New System.Windows.Forms.RadioButton
		Me._optPort_17 = New System.Windows.Forms.RadioButton
		Me._optPort_16 = New System.Windows.Forms.RadioButton
		Me._optPort_15 = New System.Windows.Forms.RadioButton
		Me._optPort_14 = New System.Windows.Forms.RadioButton
		Me._optPort_13 = New System.Windows.Forms.RadioButton
		Me._optPort_12 = New System.Windows.Forms.RadioButton
		Me._optPort_11 = New System.Windows.Forms.RadioButton
		Me._optPort_10 = New System.Windows.Forms.RadioButton
		Me._optPort_9 = New System.Windows.Forms.RadioButton
		Me._optPort_8 = New System.Windows.Forms.RadioButton
		Me._optPort_7 = New System.Windows.Forms.RadioButton
		Me._optPort_6 = New System.Windows.Forms.RadioButton
		Me._optPort_5 = New System.Windows.Forms.RadioButton
		Me._optPort_4 = New System.Windows.Forms.RadioButton
		Me._optPort_3 = New System.Windows.Forms.RadioButton
		Me._optPort_2 = New System.Windows.Forms.RadioButton
		Me._optPort_1 = New System.Windows.Forms.RadioButton
		Me._optPort_0 = New System.Windows.Forms.RadioButton
		Me.cmbComMod = New System.Windows.Forms.ComboBox
		Me.cmbPort = New System.Windows.Forms.ComboBox
		Me.cmdOutClr = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cmdOpen = New System.Windows.Forms.Button
		Me.TimIOM = New System.Windows.Forms.Timer(components)
		Me.MSComm1 = New AxMSCommLib.AxMSComm
		#If REDIAL Then
		Me.Label49 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.lblDpNumR = New System.Windows.Forms.Label
		Me.Label47 = New System.Windows.Forms.Label
		Me.Label53 = New System.Windows.Forms.Label
		Me.Label52 = New System.Windows.Forms.Label
		Me.Label51 = New System.Windows.Forms.Label
		Me.lblRateR = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.lblKeta = New System.Windows.Forms.Label
		Me.Label48 = New System.Windows.Forms.Label
		Me.lblStatR = New System.Windows.Forms.Label
		Me.Label46 = New System.Windows.Forms.Label
		Me.lblPPSR = New System.Windows.Forms.Label
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label42 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		#End If
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me._Line2_9 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me._Line2_8 = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.lblMiniPos = New System.Windows.Forms.Label
		Me._lblDpNum2_1 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.lblStat2 = New System.Windows.Forms.Label
		Me._lblDpNum2_0 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.lblRate2 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.lblPPS2 = New System.Windows.Forms.Label
		Me._Line2_7 = New System.Windows.Forms.Label
		Me._Line2_13 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me._Line2_6 = New System.Windows.Forms.Label
		Me.lblPPS = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.lblRate = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.lblDpNum = New System.Windows.Forms.Label
		Me.lblStat = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me._Line2_5 = New System.Windows.Forms.Label
		Me.Line8 = New System.Windows.Forms.Label
		Me.Line7 = New System.Windows.Forms.Label
		Me.Line6 = New System.Windows.Forms.Label
		Me._lblBdAdr_8 = New System.Windows.Forms.Label
		Me._lblBdName_8 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Line5 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.lblRcvN = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.lblGpSt = New System.Windows.Forms.Label
		Me.lblSample = New System.Windows.Forms.Label
		Me.Line3 = New System.Windows.Forms.Label
		Me.Line4 = New System.Windows.Forms.Label
		Me._lblBdAdr_7 = New System.Windows.Forms.Label
		Me._lblBdAdr_6 = New System.Windows.Forms.Label
		Me._lblBdAdr_5 = New System.Windows.Forms.Label
		Me._lblBdAdr_4 = New System.Windows.Forms.Label
		Me._lblBdAdr_3 = New System.Windows.Forms.Label
		Me._lblBdAdr_2 = New System.Windows.Forms.Label
		Me._lblBdAdr_1 = New System.Windows.Forms.Label
		Me._lblBdAdr_0 = New System.Windows.Forms.Label
		Me._lblBdName_7 = New System.Windows.Forms.Label
		Me._lblBdName_6 = New System.Windows.Forms.Label
		Me._lblBdName_5 = New System.Windows.Forms.Label
		Me._lblBdName_4 = New System.Windows.Forms.Label
		Me._lblBdName_3 = New System.Windows.Forms.Label
		Me._lblBdName_2 = New System.Windows.Forms.Label
		Me._lblBdName_1 = New System.Windows.Forms.Label
		Me._lblBdName_0 = New System.Windows.Forms.Label
		Me._Line2_4 = New System.Windows.Forms.Label
		Me._Line2_3 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me._Line2_2 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me._Line2_1 = New System.Windows.Forms.Label
		Me._Line2_0 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblSel = New System.Windows.Forms.Label
		Me._lblION_3 = New System.Windows.Forms.Label
		Me._lblION_2 = New System.Windows.Forms.Label
		Me._lblION_1 = New System.Windows.Forms.Label
		Me._lblION_0 = New System.Windows.Forms.Label
		Me._lblOrder_15 = New System.Windows.Forms.Label
		Me._lblOrder_14 = New System.Windows.Forms.Label
		Me._lblOrder_13 = New System.Windows.Forms.Label
		Me._lblOrder_12 = New System.Windows.Forms.Label
		Me._lblOrder_11 = New System.Windows.Forms.Label
		Me._lblOrder_10 = New System.Windows.Forms.Label
		Me._lblOrder_9 = New System.Windows.Forms.Label
		Me._lblOrder_8 = New System.Windows.Forms.Label
		Me._lblOrder_7 = New System.Windows.Forms.Label
		Me._lblOrder_6 = New System.Windows.Forms.Label
		Me._lblOrder_5 = New System.Windows.Forms.Label
		Me._lblOrder_4 = New System.Windows.Forms.Label
		Me._lblPt_31 = New System.Windows.Forms.Label
		Me._lblPt_30 = New System.Windows.Forms.Label
		Me._lblPt_29 = New System.Windows.Forms.Label
		Me._lblPt_28 = New System.Windows.Forms.Label
		Me._lblPt_27 = New System.Windows.Forms.Label
		Me._lblPt_26 = New System.Windows.Forms.Label
		Me._lblPt_25 = New System.Windows.Forms.Label
		Me._lblPt_24 = New System.Windows.Forms.Label
		Me._lblPt_23 = New System.Windows.Forms.Label
		Me._lblPt_22 = New System.Windows.Forms.Label
		Me._lblPt_21 = New System.Windows.Forms.Label
		Me._lblPt_20 = New System.Windows.Forms.Label
		Me._lblPt_19 = New System.Windows.Forms.Label
		Me._lblPt_18 = New System.Windows.Forms.Label
		Me._lblPt_17 = New System.Windows.Forms.Label
		Me._lblPt_16 = New System.Windows.Forms.Label
		Me._lblPt_15 = New System.Windows.Forms.Label
		Me._lblPt_14 = New System.Windows.Forms.Label
		Me._lblPt_13 = New System.Windows.Forms.Label
		Me._lblPt_12 = New System.Windows.Forms.Label
		Me._lblPt_11 = New System.Windows.Forms.Label
		Me._lblPt_10 = New System.Windows.Forms.Label
		Me._lblPt_9 = New System.Windows.Forms.Label
		Me._lblPt_8 = New System.Windows.Forms.Label
		Me._lblPt_7 = New System.Windows.Forms.Label
		Me._lblPt_6 = New System.Windows.Forms.Label
		Me._lblPt_5 = New System.Windows.Forms.Label
		Me._lblPt_4 = New System.Windows.Forms.Label
		Me._lblPt_3 = New System.Windows.Forms.Label
		Me._lblPt_2 = New System.Windows.Forms.Label
		Me._lblPt_1 = New System.Windows.Forms.Label
		Me._lblPt_0 = New System.Windows.Forms.Label
		Me._LblOMsk_3 = New System.Windows.Forms.Label
		Me._LblOMsk_2 = New System.Windows.Forms.Label
		Me._LblOMsk_1 = New System.Windows.Forms.Label
		Me.lblConf = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._lblInp_7 = New System.Windows.Forms.Label
		Me._lblInp_6 = New System.Windows.Forms.Label
		Me._lblInp_5 = New System.Windows.Forms.Label
		Me._lblInp_4 = New System.Windows.Forms.Label
		Me._lblInp_3 = New System.Windows.Forms.Label
		Me._lblInp_2 = New System.Windows.Forms.Label
		Me._lblInp_1 = New System.Windows.Forms.Label
		Me._lblInp_0 = New System.Windows.Forms.Label
		Me._LblOMsk_0 = New System.Windows.Forms.Label
		Me._lblOrder_3 = New System.Windows.Forms.Label
		Me._lblOrder_2 = New System.Windows.Forms.Label
		Me._lblOrder_1 = New System.Windows.Forms.Label
		Me._lblOut_7 = New System.Windows.Forms.Label
		Me._lblOut_6 = New System.Windows.Forms.Label
		Me._lblOut_5 = New System.Windows.Forms.Label
		Me._lblOut_4 = New System.Windows.Forms.Label
		Me._lblOut_3 = New System.Windows.Forms.Label
		Me._lblOut_2 = New System.Windows.Forms.Label
		Me._lblOut_1 = New System.Windows.Forms.Label
		Me._lblOrder_0 = New System.Windows.Forms.Label
		Me._lblOut_0 = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.LblOMsk = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Line2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblBdAdr = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblBdName = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblDpNum2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblION = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblInp = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblOrder = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblOut = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.lblPt = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.optPort = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.txtLev = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LblOMsk, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblBdAdr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblBdName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblDpNum2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblION, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblInp, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblOrder, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblOut, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optPort, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLev, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		#If REDIAL Then
		'
		'cmbReAns
		'
		Me.cmbReAns.BackColor = System.Drawing.SystemColors.Window
		Me.cmbReAns.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbReAns.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbReAns.Location = New System.Drawing.Point(585, 512)
		Me.cmbReAns.Name = "cmbReAns"
		Me.cmbReAns.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbReAns.Size = New System.Drawing.Size(33, 20)
		Me.cmbReAns.TabIndex = 238
		Me.cmbReAns.Text = "1"
		'
		'cmbReFlsh
		'
		Me.cmbReFlsh.BackColor = System.Drawing.SystemColors.Window
		Me.cmbReFlsh.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbReFlsh.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbReFlsh.Location = New System.Drawing.Point(612, 448)
		Me.cmbReFlsh.Name = "cmbReFlsh"
		Me.cmbReFlsh.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbReFlsh.Size = New System.Drawing.Size(33, 20)
		Me.cmbReFlsh.TabIndex = 236
		Me.cmbReFlsh.Text = "1"
		'
		'cmdRDpChk
		'
		Me.cmdRDpChk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRDpChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRDpChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRDpChk.Location = New System.Drawing.Point(656, 400)
		Me.cmdRDpChk.Name = "cmdRDpChk"
		Me.cmdRDpChk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRDpChk.Size = New System.Drawing.Size(89, 25)
		Me.cmdRDpChk.TabIndex = 228
		Me.cmdRDpChk.Text = "Check(&R)"
		Me.cmdRDpChk.UseVisualStyleBackColor = False
		'
		'txtEndPause
		'
		Me.txtEndPause.AcceptsReturn = True
		Me.txtEndPause.BackColor = System.Drawing.SystemColors.Window
		Me.txtEndPause.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEndPause.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEndPause.Location = New System.Drawing.Point(576, 480)
		Me.txtEndPause.MaxLength = 0
		Me.txtEndPause.Name = "txtEndPause"
		Me.txtEndPause.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtEndPause.Size = New System.Drawing.Size(41, 19)
		Me.txtEndPause.TabIndex = 222
		Me.txtEndPause.Text = "100"
		'
		'cmbReLpN
		'
		Me.cmbReLpN.BackColor = System.Drawing.SystemColors.Window
		Me.cmbReLpN.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbReLpN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbReLpN.Location = New System.Drawing.Point(568, 448)
		Me.cmbReLpN.Name = "cmbReLpN"
		Me.cmbReLpN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbReLpN.Size = New System.Drawing.Size(33, 20)
		Me.cmbReLpN.TabIndex = 218
		Me.cmbReLpN.Text = "1"
		'
		'txtReDptime
		'
		Me.txtReDptime.AcceptsReturn = True
		Me.txtReDptime.BackColor = System.Drawing.SystemColors.Window
		Me.txtReDptime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtReDptime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtReDptime.Location = New System.Drawing.Point(520, 448)
		Me.txtReDptime.MaxLength = 0
		Me.txtReDptime.Name = "txtReDptime"
		Me.txtReDptime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtReDptime.Size = New System.Drawing.Size(33, 19)
		Me.txtReDptime.TabIndex = 217
		Me.txtReDptime.Text = "1500"
		#End If
		'
		'cmbPPS
		'
		Me.cmbPPS.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPPS.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbPPS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbPPS.Location = New System.Drawing.Point(696, 264)
		Me.cmbPPS.Name = "cmbPPS"
		Me.cmbPPS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbPPS.Size = New System.Drawing.Size(41, 20)
		Me.cmbPPS.TabIndex = 214
		Me.cmbPPS.Text = "1"
		'
		'cmdDPgen
		'
		Me.cmdDPgen.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDPgen.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDPgen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDPgen.Location = New System.Drawing.Point(664, 352)
		Me.cmdDPgen.Name = "cmdDPgen"
		Me.cmdDPgen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDPgen.Size = New System.Drawing.Size(81, 25)
		Me.cmdDPgen.TabIndex = 212
		Me.cmdDPgen.Text = "Execute(&F)"
		Me.cmdDPgen.UseVisualStyleBackColor = False
		'
		'cmbSLTN
		'
		Me.cmbSLTN.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSLTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSLTN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSLTN.Location = New System.Drawing.Point(720, 288)
		Me.cmbSLTN.Name = "cmbSLTN"
		Me.cmbSLTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSLTN.Size = New System.Drawing.Size(33, 20)
		Me.cmbSLTN.TabIndex = 209
		Me.cmbSLTN.Text = "1"
		'
		'txtDPs
		'
		Me.txtDPs.AcceptsReturn = True
		Me.txtDPs.BackColor = System.Drawing.SystemColors.Window
		Me.txtDPs.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDPs.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDPs.Location = New System.Drawing.Point(656, 328)
		Me.txtDPs.MaxLength = 0
		Me.txtDPs.Name = "txtDPs"
		Me.txtDPs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDPs.Size = New System.Drawing.Size(105, 19)
		Me.txtDPs.TabIndex = 207
		Me.txtDPs.Text = "2,4,6,8,0"
		'
		'txtDptime2
		'
		Me.txtDptime2.AcceptsReturn = True
		Me.txtDptime2.BackColor = System.Drawing.SystemColors.Window
		Me.txtDptime2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDptime2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDptime2.Location = New System.Drawing.Point(656, 64)
		Me.txtDptime2.MaxLength = 0
		Me.txtDptime2.Name = "txtDptime2"
		Me.txtDptime2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDptime2.Size = New System.Drawing.Size(33, 19)
		Me.txtDptime2.TabIndex = 190
		Me.txtDptime2.Text = "900"
		'
		'cmdDpChk2
		'
		Me.cmdDpChk2.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDpChk2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDpChk2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDpChk2.Location = New System.Drawing.Point(648, 88)
		Me.cmdDpChk2.Name = "cmdDpChk2"
		Me.cmdDpChk2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDpChk2.Size = New System.Drawing.Size(89, 25)
		Me.cmdDpChk2.TabIndex = 189
		Me.cmdDpChk2.Text = "Check(&D)"
		Me.cmdDpChk2.UseVisualStyleBackColor = False
		'
		'cmbLpN2
		'
		Me.cmbLpN2.BackColor = System.Drawing.SystemColors.Window
		Me.cmbLpN2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbLpN2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbLpN2.Location = New System.Drawing.Point(704, 64)
		Me.cmbLpN2.Name = "cmbLpN2"
		Me.cmbLpN2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbLpN2.Size = New System.Drawing.Size(33, 20)
		Me.cmbLpN2.TabIndex = 188
		Me.cmbLpN2.Text = "1"
		'
		'cmbLpN
		'
		Me.cmbLpN.BackColor = System.Drawing.SystemColors.Window
		Me.cmbLpN.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbLpN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbLpN.Location = New System.Drawing.Point(584, 64)
		Me.cmbLpN.Name = "cmbLpN"
		Me.cmbLpN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbLpN.Size = New System.Drawing.Size(33, 20)
		Me.cmbLpN.TabIndex = 187
		Me.cmbLpN.Text = "1"
		'
		'cmdBitOnOff
		'
		Me.cmdBitOnOff.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBitOnOff.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBitOnOff.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBitOnOff.Location = New System.Drawing.Point(528, 352)
		Me.cmdBitOnOff.Name = "cmdBitOnOff"
		Me.cmdBitOnOff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBitOnOff.Size = New System.Drawing.Size(81, 25)
		Me.cmdBitOnOff.TabIndex = 186
		Me.cmdBitOnOff.Text = "Execute(&E)"
		Me.cmdBitOnOff.UseVisualStyleBackColor = False
		'
		'txtBitTime
		'
		Me.txtBitTime.AcceptsReturn = True
		Me.txtBitTime.BackColor = System.Drawing.SystemColors.Window
		Me.txtBitTime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBitTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBitTime.Location = New System.Drawing.Point(560, 272)
		Me.txtBitTime.MaxLength = 0
		Me.txtBitTime.Name = "txtBitTime"
		Me.txtBitTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBitTime.Size = New System.Drawing.Size(49, 19)
		Me.txtBitTime.TabIndex = 185
		Me.txtBitTime.Text = "6000"
		'
		'cmbBit
		'
		Me.cmbBit.BackColor = System.Drawing.SystemColors.Window
		Me.cmbBit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbBit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbBit.Location = New System.Drawing.Point(576, 320)
		Me.cmbBit.Name = "cmbBit"
		Me.cmbBit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbBit.Size = New System.Drawing.Size(33, 20)
		Me.cmbBit.TabIndex = 184
		Me.cmbBit.Text = "0"
		'
		'txtBitAdr
		'
		Me.txtBitAdr.AcceptsReturn = True
		Me.txtBitAdr.BackColor = System.Drawing.SystemColors.Window
		Me.txtBitAdr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBitAdr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBitAdr.Location = New System.Drawing.Point(528, 320)
		Me.txtBitAdr.MaxLength = 0
		Me.txtBitAdr.Name = "txtBitAdr"
		Me.txtBitAdr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBitAdr.Size = New System.Drawing.Size(33, 19)
		Me.txtBitAdr.TabIndex = 183
		Me.txtBitAdr.Text = "010"
		'
		'cmbPole
		'
		Me.cmbPole.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPole.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbPole.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbPole.Location = New System.Drawing.Point(560, 240)
		Me.cmbPole.Name = "cmbPole"
		Me.cmbPole.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbPole.Size = New System.Drawing.Size(33, 20)
		Me.cmbPole.TabIndex = 179
		Me.cmbPole.Text = "0"
		'
		'cmdDpChk
		'
		Me.cmdDpChk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDpChk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDpChk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDpChk.Location = New System.Drawing.Point(528, 88)
		Me.cmdDpChk.Name = "cmdDpChk"
		Me.cmdDpChk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDpChk.Size = New System.Drawing.Size(89, 25)
		Me.cmdDpChk.TabIndex = 167
		Me.cmdDpChk.Text = "Check(&C)"
		Me.cmdDpChk.UseVisualStyleBackColor = False
		'
		'txtDptime
		'
		Me.txtDptime.AcceptsReturn = True
		Me.txtDptime.BackColor = System.Drawing.SystemColors.Window
		Me.txtDptime.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDptime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDptime.Location = New System.Drawing.Point(536, 64)
		Me.txtDptime.MaxLength = 0
		Me.txtDptime.Name = "txtDptime"
		Me.txtDptime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDptime.Size = New System.Drawing.Size(33, 19)
		Me.txtDptime.TabIndex = 165
		Me.txtDptime.Text = "300"
		'
		'cmdLevel
		'
		Me.cmdLevel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLevel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLevel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLevel.Location = New System.Drawing.Point(304, 280)
		Me.cmdLevel.Name = "cmdLevel"
		Me.cmdLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLevel.Size = New System.Drawing.Size(113, 20)
		Me.cmdLevel.TabIndex = 162
		Me.cmdLevel.Text = "Level Set(&L)"
		Me.cmdLevel.UseVisualStyleBackColor = False
		'
		'cmbDtmf
		'
		Me.cmbDtmf.BackColor = System.Drawing.SystemColors.Window
		Me.cmbDtmf.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbDtmf.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbDtmf.Location = New System.Drawing.Point(128, 280)
		Me.cmbDtmf.Name = "cmbDtmf"
		Me.cmbDtmf.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbDtmf.Size = New System.Drawing.Size(49, 20)
		Me.cmbDtmf.TabIndex = 161
		Me.cmbDtmf.Text = "nune"
		'
		'_txtLev_0
		'
		Me._txtLev_0.AcceptsReturn = True
		Me._txtLev_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtLev_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtLev_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLev.SetIndex(Me._txtLev_0, CType(0, Short))
		Me._txtLev_0.Location = New System.Drawing.Point(232, 280)
		Me._txtLev_0.MaxLength = 0
		Me._txtLev_0.Name = "_txtLev_0"
		Me._txtLev_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtLev_0.Size = New System.Drawing.Size(41, 19)
		Me._txtLev_0.TabIndex = 154
		Me._txtLev_0.Text = "-30"
		'
		'cmdRcvN
		'
		Me.cmdRcvN.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRcvN.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRcvN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRcvN.Location = New System.Drawing.Point(328, 152)
		Me.cmdRcvN.Name = "cmdRcvN"
		Me.cmdRcvN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRcvN.Size = New System.Drawing.Size(97, 20)
		Me.cmdRcvN.TabIndex = 151
		Me.cmdRcvN.Text = "Get RcvNum(&M)"
		Me.cmdRcvN.UseVisualStyleBackColor = False
		'
		'cmdOscSet
		'
		Me.cmdOscSet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOscSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOscSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOscSet.Location = New System.Drawing.Point(152, 256)
		Me.cmdOscSet.Name = "cmdOscSet"
		Me.cmdOscSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOscSet.Size = New System.Drawing.Size(73, 20)
		Me.cmdOscSet.TabIndex = 133
		Me.cmdOscSet.Text = "OSC Set(&A)"
		Me.cmdOscSet.UseVisualStyleBackColor = False
		'
		'_txtLev_1
		'
		Me._txtLev_1.AcceptsReturn = True
		Me._txtLev_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtLev_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtLev_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLev.SetIndex(Me._txtLev_1, CType(1, Short))
		Me._txtLev_1.Location = New System.Drawing.Point(400, 256)
		Me._txtLev_1.MaxLength = 0
		Me._txtLev_1.Name = "_txtLev_1"
		Me._txtLev_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtLev_1.Size = New System.Drawing.Size(41, 19)
		Me._txtLev_1.TabIndex = 130
		Me._txtLev_1.Text = "-20"
		'
		'txtFreq
		'
		Me.txtFreq.AcceptsReturn = True
		Me.txtFreq.BackColor = System.Drawing.SystemColors.Window
		Me.txtFreq.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFreq.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFreq.Location = New System.Drawing.Point(304, 256)
		Me.txtFreq.MaxLength = 0
		Me.txtFreq.Name = "txtFreq"
		Me.txtFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFreq.Size = New System.Drawing.Size(41, 19)
		Me.txtFreq.TabIndex = 129
		Me.txtFreq.Text = "1000"
		'
		'cmbGpAdr
		'
		Me.cmbGpAdr.BackColor = System.Drawing.SystemColors.Window
		Me.cmbGpAdr.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbGpAdr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbGpAdr.Location = New System.Drawing.Point(128, 48)
		Me.cmbGpAdr.Name = "cmbGpAdr"
		Me.cmbGpAdr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbGpAdr.Size = New System.Drawing.Size(41, 20)
		Me.cmbGpAdr.TabIndex = 127
		Me.cmbGpAdr.Text = "16"
		'
		'cmdSciRcv
		'
		Me.cmdSciRcv.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSciRcv.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSciRcv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSciRcv.Location = New System.Drawing.Point(104, 208)
		Me.cmdSciRcv.Name = "cmdSciRcv"
		Me.cmdSciRcv.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSciRcv.Size = New System.Drawing.Size(73, 20)
		Me.cmdSciRcv.TabIndex = 126
		Me.cmdSciRcv.Text = "RECEIVE(&U)"
		Me.cmdSciRcv.UseVisualStyleBackColor = False
		'
		'txtSciRcv
		'
		Me.txtSciRcv.AcceptsReturn = True
		Me.txtSciRcv.BackColor = System.Drawing.SystemColors.Window
		Me.txtSciRcv.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSciRcv.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSciRcv.Location = New System.Drawing.Point(192, 208)
		Me.txtSciRcv.MaxLength = 0
		Me.txtSciRcv.Name = "txtSciRcv"
		Me.txtSciRcv.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSciRcv.Size = New System.Drawing.Size(297, 19)
		Me.txtSciRcv.TabIndex = 125
		'
		'cmdSciSnd
		'
		Me.cmdSciSnd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSciSnd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSciSnd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSciSnd.Location = New System.Drawing.Point(104, 184)
		Me.cmdSciSnd.Name = "cmdSciSnd"
		Me.cmdSciSnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSciSnd.Size = New System.Drawing.Size(73, 20)
		Me.cmdSciSnd.TabIndex = 124
		Me.cmdSciSnd.Text = "SEND(&T)"
		Me.cmdSciSnd.UseVisualStyleBackColor = False
		'
		'txtSciSnd
		'
		Me.txtSciSnd.AcceptsReturn = True
		Me.txtSciSnd.BackColor = System.Drawing.SystemColors.Window
		Me.txtSciSnd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSciSnd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSciSnd.Location = New System.Drawing.Point(192, 184)
		Me.txtSciSnd.MaxLength = 0
		Me.txtSciSnd.Name = "txtSciSnd"
		Me.txtSciSnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSciSnd.Size = New System.Drawing.Size(297, 19)
		Me.txtSciSnd.TabIndex = 123
		'
		'cmdGpInit
		'
		Me.cmdGpInit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGpInit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGpInit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGpInit.Location = New System.Drawing.Point(16, 72)
		Me.cmdGpInit.Name = "cmdGpInit"
		Me.cmdGpInit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGpInit.Size = New System.Drawing.Size(73, 49)
		Me.cmdGpInit.TabIndex = 122
		Me.cmdGpInit.Text = "Initialize(&G)"
		Me.cmdGpInit.UseVisualStyleBackColor = False
		'
		'cmdSciClose
		'
		Me.cmdSciClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSciClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSciClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSciClose.Location = New System.Drawing.Point(240, 152)
		Me.cmdSciClose.Name = "cmdSciClose"
		Me.cmdSciClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSciClose.Size = New System.Drawing.Size(65, 20)
		Me.cmdSciClose.TabIndex = 121
		Me.cmdSciClose.Text = "Close(&V)"
		Me.cmdSciClose.UseVisualStyleBackColor = False
		'
		'cmdSciOpen
		'
		Me.cmdSciOpen.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSciOpen.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSciOpen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSciOpen.Location = New System.Drawing.Point(168, 152)
		Me.cmdSciOpen.Name = "cmdSciOpen"
		Me.cmdSciOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSciOpen.Size = New System.Drawing.Size(57, 20)
		Me.cmdSciOpen.TabIndex = 120
		Me.cmdSciOpen.Text = "Open(&S)"
		Me.cmdSciOpen.UseVisualStyleBackColor = False
		'
		'cmbSciSet
		'
		Me.cmbSciSet.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSciSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSciSet.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSciSet.Location = New System.Drawing.Point(64, 152)
		Me.cmbSciSet.Name = "cmbSciSet"
		Me.cmbSciSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSciSet.Size = New System.Drawing.Size(89, 20)
		Me.cmbSciSet.TabIndex = 119
		Me.cmbSciSet.Text = "9600,n,8,1"
		'
		'cmdGpRcv
		'
		Me.cmdGpRcv.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGpRcv.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGpRcv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGpRcv.Location = New System.Drawing.Point(104, 104)
		Me.cmdGpRcv.Name = "cmdGpRcv"
		Me.cmdGpRcv.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGpRcv.Size = New System.Drawing.Size(73, 20)
		Me.cmdGpRcv.TabIndex = 117
		Me.cmdGpRcv.Text = "RECEIVE(&I)"
		Me.cmdGpRcv.UseVisualStyleBackColor = False
		'
		'cmdGpSnd
		'
		Me.cmdGpSnd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGpSnd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGpSnd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGpSnd.Location = New System.Drawing.Point(104, 80)
		Me.cmdGpSnd.Name = "cmdGpSnd"
		Me.cmdGpSnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGpSnd.Size = New System.Drawing.Size(73, 20)
		Me.cmdGpSnd.TabIndex = 116
		Me.cmdGpSnd.Text = "SEND(&H)"
		Me.cmdGpSnd.UseVisualStyleBackColor = False
		'
		'txtGpRcv
		'
		Me.txtGpRcv.AcceptsReturn = True
		Me.txtGpRcv.BackColor = System.Drawing.SystemColors.Window
		Me.txtGpRcv.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGpRcv.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGpRcv.Location = New System.Drawing.Point(192, 104)
		Me.txtGpRcv.MaxLength = 0
		Me.txtGpRcv.Name = "txtGpRcv"
		Me.txtGpRcv.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGpRcv.Size = New System.Drawing.Size(297, 19)
		Me.txtGpRcv.TabIndex = 115
		'
		'txtGpSnd
		'
		Me.txtGpSnd.AcceptsReturn = True
		Me.txtGpSnd.BackColor = System.Drawing.SystemColors.Window
		Me.txtGpSnd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGpSnd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGpSnd.Location = New System.Drawing.Point(248, 80)
		Me.txtGpSnd.MaxLength = 0
		Me.txtGpSnd.Name = "txtGpSnd"
		Me.txtGpSnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGpSnd.Size = New System.Drawing.Size(241, 19)
		Me.txtGpSnd.TabIndex = 114
		Me.txtGpSnd.Text = "F1,R5,PR1,M0,H0,S1"
		'
		'_optPort_31
		'
		Me._optPort_31.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_31, CType(31, Short))
		Me._optPort_31.Location = New System.Drawing.Point(312, 512)
		Me._optPort_31.Name = "_optPort_31"
		Me._optPort_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_31.Size = New System.Drawing.Size(17, 17)
		Me._optPort_31.TabIndex = 63
		Me._optPort_31.TabStop = True
		Me._optPort_31.Text = "Option1"
		Me._optPort_31.UseVisualStyleBackColor = False
		'
		'_optPort_30
		'
		Me._optPort_30.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_30, CType(30, Short))
		Me._optPort_30.Location = New System.Drawing.Point(296, 514)
		Me._optPort_30.Name = "_optPort_30"
		Me._optPort_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_30.Size = New System.Drawing.Size(17, 17)
		Me._optPort_30.TabIndex = 62
		Me._optPort_30.TabStop = True
		Me._optPort_30.Text = "Option1"
		Me._optPort_30.UseVisualStyleBackColor = False
		'
		'_optPort_29
		'
		Me._optPort_29.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_29, CType(29, Short))
		Me._optPort_29.Location = New System.Drawing.Point(280, 514)
		Me._optPort_29.Name = "_optPort_29"
		Me._optPort_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_29.Size = New System.Drawing.Size(17, 17)
		Me._optPort_29.TabIndex = 61
		Me._optPort_29.TabStop = True
		Me._optPort_29.Text = "Option1"
		Me._optPort_29.UseVisualStyleBackColor = False
		'
		'_optPort_28
		'
		Me._optPort_28.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_28, CType(28, Short))
		Me._optPort_28.Location = New System.Drawing.Point(264, 514)
		Me._optPort_28.Name = "_optPort_28"
		Me._optPort_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_28.Size = New System.Drawing.Size(17, 17)
		Me._optPort_28.TabIndex = 60
		Me._optPort_28.TabStop = True
		Me._optPort_28.Text = "Option1"
		Me._optPort_28.UseVisualStyleBackColor = False
		'
		'_optPort_27
		'
		Me._optPort_27.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_27, CType(27, Short))
		Me._optPort_27.Location = New System.Drawing.Point(248, 514)
		Me._optPort_27.Name = "_optPort_27"
		Me._optPort_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_27.Size = New System.Drawing.Size(17, 17)
		Me._optPort_27.TabIndex = 59
		Me._optPort_27.TabStop = True
		Me._optPort_27.Text = "Option1"
		Me._optPort_27.UseVisualStyleBackColor = False
		'
		'_optPort_26
		'
		Me._optPort_26.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_26, CType(26, Short))
		Me._optPort_26.Location = New System.Drawing.Point(232, 514)
		Me._optPort_26.Name = "_optPort_26"
		Me._optPort_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_26.Size = New System.Drawing.Size(17, 17)
		Me._optPort_26.TabIndex = 58
		Me._optPort_26.TabStop = True
		Me._optPort_26.Text = "Option1"
		Me._optPort_26.UseVisualStyleBackColor = False
		'
		'_optPort_25
		'
		Me._optPort_25.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_25, CType(25, Short))
		Me._optPort_25.Location = New System.Drawing.Point(216, 514)
		Me._optPort_25.Name = "_optPort_25"
		Me._optPort_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_25.Size = New System.Drawing.Size(17, 17)
		Me._optPort_25.TabIndex = 57
		Me._optPort_25.TabStop = True
		Me._optPort_25.Text = "Option1"
		Me._optPort_25.UseVisualStyleBackColor = False
		'
		'_optPort_24
		'
		Me._optPort_24.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_24, CType(24, Short))
		Me._optPort_24.Location = New System.Drawing.Point(200, 514)
		Me._optPort_24.Name = "_optPort_24"
		Me._optPort_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_24.Size = New System.Drawing.Size(17, 17)
		Me._optPort_24.TabIndex = 56
		Me._optPort_24.TabStop = True
		Me._optPort_24.Text = "Option1"
		Me._optPort_24.UseVisualStyleBackColor = False
		'
		'_optPort_23
		'
		Me._optPort_23.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_23, CType(23, Short))
		Me._optPort_23.Location = New System.Drawing.Point(184, 514)
		Me._optPort_23.Name = "_optPort_23"
		Me._optPort_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_23.Size = New System.Drawing.Size(17, 17)
		Me._optPort_23.TabIndex = 55
		Me._optPort_23.TabStop = True
		Me._optPort_23.Text = "Option1"
		Me._optPort_23.UseVisualStyleBackColor = False
		'
		'_optPort_22
		'
		Me._optPort_22.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_22, CType(22, Short))
		Me._optPort_22.Location = New System.Drawing.Point(168, 514)
		Me._optPort_22.Name = "_optPort_22"
		Me._optPort_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_22.Size = New System.Drawing.Size(17, 17)
		Me._optPort_22.TabIndex = 54
		Me._optPort_22.TabStop = True
		Me._optPort_22.Text = "Option1"
		Me._optPort_22.UseVisualStyleBackColor = False
		'
		'_optPort_21
		'
		Me._optPort_21.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_21, CType(21, Short))
		Me._optPort_21.Location = New System.Drawing.Point(152, 514)
		Me._optPort_21.Name = "_optPort_21"
		Me._optPort_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_21.Size = New System.Drawing.Size(17, 17)
		Me._optPort_21.TabIndex = 53
		Me._optPort_21.TabStop = True
		Me._optPort_21.Text = "Option1"
		Me._optPort_21.UseVisualStyleBackColor = False
		'
		'_optPort_20
		'
		Me._optPort_20.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_20, CType(20, Short))
		Me._optPort_20.Location = New System.Drawing.Point(136, 514)
		Me._optPort_20.Name = "_optPort_20"
		Me._optPort_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_20.Size = New System.Drawing.Size(17, 17)
		Me._optPort_20.TabIndex = 52
		Me._optPort_20.TabStop = True
		Me._optPort_20.Text = "Option1"
		Me._optPort_20.UseVisualStyleBackColor = False
		'
		'_optPort_19
		'
		Me._optPort_19.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_19, CType(19, Short))
		Me._optPort_19.Location = New System.Drawing.Point(120, 514)
		Me._optPort_19.Name = "_optPort_19"
		Me._optPort_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_19.Size = New System.Drawing.Size(17, 17)
		Me._optPort_19.TabIndex = 51
		Me._optPort_19.TabStop = True
		Me._optPort_19.Text = "Option1"
		Me._optPort_19.UseVisualStyleBackColor = False
		'
		'_optPort_18
		'
		Me._optPort_18.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_18, CType(18, Short))
		Me._optPort_18.Location = New System.Drawing.Point(104, 514)
		Me._optPort_18.Name = "_optPort_18"
		Me._optPort_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_18.Size = New System.Drawing.Size(17, 17)
		Me._optPort_18.TabIndex = 50
		Me._optPort_18.TabStop = True
		Me._optPort_18.Text = "Option1"
		Me._optPort_18.UseVisualStyleBackColor = False
		'
		'_optPort_17
		'
		Me._optPort_17.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_17, CType(17, Short))
		Me._optPort_17.Location = New System.Drawing.Point(88, 514)
		Me._optPort_17.Name = "_optPort_17"
		Me._optPort_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_17.Size = New System.Drawing.Size(17, 17)
		Me._optPort_17.TabIndex = 49
		Me._optPort_17.TabStop = True
		Me._optPort_17.Text = "Option1"
		Me._optPort_17.UseVisualStyleBackColor = False
		'
		'_optPort_16
		'
		Me._optPort_16.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_16, CType(16, Short))
		Me._optPort_16.Location = New System.Drawing.Point(72, 514)
		Me._optPort_16.Name = "_optPort_16"
		Me._optPort_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_16.Size = New System.Drawing.Size(17, 17)
		Me._optPort_16.TabIndex = 48
		Me._optPort_16.TabStop = True
		Me._optPort_16.Text = "Option1"
		Me._optPort_16.UseVisualStyleBackColor = False
		'
		'_optPort_15
		'
		Me._optPort_15.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_15, CType(15, Short))
		Me._optPort_15.Location = New System.Drawing.Point(312, 488)
		Me._optPort_15.Name = "_optPort_15"
		Me._optPort_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_15.Size = New System.Drawing.Size(17, 17)
		Me._optPort_15.TabIndex = 47
		Me._optPort_15.TabStop = True
		Me._optPort_15.Text = "Option1"
		Me._optPort_15.UseVisualStyleBackColor = False
		'
		'_optPort_14
		'
		Me._optPort_14.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me._optPort_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPort_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPort.SetIndex(Me._optPort_14, CType(14, Short))
		Me._optPort_14.Location = New System.Drawing.Point(296, 488)
		Me._optPort_14.Name = "_optPort_14"
		Me._optPort_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPort_14.Size = New System.Drawing.Size(17, 17)
		Me._optPort_14.TabIndex = 46
		Me._optPort_14.TabStop = True
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region 
End Class
