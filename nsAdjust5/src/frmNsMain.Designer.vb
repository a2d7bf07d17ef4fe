Partial Friend Class frmNsMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Dim PTNUM(2, 32) As Short
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents cmbPPS As System.Windows.Forms.ComboBox
	Public WithEvents cmdDPgen As System.Windows.Forms.Button
	Public WithEvents cmbSLTN As System.Windows.Forms.ComboBox
	Public WithEvents txtDPs As System.Windows.Forms.TextBox
	Public WithEvents txtDptime2 As System.Windows.Forms.TextBox
	Public WithEvents cmdDpChk2 As System.Windows.Forms.Button
	Public WithEvents cmbLpN2 As System.Windows.Forms.ComboBox
	Public WithEvents cmbLpN As System.Windows.Forms.ComboBox
	Public WithEvents cmdBitOnOff As System.Windows.Forms.Button
	Public WithEvents txtBitTime As System.Windows.Forms.TextBox
	Public WithEvents cmbBit As System.Windows.Forms.ComboBox
	Public WithEvents txtBitAdr As System.Windows.Forms.TextBox
	Public WithEvents cmbPole As System.Windows.Forms.ComboBox
	Public WithEvents cmdDpChk As System.Windows.Forms.Button
	Public WithEvents txtDptime As System.Windows.Forms.TextBox
	Public WithEvents cmdLevel As System.Windows.Forms.Button
	Public WithEvents cmbDtmf As System.Windows.Forms.ComboBox
	Public WithEvents _txtLev_0 As System.Windows.Forms.TextBox
	Public WithEvents cmdRcvN As System.Windows.Forms.Button
	Public WithEvents cmdOscSet As System.Windows.Forms.Button
	Public WithEvents _txtLev_1 As System.Windows.Forms.TextBox
	Public WithEvents txtFreq As System.Windows.Forms.TextBox
	Public WithEvents cmbGpAdr As System.Windows.Forms.ComboBox
	Public WithEvents cmdSciRcv As System.Windows.Forms.Button
	Public WithEvents txtSciRcv As System.Windows.Forms.TextBox
	Public WithEvents cmdSciSnd As System.Windows.Forms.Button
	Public WithEvents txtSciSnd As System.Windows.Forms.TextBox
	Public WithEvents cmdGpInit As System.Windows.Forms.Button
	Public WithEvents cmdSciClose As System.Windows.Forms.Button
	Public WithEvents cmdSciOpen As System.Windows.Forms.Button
	Public WithEvents cmbSciSet As System.Windows.Forms.ComboBox
	Public WithEvents cmdGpRcv As System.Windows.Forms.Button
	Public WithEvents cmdGpSnd As System.Windows.Forms.Button
	Public WithEvents txtGpRcv As System.Windows.Forms.TextBox
	Public WithEvents txtGpSnd As System.Windows.Forms.TextBox
	Public WithEvents _optPort_31 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_30 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_29 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_28 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_27 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_26 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_25 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_24 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_23 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_22 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_21 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_20 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_19 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_18 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_17 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_16 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_15 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_14 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_13 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_12 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_11 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_9 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optPort_0 As System.Windows.Forms.RadioButton
	Public WithEvents cmbComMod As System.Windows.Forms.ComboBox
#End Region
End Class
