' Two button handlers on the main form talk to the controller over the serial link. One sends an
' LS command built from a channel combo and a wait time, then blocks in nsGetTowDpInfo for up to
' 10 s and shows the returned status, two counts and three values. The other builds a KN command
' from two combos and a comma-separated digit list and writes it straight to MSComm1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmNsMain
	Inherits System.Windows.Forms.Form
    Private Sub cmdDpChk2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDpChk2.Click
        Dim i0 As Short
        Dim i1 As Short
        Dim i2 As Short
        Dim dp_rat As Single
        Dim str1 As String
        Dim pitch As Single
        Dim mini As Single
        Dim chk_rts As Short
        Dim wtm As Short

        i0 = Val(cmbLpN2.Text)
        If (i0 < 0) Or (9 < i0) Then i0 = 0

        wtm = Val(Me.txtDptime2.Text)
        ' Non-numeric or out-of-range channel text has already become 0. Example: channel 3 and
        ' wait 200 give Hex "C8", padded to "00C8" and cut to three digits, so "LS30C8" is sent.
        Call nsSndCommand("LS" & VB.Right(Hex(i0), 1) & VB.Right("00" & Hex(wtm), 3))

        chk_rts = nsGetTowDpInfo(i1, i2, dp_rat, pitch, mini)
        Me.lblStat2.Text = chk_rts

        str1 = Hex(i1)
        ' A count of 10 comes back as hex "A" and is shown as "0", the reverse of the 0-to-A
        ' mapping in cmdDPgen.
        If str1 = "A" Then str1 = "0"
        Me.lblDpNum2(0).Text = str1

        str1 = Hex(i2)
        If str1 = "A" Then str1 = "0"
        Me.lblDpNum2(1).Text = str1

        Me.lblRate2.Text = VB6.Format(dp_rat, "###.00")
        Me.lblPPS2.Text = VB6.Format(pitch, "###.00")
        Me.lblMiniPos.Text = VB6.Format(mini, "###.00")
    End Sub
    Private Sub cmdDPgen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDPgen.Click
        Dim dp_cmd As String
        Dim str1 As String
        Dim pos1 As Short
        Dim dp_cnt As Short
        Dim pps As Short
        Dim sltn As Short

        sltn = Val(cmbSLTN.Text)
        ' Integer division by 10: "120" becomes 12, sent as "C".
        pps = Val(cmbPPS.Text) \ 10

        str1 = txtDPs.Text
        pos1 = InStr(1, str1, ",")
        Do While pos1
            str1 = VB.Left(str1, pos1 - 1) & Mid(str1, pos1 + 1)
            ' The search resumes at pos1, not pos1+1, because the character after the removed
            ' comma has shifted into that position.
            pos1 = InStr(pos1, str1, ",")
        Loop

        pos1 = InStr(1, str1, "0")
        Do While pos1
            Mid(str1, pos1, 1) = "A"
            pos1 = InStr(pos1 + 1, str1, "0")
        Loop

        dp_cnt = Len(str1)
        ' Field widths are not fixed: "1,0,3" becomes "1A3" with count 3, but 16 or more digits
        ' make the count two hex characters.
        dp_cmd = "KN" & Hex(sltn) & Hex(pps) & Hex(dp_cnt) & str1
        Me.MSComm1.Output = dp_cmd & Chr(&HD)
    End Sub
End Class
