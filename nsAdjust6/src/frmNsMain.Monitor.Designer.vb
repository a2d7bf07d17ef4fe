Partial Class frmNsMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ生成コード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNsMain))
        '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
        'Windows フォーム デザイナを使用して変更できます。  
        'コード エディタを使って変更しないでください。
        Me._lblPt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPt_2.Size = New System.Drawing.Size(17, 17)
        Me._lblPt_2.TabIndex = 66
        Me._lblPt_2.Text = "02"
        Me._lblPt_1.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._lblPt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPt_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPt.SetIndex(Me._lblPt_1, CType(1, Short))
        Me._lblPt_1.Location = New System.Drawing.Point(88, 478)
        Me._lblPt_1.Name = "_lblPt_1"
        Me._lblPt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPt_1.Size = New System.Drawing.Size(17, 17)
        Me._lblPt_1.TabIndex = 65
        Me._lblPt_1.Text = "01"
        Me._lblPt_0.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._lblPt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPt_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblPt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPt.SetIndex(Me._lblPt_0, CType(0, Short))
        Me._lblPt_0.Location = New System.Drawing.Point(72, 478)
        Me._lblPt_0.Name = "_lblPt_0"
        Me._lblPt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPt_0.Size = New System.Drawing.Size(17, 17)
        Me._lblPt_0.TabIndex = 64
        Me._lblPt_0.Text = "00"
        Me._LblOMsk_3.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._LblOMsk_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LblOMsk_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_3, CType(3, Short))
        Me._LblOMsk_3.Location = New System.Drawing.Point(400, 384)
        Me._LblOMsk_3.Name = "_LblOMsk_3"
        Me._LblOMsk_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_3.Size = New System.Drawing.Size(97, 17)
        Me._LblOMsk_3.TabIndex = 31
        Me._LblOMsk_3.Text = "    0 1 2 3 4 5 6 7"
        Me._LblOMsk_2.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._LblOMsk_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LblOMsk_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_2, CType(2, Short))
        Me._LblOMsk_2.Location = New System.Drawing.Point(280, 384)
        Me._LblOMsk_2.Name = "_LblOMsk_2"
        Me._LblOMsk_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_2.Size = New System.Drawing.Size(97, 17)
        Me._LblOMsk_2.TabIndex = 30
        Me._LblOMsk_2.Text = "    0 1 2 3 4 5 6 7"
        Me._LblOMsk_1.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._LblOMsk_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LblOMsk_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_1, CType(1, Short))
        Me._LblOMsk_1.Location = New System.Drawing.Point(152, 384)
        Me._LblOMsk_1.Name = "_LblOMsk_1"
        Me._LblOMsk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_1.Size = New System.Drawing.Size(97, 17)
        Me._LblOMsk_1.TabIndex = 29
        Me._LblOMsk_1.Text = "    0 1 2 3 4 5 6 7"
        Me.lblConf.BackColor = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.lblConf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConf.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblConf.Location = New System.Drawing.Point(400, 480)
        Me.lblConf.Name = "lblConf"
        Me.lblConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConf.Size = New System.Drawing.Size(89, 49)
        Me.lblConf.TabIndex = 28
        Me.lblConf.Text = "               Comm Off"
        Me.lblConf.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "GPIB "
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Audio Generator"
        Me._lblInp_7.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_7.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_7, CType(7, Short))
        Me._lblInp_7.Location = New System.Drawing.Point(408, 448)
        Me._lblInp_7.Name = "_lblInp_7"
        Me._lblInp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_7.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_7.TabIndex = 21
        Me._lblInp_7.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_6.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_6.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_6, CType(6, Short))
        Me._lblInp_6.Location = New System.Drawing.Point(408, 432)
        Me._lblInp_6.Name = "_lblInp_6"
        Me._lblInp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_6.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_6.TabIndex = 20
        Me._lblInp_6.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_5.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_5.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_5, CType(5, Short))
        Me._lblInp_5.Location = New System.Drawing.Point(408, 416)
        Me._lblInp_5.Name = "_lblInp_5"
        Me._lblInp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_5.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_5.TabIndex = 19
        Me._lblInp_5.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_4.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_4.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_4, CType(4, Short))
        Me._lblInp_4.Location = New System.Drawing.Point(408, 400)
        Me._lblInp_4.Name = "_lblInp_4"
        Me._lblInp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_4.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_4.TabIndex = 18
        Me._lblInp_4.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_3.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_3.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_3, CType(3, Short))
        Me._lblInp_3.Location = New System.Drawing.Point(288, 448)
        Me._lblInp_3.Name = "_lblInp_3"
        Me._lblInp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_3.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_3.TabIndex = 17
        Me._lblInp_3.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_2.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_2.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_2, CType(2, Short))
        Me._lblInp_2.Location = New System.Drawing.Point(288, 432)
        Me._lblInp_2.Name = "_lblInp_2"
        Me._lblInp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_2.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_2.TabIndex = 16
        Me._lblInp_2.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_1.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_1.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_1, CType(1, Short))
        Me._lblInp_1.Location = New System.Drawing.Point(288, 416)
        Me._lblInp_1.Name = "_lblInp_1"
        Me._lblInp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_1.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_1.TabIndex = 15
        Me._lblInp_1.Text = " 1 1 1 1 1 1 1 1"
        Me._lblInp_0.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblInp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_0.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_0, CType(0, Short))
        Me._lblInp_0.Location = New System.Drawing.Point(288, 400)
        Me._lblInp_0.Name = "_lblInp_0"
        Me._lblInp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_0.Size = New System.Drawing.Size(88, 17)
        Me._lblInp_0.TabIndex = 14
        Me._lblInp_0.Text = " 1 1 1 1 1 1 1 1"
        Me._LblOMsk_0.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._LblOMsk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LblOMsk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_0, CType(0, Short))
        Me._LblOMsk_0.Location = New System.Drawing.Point(32, 384)
        Me._LblOMsk_0.Name = "_LblOMsk_0"
        Me._LblOMsk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_0.Size = New System.Drawing.Size(97, 17)
        Me._LblOMsk_0.TabIndex = 4
        Me._LblOMsk_0.Text = "    0 1 2 3 4 5 6 7"
        Me._lblOrder_3.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._lblOrder_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_3.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblOrder.SetIndex(Me._lblOrder_3, CType(3, Short))
        Me._lblOrder_3.Location = New System.Drawing.Point(24, 448)
        Me._lblOrder_3.Name = "_lblOrder_3"
        Me._lblOrder_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_3.Size = New System.Drawing.Size(11, 17)
        Me._lblOrder_3.TabIndex = 13
        Me._lblOrder_3.Text = "3"
        Me._lblOrder_2.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._lblOrder_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_2.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblOrder.SetIndex(Me._lblOrder_2, CType(2, Short))
        Me._lblOrder_2.Location = New System.Drawing.Point(24, 432)
        Me._lblOrder_2.Name = "_lblOrder_2"
        Me._lblOrder_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_2.Size = New System.Drawing.Size(11, 17)
        Me._lblOrder_2.TabIndex = 12
        Me._lblOrder_2.Text = "2"
        Me._lblOrder_1.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._lblOrder_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_1.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblOrder.SetIndex(Me._lblOrder_1, CType(1, Short))
        Me._lblOrder_1.Location = New System.Drawing.Point(24, 416)
        Me._lblOrder_1.Name = "_lblOrder_1"
        Me._lblOrder_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_1.Size = New System.Drawing.Size(11, 17)
        Me._lblOrder_1.TabIndex = 11
        Me._lblOrder_1.Text = "1"
        Me._lblOut_7.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_7.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_7, CType(7, Short))
        Me._lblOut_7.Location = New System.Drawing.Point(160, 448)
        Me._lblOut_7.Name = "_lblOut_7"
        Me._lblOut_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_7.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_7.TabIndex = 10
        Me._lblOut_7.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOut_6.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_6.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_6, CType(6, Short))
        Me._lblOut_6.Location = New System.Drawing.Point(160, 432)
        Me._lblOut_6.Name = "_lblOut_6"
        Me._lblOut_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_6.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_6.TabIndex = 9
        Me._lblOut_6.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOut_5.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_5.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_5, CType(5, Short))
        Me._lblOut_5.Location = New System.Drawing.Point(160, 416)
        Me._lblOut_5.Name = "_lblOut_5"
        Me._lblOut_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_5.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_5.TabIndex = 8
        Me._lblOut_5.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOut_4.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_4.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_4, CType(4, Short))
        Me._lblOut_4.Location = New System.Drawing.Point(160, 400)
        Me._lblOut_4.Name = "_lblOut_4"
        Me._lblOut_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_4.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_4.TabIndex = 7
        Me._lblOut_4.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOut_3.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_3.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_3, CType(3, Short))
        Me._lblOut_3.Location = New System.Drawing.Point(40, 448)
        Me._lblOut_3.Name = "_lblOut_3"
        Me._lblOut_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_3.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_3.TabIndex = 6
        Me._lblOut_3.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOut_2.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_2.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_2, CType(2, Short))
        Me._lblOut_2.Location = New System.Drawing.Point(40, 432)
        Me._lblOut_2.Name = "_lblOut_2"
        Me._lblOut_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_2.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_2.TabIndex = 5
        Me._lblOut_2.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOut_1.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_1, CType(1, Short))
        Me._lblOut_1.Location = New System.Drawing.Point(40, 416)
        Me._lblOut_1.Name = "_lblOut_1"
        Me._lblOut_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_1.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_1.TabIndex = 3
        Me._lblOut_1.Text = " 1 1 1 1 1 1 1 1"
        Me._lblOrder_0.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me._lblOrder_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_0.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblOrder.SetIndex(Me._lblOrder_0, CType(0, Short))
        Me._lblOrder_0.Location = New System.Drawing.Point(23, 400)
        Me._lblOrder_0.Name = "_lblOrder_0"
        Me._lblOrder_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_0.Size = New System.Drawing.Size(11, 17)
        Me._lblOrder_0.TabIndex = 2
        Me._lblOrder_0.Text = "0"
        Me._lblOut_0.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me._lblOut_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_0.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_0, CType(0, Short))
        Me._lblOut_0.Location = New System.Drawing.Point(40, 400)
        Me._lblOut_0.Name = "_lblOut_0"
        Me._lblOut_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_0.Size = New System.Drawing.Size(88, 17)
        Me._lblOut_0.TabIndex = 1
        Me._lblOut_0.Text = " 1 1 1 1 1 1 1 1"
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(648, 162)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(57, 17)
        Me.Label33.TabIndex = 198
        Me.Label33.Text = "DP num"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.ClientSize = New System.Drawing.Size(771, 547)
        Me.Controls.Add(_lblOrder_3)
        Me.Controls.Add(_lblOrder_2)
        Me.Controls.Add(_lblOrder_1)
        Me.Controls.Add(_lblOrder_0)
        #If REDIAL Then
        Me.Controls.Add(lblKeta)
        Me.Controls.Add(cmbReFlsh)
        Me.Controls.Add(cmbReLpN)
        Me.Controls.Add(txtReDptime)
        Me.Controls.Add(txtEndPause)
        Me.Controls.Add(cmbReAns)
        Me.Controls.Add(lblRateR)
        #End If
        Me.Controls.Add(lblStat2)
        Me.Controls.Add(lblMiniPos)
        Me.Controls.Add(lblRate2)
        #If REDIAL Then
        Me.Controls.Add(cmdRDpChk)
        #End If
        Me.Controls.Add(cmbPPS)
        Me.Controls.Add(cmdDPgen)
        Me.Controls.Add(cmbSLTN)
        Me.Controls.Add(txtDPs)
        Me.Controls.Add(txtDptime2)
        Me.Controls.Add(cmdDpChk2)
        Me.Controls.Add(cmbLpN2)
        Me.Controls.Add(cmbLpN)
        Me.Controls.Add(cmdBitOnOff)
        Me.Controls.Add(txtBitTime)
        Me.Controls.Add(cmbBit)
        Me.Controls.Add(txtBitAdr)
        Me.Controls.Add(cmbPole)
        Me.Controls.Add(cmdDpChk)
        Me.Controls.Add(txtDptime)
        Me.Controls.Add(cmdLevel)
        Me.Controls.Add(cmbDtmf)
        Me.Controls.Add(_txtLev_0)
        Me.Controls.Add(cmdRcvN)
        Me.Controls.Add(cmdOscSet)
        Me.Controls.Add(_txtLev_1)
        Me.Controls.Add(txtFreq)
        Me.Controls.Add(cmbGpAdr)
        Me.Controls.Add(cmdSciRcv)
        Me.Controls.Add(txtSciRcv)
        Me.Controls.Add(cmdSciSnd)
        Me.Controls.Add(txtSciSnd)
        Me.Controls.Add(cmdGpInit)
        Me.Controls.Add(cmdSciClose)
        Me.Controls.Add(cmdSciOpen)
        Me.Controls.Add(cmbSciSet)
        Me.Controls.Add(cmdGpRcv)
        Me.Controls.Add(cmdGpSnd)
        Me.Controls.Add(txtGpRcv)
        Me.Controls.Add(txtGpSnd)
        Me.Controls.Add(_optPort_31)
        Me.Controls.Add(_optPort_30)
        Me.Controls.Add(_optPort_29)
        Me.Controls.Add(_optPort_28)
        Me.Controls.Add(_optPort_27)
        Me.Controls.Add(_optPort_26)
        Me.Controls.Add(_optPort_25)
        Me.Controls.Add(_optPort_24)
        Me.Controls.Add(_optPort_23)
        Me.Controls.Add(_optPort_22)
        Me.Controls.Add(_optPort_21)
        Me.Controls.Add(_optPort_20)
        Me.Controls.Add(_optPort_19)
        Me.Controls.Add(_optPort_18)
        Me.Controls.Add(_optPort_17)
        Me.Controls.Add(_optPort_16)
        Me.Controls.Add(_optPort_15)
        Me.Controls.Add(_optPort_14)
        Me.Controls.Add(_optPort_13)
        Me.Controls.Add(_optPort_12)
        Me.Controls.Add(_optPort_11)
        Me.Controls.Add(_optPort_10)
        Me.Controls.Add(_optPort_9)
        Me.Controls.Add(_optPort_8)
        Me.Controls.Add(_optPort_7)
        Me.Controls.Add(_optPort_6)
        Me.Controls.Add(_optPort_5)
        Me.Controls.Add(_optPort_4)
        Me.Controls.Add(_optPort_3)
        Me.Controls.Add(_optPort_2)
        Me.Controls.Add(_optPort_1)
        Me.Controls.Add(_optPort_0)
        Me.Controls.Add(cmbComMod)
        Me.Controls.Add(cmbPort)
        Me.Controls.Add(cmdOutClr)
        Me.Controls.Add(cmdClose)
        Me.Controls.Add(cmdOpen)
        Me.Controls.Add(MSComm1)
        #If REDIAL Then
        Me.Controls.Add(Label49)
        Me.Controls.Add(Label45)
        Me.Controls.Add(lblDpNumR)
        Me.Controls.Add(Label47)
        Me.Controls.Add(Label53)
        Me.Controls.Add(Label52)
        Me.Controls.Add(Label51)
        Me.Controls.Add(Label44)
        Me.Controls.Add(Label48)
        Me.Controls.Add(lblStatR)
        Me.Controls.Add(Label46)
        Me.Controls.Add(lblPPSR)
        Me.Controls.Add(Label43)
        Me.Controls.Add(Label42)
        Me.Controls.Add(Label26)
        Me.Controls.Add(Label25)
        #End If
        Me.Controls.Add(Label40)
        Me.Controls.Add(Label41)
        Me.Controls.Add(_Line2_9)
        Me.Controls.Add(Label39)
        Me.Controls.Add(Label38)
        Me.Controls.Add(Label32)
        Me.Controls.Add(_Line2_8)
        Me.Controls.Add(Label31)
        Me.Controls.Add(Label29)
        Me.Controls.Add(_lblDpNum2_1)
        Me.Controls.Add(Label37)
        Me.Controls.Add(Label36)
        Me.Controls.Add(Label35)
        Me.Controls.Add(Label34)
        Me.Controls.Add(_lblDpNum2_0)
        Me.Controls.Add(Label30)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Label27)
        Me.Controls.Add(lblPPS2)
        Me.Controls.Add(_Line2_7)
        Me.Controls.Add(_Line2_13)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label18)
        Me.Controls.Add(_Line2_6)
        Me.Controls.Add(lblPPS)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label19)
        Me.Controls.Add(lblRate)
        Me.Controls.Add(Label17)
        Me.Controls.Add(lblDpNum)
        Me.Controls.Add(lblStat)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label10)
        Me.Controls.Add(_Line2_5)
        Me.Controls.Add(Line8)
        Me.Controls.Add(Line7)
        Me.Controls.Add(Line6)
        Me.Controls.Add(_lblBdAdr_8)
        Me.Controls.Add(_lblBdName_8)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Line5)
        Me.Controls.Add(Label11)
        Me.Controls.Add(lblRcvN)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label8)
        Me.Controls.Add(lblGpSt)
        Me.Controls.Add(lblSample)
        Me.Controls.Add(Line3)
        Me.Controls.Add(Line4)
        Me.Controls.Add(_lblBdAdr_7)
        Me.Controls.Add(_lblBdAdr_6)
        Me.Controls.Add(_lblBdAdr_5)
        Me.Controls.Add(_lblBdAdr_4)
        Me.Controls.Add(_lblBdAdr_3)
        Me.Controls.Add(_lblBdAdr_2)
        Me.Controls.Add(_lblBdAdr_1)
        Me.Controls.Add(_lblBdAdr_0)
        Me.Controls.Add(_lblBdName_7)
        Me.Controls.Add(_lblBdName_6)
        Me.Controls.Add(_lblBdName_5)
        Me.Controls.Add(_lblBdName_4)
        Me.Controls.Add(_lblBdName_3)
        Me.Controls.Add(_lblBdName_2)
        Me.Controls.Add(_lblBdName_1)
        Me.Controls.Add(_lblBdName_0)
        Me.Controls.Add(_Line2_4)
        Me.Controls.Add(_Line2_3)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(_Line2_2)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(_Line2_1)
        Me.Controls.Add(_Line2_0)
        Me.Controls.Add(Label2)
        Me.Controls.Add(lblSel)
        Me.Controls.Add(_lblION_3)
        Me.Controls.Add(_lblION_2)
        Me.Controls.Add(_lblION_1)
        Me.Controls.Add(_lblION_0)
        Me.Controls.Add(_lblOrder_15)
        Me.Controls.Add(_lblOrder_14)
        Me.Controls.Add(_lblOrder_13)
        Me.Controls.Add(_lblOrder_12)
        Me.Controls.Add(_lblOrder_11)
        Me.Controls.Add(_lblOrder_10)
        Me.Controls.Add(_lblOrder_9)
        Me.Controls.Add(_lblOrder_8)
        Me.Controls.Add(_lblOrder_7)
        Me.Controls.Add(_lblOrder_6)
        Me.Controls.Add(_lblOrder_5)
        Me.Controls.Add(_lblOrder_4)
        Me.Controls.Add(_lblPt_31)
        Me.Controls.Add(_lblPt_30)
        Me.Controls.Add(_lblPt_29)
        Me.Controls.Add(_lblPt_28)
        Me.Controls.Add(_lblPt_27)
        Me.Controls.Add(_lblPt_26)
        Me.Controls.Add(_lblPt_25)
        Me.Controls.Add(_lblPt_24)
        Me.Controls.Add(_lblPt_23)
        Me.Controls.Add(_lblPt_22)
        Me.Controls.Add(_lblPt_21)
        Me.Controls.Add(_lblPt_20)
        Me.Controls.Add(_lblPt_19)
        Me.Controls.Add(_lblPt_18)
        Me.Controls.Add(_lblPt_17)
        Me.Controls.Add(_lblPt_16)
        Me.Controls.Add(_lblPt_15)
        Me.Controls.Add(_lblPt_14)
        Me.Controls.Add(_lblPt_13)
        Me.Controls.Add(_lblPt_12)
        Me.Controls.Add(_lblPt_11)
        Me.Controls.Add(_lblPt_10)
        Me.Controls.Add(_lblPt_9)
        Me.Controls.Add(_lblPt_8)
        Me.Controls.Add(_lblPt_7)
        Me.Controls.Add(_lblPt_6)
        Me.Controls.Add(_lblPt_5)
        Me.Controls.Add(_lblPt_4)
        Me.Controls.Add(_lblPt_3)
        Me.Controls.Add(_lblPt_2)
        Me.Controls.Add(_lblPt_1)
        Me.Controls.Add(_lblPt_0)
        Me.Controls.Add(_LblOMsk_3)
        Me.Controls.Add(_LblOMsk_2)
        Me.Controls.Add(_LblOMsk_1)
        Me.Controls.Add(lblConf)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label1)
        Me.Controls.Add(_lblInp_7)
        Me.Controls.Add(_lblInp_6)
        Me.Controls.Add(_lblInp_5)
        Me.Controls.Add(_lblInp_4)
        Me.Controls.Add(_lblInp_3)
        Me.Controls.Add(_lblInp_2)
        Me.Controls.Add(_lblInp_1)
        Me.Controls.Add(_lblInp_0)
        Me.Controls.Add(_LblOMsk_0)
        Me.Controls.Add(_lblOut_7)
        Me.Controls.Add(_lblOut_6)
        Me.Controls.Add(_lblOut_5)
        Me.Controls.Add(_lblOut_4)
        Me.Controls.Add(_lblOut_3)
        Me.Controls.Add(_lblOut_2)
        Me.Controls.Add(_lblOut_1)
        Me.Controls.Add(_lblOut_0)
        Me.Controls.Add(Label33)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNsMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " Adjuster for NS Checker (for nsMon22: 2010/5/25)"
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblOMsk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBdAdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBdName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDpNum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblION, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
