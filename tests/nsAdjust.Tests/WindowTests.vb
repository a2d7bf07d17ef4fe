Imports Microsoft.VisualBasic.Compatibility
Imports nsAdjustTests.TheProgram

''' <summary>What the window does, each once, through its own buttons, with the board stand-in on the line.</summary>
Public Class WindowTests
    Private Shared Function Bit(ByVal row As Label, ByVal n As Integer) As String
        Return Mid(row.Text, 2 * n + 1, 2)
    End Function

    <Fact>
    Public Sub Start_shows_the_window_where_the_ini_keeps_it_with_the_board_closed()
        Assert.Equal(CInt(VB6.TwipsToPixelsY(600)), AtStart("Top"))
        Assert.Equal(CInt(VB6.TwipsToPixelsX(300)), AtStart("Left"))
        Assert.Equal("COM3", AtStart("Port"))
        Assert.Equal(0, AtStart("Mode"))
        Assert.EndsWith("Comm Off", CStr(AtStart("Conf")))
        Assert.True(CBool(AtStart("Open")))
        For Each name As String In {"Close", "GpInit", "SciOpen", "DpChk", "DPgen", "OutClr"}
            Assert.False(CBool(AtStart(name)), name)
        Next
#If REDIAL Then
        Assert.False(CBool(AtStart("RDpChk")))
#End If
    End Sub

    <Fact>
    Public Sub Open_handshakes_and_polls_the_chosen_board_and_Close_closes()
        Click(Form.cmdClose)
        Click(Form.cmdOpen)
        Assert.True(WaitFor(Function() Form.lblConf.Text.EndsWith("Comm  On")))
        Assert.True(Run(Function() Form.cmdClose.Enabled AndAlso Form.cmdGpInit.Enabled AndAlso Not Form.cmdOpen.Enabled))
        ' Open clears the outputs (ET); board 01's port 11 then shows what is set on it.
        Board.Answer("EN0115")
        Assert.True(WaitFor(Function() Bit(Form.lblOut(1), 5) = " 1" AndAlso Bit(Form.lblInp(1), 5) = " 1"))
        Run(Sub() Form.optPort(2).Checked = True)
        Assert.True(WaitFor(Function() Bit(Form.lblOut(1), 5) = " 0"))
        ' Board 02 has 2 output and 1 input rows (PTNUM).
        Assert.Equal({True, True, False, True, False}, Run(Function() {Form.lblOut(0).Enabled, Form.lblOut(1).Enabled,
            Form.lblOut(2).Enabled, Form.lblInp(0).Enabled, Form.lblInp(1).Enabled}))
        Run(Sub() Form.optPort(1).Checked = True)
        Click(Form.cmdClose)
        Assert.True(WaitFor(Function() Form.lblConf.Text.EndsWith("Comm Off")))
        Assert.True(Run(Function() Form.cmdOpen.Enabled AndAlso Not Form.cmdClose.Enabled AndAlso Not Form.MSComm1.PortOpen))
    End Sub

    <Fact>
    Public Sub A_click_on_an_OUT_bit_sets_it_and_ALL_Port_CLS_clears_all()
        OpenBoard()
        Click(Form.cmdOutClr)
        Assert.True(WaitFor(Function() Bit(Form.lblOut(0), 3) = " 0"))
        ' Bit 3 of OUT row 0: 7 twips of margin, then cells 152 twips wide.
        Dim x As Integer = CInt(VB6.TwipsToPixelsX(7 + 152 * 3 + 80))
        Run(Sub() GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(Form.lblOut(0), {New MouseEventArgs(MouseButtons.Left, 1, x, 5, 0)}))
        Assert.True(WaitFor(Function() Form.lblOut(0).Text = " 0 0 0 1 0 0 0 0" AndAlso Form.lblInp(0).Text = " 0 0 0 1 0 0 0 0"))
        Click(Form.cmdOutClr)
        Assert.True(WaitFor(Function() Form.lblOut(0).Text = " 0 0 0 0 0 0 0 0" AndAlso Form.lblInp(0).Text = " 0 0 0 0 0 0 0 0"))
    End Sub

    <Fact>
    Public Sub GPIB_send_then_receive_reads_the_value()
        OpenBoard()
        Assert.Equal("GI", Run(Function()
                                   Form.cmdGpInit.PerformClick()
                                   Return nsRcv
                               End Function))
        Run(Sub()
                Form.cmbGpAdr.Text = "3"
                Form.txtGpSnd.Text = "+12.345E+0"
            End Sub)
        Click(Form.cmdGpSnd)
        Assert.Equal("GS", Run(Function() Form.lblGpSt.Text))
        Click(Form.cmdGpRcv)
        Assert.Equal("12.345", Run(Function() Form.txtGpRcv.Text))
    End Sub

    <Fact>
    Public Sub SCI_open_send_count_receive_close()
        OpenBoard()
        Click(Form.cmdSciOpen)
        Assert.True(Run(Function() Form.cmdSciSnd.Enabled AndAlso Not Form.cmdSciOpen.Enabled))
        Run(Sub() Form.txtSciSnd.Text = "hello")
        Click(Form.cmdSciSnd)
        Click(Form.cmdRcvN)
        Assert.Equal(" 5", Run(Function() Form.lblRcvN.Text))
        Click(Form.cmdSciRcv)
        Assert.Equal("hello", Run(Function() Form.txtSciRcv.Text))
        Click(Form.cmdRcvN)
        Assert.Equal(" 0", Run(Function() Form.lblRcvN.Text))
        Click(Form.cmdSciClose)
        Assert.True(Run(Function() Form.cmdSciOpen.Enabled AndAlso Not Form.cmdSciSnd.Enabled))
    End Sub

    <Fact>
    Public Sub Audio_generator_sets_DTMF_frequency_and_levels()
        OpenBoard()
        Run(Sub() Form.cmbDtmf.SelectedIndex = 11)
        Assert.Equal(11, Board.Dtmf)
        Run(Sub() Form.txtFreq.Text = "1000")
        Click(Form.cmdOscSet)
        Assert.Equal(1000, Board.Frequency)
        Run(Sub()
                Form.txtLev(0).Text = "-30"
                Form.txtLev(1).Text = "-20"
            End Sub)
        Click(Form.cmdLevel)
        Assert.Equal(30, Board.Level0)
        Assert.Equal(20, Board.Level1)
    End Sub

    <Fact>
    Public Sub DP_Check_measures_the_first_dialled_digit()
        Dial("2,4,6,8,0", "10")
        Click(Form.cmdDpChk)
        Assert.Equal({"0", "2", "67.00", "10.00"}, Run(Function() {Form.lblStat.Text, Form.lblDpNum.Text, Form.lblRate.Text, Form.lblPPS.Text}))
    End Sub

    <Fact>
    Public Sub Two_DP_Check_measures_the_first_two_digits_and_the_pause()
        Dial("2,4,6,8,0", "10")
        Click(Form.cmdDpChk2)
        Assert.Equal({"0", "2", "4", "33.00", "10.00", "700.00"}, Run(Function() {Form.lblStat2.Text, Form.lblDpNum2(0).Text,
            Form.lblDpNum2(1).Text, Form.lblRate2.Text, Form.lblPPS2.Text, Form.lblMiniPos.Text}))
    End Sub

    <Fact>
    Public Sub Bit_On_Off_pulses_the_bit()
        OpenBoard()
        Run(Sub()
                Form.txtBitAdr.Text = "011"
                Form.cmbBit.Text = "2"
                Form.txtBitTime.Text = "8000"
            End Sub)
        Click(Form.cmdBitOnOff)
        Assert.True(WaitFor(Function() Bit(Form.lblOut(1), 2) = " 1", 700))
        Assert.True(WaitFor(Function() Bit(Form.lblOut(1), 2) = " 0", 2000))
    End Sub

    <Fact>
    Public Sub Generate_DP_dials_at_the_chosen_speed()
        Dial("3", "20")
        Click(Form.cmdDpChk)
        Assert.Equal({"0", "3", "67.00", "20.00"}, Run(Function() {Form.lblStat.Text, Form.lblDpNum.Text, Form.lblRate.Text, Form.lblPPS.Text}))
    End Sub
End Class
