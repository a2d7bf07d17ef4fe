#If REDIAL Then
Imports nsAdjustTests.TheProgram

''' <summary>nsAdjust6's Redial DP Check.</summary>
Public Class RedialTests
    Private Shared Function Shown() As String()
        Return Run(Function() {Form.lblStatR.Text, Form.lblKeta.Text, Form.lblDpNumR.Text, Form.lblRateR.Text, Form.lblPPSR.Text})
    End Function

    <Fact>
    Public Sub Redial_DP_Check_reads_the_digits_in_format_0_and_the_pulse_count_in_format_1()
        Dial("2,4,6", "10")
        Run(Sub() Form.cmbReAns.SelectedIndex = 0)
        Click(Form.cmdRDpChk)
        Assert.Equal({"0", "3", "246", "67.00", "10.00"}, Shown())
        Run(Sub() Form.cmbReAns.SelectedIndex = 1)
        Click(Form.cmdRDpChk)
        Assert.Equal({"0", "12"}, {Shown()(0), Shown()(2)})
    End Sub

    <Fact>
    Public Sub nsGetReDpInfo_one_pulse_digits_and_no_reply()
        Dim status As Short, keta As Short, dpn As Short, alldp As String = "", rate As Single, pps As Single
        Dial("1,1", "10")
        Run(Sub()
                nsSndCommand("LR10FF00000")
                status = nsGetReDpInfo(0, keta, dpn, alldp, rate, pps)
            End Sub)
        Assert.Equal({0S, 2S, 2S}, {status, keta, dpn})
        Assert.Equal("11", alldp)
        Assert.Equal({0!, 0!}, {rate, pps})
        Click(Form.cmdClose)
        Run(Sub() status = nsGetReDpInfo(0, keta, dpn, alldp, rate, pps))
        Assert.Equal(&H63S, status)
    End Sub
End Class
#End If
