Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmNsMain
    Inherits System.Windows.Forms.Form
    ' The "Redial DP Check" group, which only nsAdjust6 has.
    Public WithEvents cmbReAns As System.Windows.Forms.ComboBox
    Public WithEvents cmbReFlsh As System.Windows.Forms.ComboBox
    Public WithEvents cmdRDpChk As System.Windows.Forms.Button
    Public WithEvents txtEndPause As System.Windows.Forms.TextBox
    Public WithEvents cmbReLpN As System.Windows.Forms.ComboBox
    Public WithEvents txtReDptime As System.Windows.Forms.TextBox
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents lblDpNumR As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents lblRateR As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents lblKeta As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents lblStatR As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents lblPPSR As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label

    ''' <summary>
    ''' Sends the LR command built from the form's settings, then waits in nsGetReDpInfo, up to
    ''' 60000 on timer slot 99, for the reply and shows its decoded fields.
    ''' </summary>
    Private Sub cmdRDpChk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRDpChk.Click
        Dim LpN As Short
        Dim DpTime As Short
        Dim Flsh As Short
        Dim EndPause As Short
        Dim rsv As Short
        Dim keta As Short
        Dim Dpnum As Short
        Dim alldp As String = ""
        Dim dP As Single
        Dim PPSv As Single
        Dim i As Short
        ' Val returns a Double that Option Strict Off narrows to Short, so text that is not a
        ' number gives 0 and a fractional value is rounded.
        LpN = Val(cmbReLpN.Text)
        ' Clamped to 0-9 so it fits in one hex digit.
        If LpN < 0 Or 9 < LpN Then LpN = 0
        ' Only three hex digits are kept, so 4096 (&H1000) is sent as 000 and a negative value
        ' such as -1 as FFF.
        DpTime = Val(txtReDptime.Text)
        ' The flash value keeps only one hex digit, so 16 is sent as 0.
        Flsh = Val(cmbReFlsh.Text)
        EndPause = Val(txtEndPause.Text)
        ' The reply format is a hex digit: 0, 1 or F.
        rsv = Val("&H" & cmbReAns.Text)
        ' "LR", loop (1 hex digit), time-out (3), flash (1), end pause (3) and reply format (1):
        ' loop 1, 1500, flash 1, 100 and format 0 give "LR15DC10640".
        Call nsSndCommand("LR" & VB.Right(VB.Hex(LpN), 1) & VB.Right("00" & VB.Hex(DpTime), 3) & VB.Right(VB.Hex(Flsh), 1) & _
            VB.Right("00" & VB.Hex(EndPause), 3) & VB.Right(VB.Hex(rsv), 1))
        ' The status is the reply's fourth character, or &H63 (99) when no reply arrives; keta and
        ' alldp are filled only for format 0, so keta shows 0 for the other formats.
        i = nsGetReDpInfo(rsv, keta, Dpnum, alldp, dP, PPSv)
        lblStatR.Text = CStr(i)
        lblKeta.Text = CStr(keta)
        ' Format 0 gives each digit's pulses; formats 1 and F the count of all pulses.
        If rsv = 0 Then
            lblDpNumR.Text = alldp
        Else
            lblDpNumR.Text = CStr(Dpnum)
        End If
        ' Only format 0 computes the ratio and pulse rate, so formats 1 and F leave dP and PPSv at
        ' 0, shown as .00, while a value of 50 shows as 50.00.
        lblRateR.Text = VB6.Format(dP, "###.00")
        lblPPSR.Text = VB6.Format(PPSv, "###.00")
    End Sub
End Class
