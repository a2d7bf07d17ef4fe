' Runs a serial-port test panel. Load fills the option lists and board tables, then leaves the
' port closed. cmdOpen scans COM ports until one answers "A" with "A824"; after that, TimIOM polls
' the selected board every 100 ms and DisplayIOM paints its input and output bits into the lblInp
' and lblOut rows. Clicking an output cell toggles that bit, and the other buttons pass user
' entries to ns* helpers or write straight to MSComm1. CloseF, PTiom, OrgFlg, PTNUM and the reply
' string nsRcv are shared by these handlers, and CloseF must be 0 before any I/O label is enabled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmNsMain
    Inherits System.Windows.Forms.Form

    Private Sub frmNsMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' OrgFlg stays -1 for all of setup, so cmbDtmf_SelectedIndexChanged does not call
        ' nsSetDTMF when SetComboBox sets the default index. It becomes 0 only at the very end.
        OrgFlg = -1
        Call SetEnablePortNum()
        Call SetComboBox()
        cmdClose.Enabled = False
        MSComm1.InputLen = 1
        MSComm1.InputMode = MSCommLib.InputModeConstants.comInputModeText
        Me.Top = VB6.TwipsToPixelsY(500)
        nsRcv = ""
        FrmWidth = VB6.PixelsToTwipsX(Me.Width)
        FrmHeight = VB6.PixelsToTwipsY(Me.Height)
        cmdOpen.Enabled = False
        cmdClose.Enabled = True
        cmbPort.Enabled = False
        cmbComMod.Enabled = False
        Call AllDisenable()
        nsRcv = ""
        ' cmdClose_Click overrides the button states just set: it re-enables cmdOpen and the port
        ' combos, disables the rest and sets CloseF = -1. Its error handler skips the steps that
        ' fail because no port is open yet.
        Call cmdClose_Click(cmdClose, New System.EventArgs())
        ' The port number is the last character of the combo text, so the default "COM3" gives 3.
        ' This works because every listed name ends in a single digit.
        MSComm1.CommPort = Val(VB.Right(cmbPort.Text, 1))
        MSComm1.Settings = cmbComMod.Text

        'UPGRADE_WARNING: オブジェクト MSComm1.RThreshold の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.RThreshold = 1
        'UPGRADE_WARNING: オブジェクト MSComm1.InputLen の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.InputLen = 1
        'UPGRADE_WARNING: オブジェクト MSComm1.InputMode の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.InputMode = MSCommLib.InputModeConstants.comInputModeText
        ' TimIOM stays off until cmdOpen succeeds. When running, each tick sends one poll request.
        TimIOM.Interval = 100
        TimIOM.Enabled = False
        ' PTiom holds the board index times 16, so 16 selects board 1. Setting Checked below
        ' raises optPort_CheckedChanged, which recomputes PTiom from the same index but leaves the
        ' labels alone while CloseF is -1.
        PTiom = 16 'For C1 & SI1
        optPort(PTiom \ 16).Checked = True
        OrgFlg = 0
    End Sub

    ''' <summary>
    ''' PTNUM(0, n) and PTNUM(1, n) give how many lblOut and lblInp rows board n has.
    ''' optPort_CheckedChanged disables rows from that count up to 7, so 8 keeps all eight rows and
    ''' 0 disables them all. For example, board 1 keeps only lblOut 0-1 and lblInp 0. Columns 16-31
    ''' cover every index that PTiom And &amp;H1F0 can produce.
    ''' </summary>
    Public Sub SetEnablePortNum()
        'For C1 & SI1
        PTNUM(0, 0) = 3 : PTNUM(0, 1) = 2 : PTNUM(0, 2) = 2 : PTNUM(0, 3) = 3
        PTNUM(0, 4) = 3 : PTNUM(0, 5) = 4 : PTNUM(0, 6) = 3 : PTNUM(0, 7) = 4
        PTNUM(0, 8) = 4 : PTNUM(0, 9) = 3 : PTNUM(0, 10) = 8 : PTNUM(0, 11) = 8
        PTNUM(0, 12) = 8 : PTNUM(0, 13) = 3 : PTNUM(0, 14) = 8 : PTNUM(0, 15) = 8
        For i As Short = 16 To 31 : PTNUM(0, i) = 8 : Next
        'For SI4
        PTNUM(1, 0) = 3 : PTNUM(1, 1) = 1 : PTNUM(1, 2) = 1 : PTNUM(1, 3) = 0
        PTNUM(1, 4) = 0 : PTNUM(1, 5) = 1 : PTNUM(1, 6) = 1 : PTNUM(1, 7) = 2
        PTNUM(1, 8) = 0 : PTNUM(1, 9) = 3 : PTNUM(1, 10) = 8 : PTNUM(1, 11) = 8
        PTNUM(1, 12) = 8 : PTNUM(1, 13) = 0 : PTNUM(1, 14) = 8 : PTNUM(1, 15) = 8
        For i As Short = 16 To 31 : PTNUM(1, i) = 8 : Next
    End Sub

    ''' <summary>
    ''' Records the window position in twips and passes Cancel through unchanged, so this handler
    ''' never blocks closing.
    ''' </summary>
    Private Sub frmNsMain_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel

        IoFrmTop = VB6.PixelsToTwipsY(Me.Top) ' Main
        IoFrmLeft = VB6.PixelsToTwipsX(Me.Left)
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Calls frmNsMainSave after FormClosing has stored the window position.
    ''' </summary>
    Private Sub frmNsMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call frmNsMainSave()
    End Sub

    ''' <summary>
    ''' Fills each option list and picks its default. cmbDtmf hands its SelectedIndex, not its text,
    ''' to nsSetDTMF, so item order decides the value sent. Index 0 is "nune", 1-9 are the digits
    ''' 1-9, 10 is the digit 0, then come *, #, and A to D.
    ''' </summary>
    Public Sub SetComboBox()

        cmbPort.Items.Add("COM1")
        cmbPort.Items.Add("COM2")
        cmbPort.Items.Add("COM3")
        cmbPort.Items.Add("COM4")
        cmbPort.Items.Add("COM5")
        cmbPort.Items.Add("COM6")
        cmbPort.Items.Add("COM7")
        cmbPort.Items.Add("COM8")
        ' Index 2 is "COM3".
        cmbPort.SelectedIndex = 2

        cmbComMod.Items.Add("460800,n,8,1")
        cmbComMod.SelectedIndex = 0

        For i As Short = 1 To 15
            cmbGpAdr.Items.Add(CStr(i))
        Next
        ' Index 2 selects address "3".
        cmbGpAdr.SelectedIndex = 2

        cmbSciSet.Items.Add("300,n,8,1")
        cmbSciSet.Items.Add("600,n,8,1")
        cmbSciSet.Items.Add("1200,n,8,1")
        cmbSciSet.Items.Add("2400,n,8,1")
        cmbSciSet.Items.Add("4800,n,8,1")
        cmbSciSet.Items.Add("9600,n,8,1")
        cmbSciSet.Items.Add("14400,n,8,1")
        cmbSciSet.Items.Add("19200,n,8,1")
        cmbSciSet.Items.Add("28800,n,8,1")
        cmbSciSet.Items.Add("38400,n,8,1")
        cmbSciSet.Items.Add("57600,n,8,1")
        cmbSciSet.Items.Add("115200,n,8,1")
        ' Index 5 is "9600,n,8,1", the setting nsOpenSCI receives unless the user changes it.
        cmbSciSet.SelectedIndex = 5

        cmbDtmf.Items.Add("nune")
        cmbDtmf.Items.Add(" 1")
        cmbDtmf.Items.Add(" 2")
        cmbDtmf.Items.Add(" 3")
        cmbDtmf.Items.Add(" 4")
        cmbDtmf.Items.Add(" 5")
        cmbDtmf.Items.Add(" 6")
        cmbDtmf.Items.Add(" 7")
        cmbDtmf.Items.Add(" 8")
        cmbDtmf.Items.Add(" 9")
        cmbDtmf.Items.Add(" 0")
        cmbDtmf.Items.Add(" *")
        cmbDtmf.Items.Add(" #")
        cmbDtmf.Items.Add(" A")
        cmbDtmf.Items.Add(" B")
        cmbDtmf.Items.Add(" C")
        cmbDtmf.Items.Add(" D")
        cmbDtmf.SelectedIndex = 0

        cmbPole.Items.Add("1")
        cmbPole.Items.Add("0")
        cmbPole.SelectedIndex = 0

        cmbBit.Items.Add("0")
        cmbBit.Items.Add("1")
        cmbBit.Items.Add("2")
        cmbBit.Items.Add("3")
        cmbBit.Items.Add("4")
        cmbBit.Items.Add("5")
        cmbBit.Items.Add("6")
        cmbBit.Items.Add("7")
        cmbBit.SelectedIndex = 0

        cmbLpN.Items.Add("0")
        cmbLpN.Items.Add("1")
        cmbLpN.Items.Add("2")
        cmbLpN.Items.Add("3")
        cmbLpN.Items.Add("4")
        cmbLpN.Items.Add("5")
        cmbLpN.Items.Add("6")
        cmbLpN.Items.Add("7")
        cmbLpN.Items.Add("8")
        cmbLpN.Items.Add("9")
        cmbLpN.SelectedIndex = 1

        cmbLpN2.Items.Add("0")
        cmbLpN2.Items.Add("1")
        cmbLpN2.Items.Add("2")
        cmbLpN2.Items.Add("3")
        cmbLpN2.Items.Add("4")
        cmbLpN2.Items.Add("5")
        cmbLpN2.Items.Add("6")
        cmbLpN2.Items.Add("7")
        cmbLpN2.Items.Add("8")
        cmbLpN2.Items.Add("9")
        cmbLpN2.SelectedIndex = 1

        cmbPPS.Items.Add("10")
        cmbPPS.Items.Add("20")
        cmbPPS.SelectedIndex = 0

        cmbSLTN.Items.Add("1")
        cmbSLTN.Items.Add("2")
        cmbSLTN.Items.Add("3")
        cmbSLTN.Items.Add("4")
        cmbSLTN.Items.Add("5")
        cmbSLTN.Items.Add("6")
        cmbSLTN.Items.Add("7")
        cmbSLTN.Items.Add("8")
        cmbSLTN.SelectedIndex = 0

#If REDIAL Then
        ' This block is compiled only when REDIAL is defined; the cmdRDpChk lines in AllDisenable
        ' and AllEnable are guarded the same way.
        For i As Short = 0 To 9
            cmbReLpN.Items.Add(CStr(i))
        Next
        cmbReLpN.SelectedIndex = 1

        cmbReFlsh.Items.Add("0")
        cmbReFlsh.Items.Add("1")
        cmbReFlsh.SelectedIndex = 1

        ' The reply formats that nsGetReDpInfo reads.
        cmbReAns.Items.Add("0")
        cmbReAns.Items.Add("1")
        cmbReAns.Items.Add("F")
        cmbReAns.SelectedIndex = 1
#End If

        Dim Temp As String
        ' Chr(13) splits the label text into lines, and the second line is indented with spaces.
        Temp = "Sample:  COUNTER(TR5822)  adr-02  'F1,G1,DL0,S0,S2'" & Chr(13)
        Temp = Temp & VB.Space(13) & "DMM(R6441A)      adr-03  'F1,R5,PR1,M0,H0,S1'" & Chr(13)
        lblSample.Text = Temp

        Temp = "Master      " & Chr(13)
        Temp = Temp & "Initialize(&G)"
        cmdGpInit.Text = Temp

        lblSel.Text = "Select" & Chr(13) & "Board" & Chr(13) & "  No."
        cmdOutClr.Text = "ALL" & Chr(13) & "Port" & Chr(13) & "CLS"

    End Sub

    ''' <summary>
    ''' Disables every command button that talks to the device. Load and cmdClose_Click use it to
    ''' block commands while the port is closed.
    ''' </summary>
    Public Sub AllDisenable()
        cmdGpInit.Enabled = False
        cmdGpSnd.Enabled = False
        cmdGpRcv.Enabled = False
        cmdSciOpen.Enabled = False
        cmdSciClose.Enabled = False
        cmdSciSnd.Enabled = False
        cmdSciRcv.Enabled = False
        cmdRcvN.Enabled = False
        cmdOscSet.Enabled = False
        cmdLevel.Enabled = False
        cmdDpChk.Enabled = False
        cmdBitOnOff.Enabled = False
        cmdDpChk2.Enabled = False
        cmdDPgen.Enabled = False
#If REDIAL Then
        cmdRDpChk.Enabled = False
#End If
    End Sub

    ''' <summary>
    ''' It does not enable cmdSciClose, cmdSciSnd, cmdSciRcv or cmdRcvN, so those work only between
    ''' cmdSciOpen and cmdSciClose.
    ''' </summary>
    Public Sub AllEnable()
        cmdGpInit.Enabled = True
        cmdGpSnd.Enabled = True
        cmdGpRcv.Enabled = True
        cmdSciOpen.Enabled = True
        cmdOscSet.Enabled = True
        cmdLevel.Enabled = True
        cmdDpChk.Enabled = True
        cmdBitOnOff.Enabled = True
        cmdDpChk2.Enabled = True
        cmdDPgen.Enabled = True
#If REDIAL Then
        cmdRDpChk.Enabled = True
#End If
    End Sub

    Private Sub optPort_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPort.CheckedChanged
        Dim Index As Short
        Dim i As Short
        ' The event also fires for the option being unchecked, so only the newly checked one acts.
        ' The rows are re-enabled and trimmed only while CloseF = 0, which is why cmdOpen calls
        ' this handler directly after opening.
        If eventSender.Checked Then
            Index = optPort.GetIndex(eventSender)

            ' The board index goes into bit 4 and up, leaving the low four bits for the row number
            ' that lblOut_MouseDown ORs in. Board 2 gives 32.
            PTiom = Index * 16

            If CloseF = 0 Then
                For i = 0 To 7
                    lblOut(i).Enabled = True
                    lblInp(i).Enabled = True
                Next
                For i = PTNUM(0, Index) To 7
                    lblOut(i).Enabled = False
                Next
                For i = PTNUM(1, Index) To 7
                    lblInp(i).Enabled = False
                Next
            End If
            Call PlaySound(ClickSnd)
        End If
    End Sub

    Private Sub TimIOM_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimIOM.Tick
        Dim i As Short
        Dim j As Short
        If CloseF = 0 Then
            ' &H1F0 keeps only the board part of PTiom, and the address is padded to three hex
            ' digits. PTiom = 16 gives Hex "10", then "0010", then "EB010"; board 0 gives "EB000".
            j = PTiom And &H1F0
            i = nsSndGetRep("EB" & VB.Right("00" & VB.Hex(j), 3), 0)
            ' A zero return means success. The reply text is then read from nsRcv, not from the
            ' return value. ConFlg becomes -1 after a good reply and 0 after a failed one.
            If i = 0 Then
                Call DisplayIOM(nsRcv)
                ConFlg = -1
            Else
                ConFlg = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Parses a poll reply in which each byte is two hex characters. Characters 3-4 give the board
    ''' number returned through PT; output bytes start at character 7 and input bytes follow
    ''' directly. Board 0 carries 3 bytes each way, any other board 8. With PT = 1, characters 7-22
    ''' go to nsOutTbl(8..15) and 23-38 to nsBlkInTbl(0..7). Outputs keep a separate 8-entry slot
    ''' per board, while nsBlkInTbl is overwritten on every call.
    ''' </summary>
    Public Sub ReformIOB(ByRef r As String, ByRef PT As Short)
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim Len1 As Short
        PT = CShort(Val("&H" & VB.Mid(r, 3, 2)))
        Len1 = PT * 8
        k = 0
        If PT = 0 Then i = 2 Else i = 7
        For j = 0 To i
            nsOutTbl(Len1 + j) = CShort(Val("&H" & VB.Mid(r, 7 + k, 2)))
            k = k + 2
        Next
        For j = 0 To i
            nsBlkInTbl(j) = CShort(Val("&H" & VB.Mid(r, 7 + k, 2)))
            k = k + 2
        Next
    End Sub
    ''' <summary>
    ''' Paints the board named in the reply, which may differ from the selected one: 3 rows for
    ''' board 0, otherwise 8. i steps by 2, so i \ 2 is the row. Each label is a row of eight
    ''' two-character cells with bit 0 leftmost, and bit j \ 2 is written at position j + 1.
    ''' </summary>
    Public Sub DisplayIOM(ByRef Recv As String)
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim PortKind As Short
        Dim Temp As String
        Call ReformIOB(Recv, PortKind)
        If PortKind = 0 Then k = 5 Else k = 15
        For i = 0 To k Step 2
            Temp = lblInp(i \ 2).Text
            For j = 0 To 15 Step 2
                If (nsBlkInTbl(i \ 2) And (2 ^ (j \ 2))) Then
                    ' The Mid statement replaces characters in place and never lengthens the
                    ' string. Each label text must already be at least 16 characters long for all
                    ' eight cells to show.
                    Mid(Temp, j + 1, 2) = " 1"
                Else
                    Mid(Temp, j + 1, 2) = " 0"
                End If
            Next
            lblInp(i \ 2).Text = Temp
        Next

        For i = 0 To k Step 2
            Temp = lblOut(i \ 2).Text
            For j = 0 To 15 Step 2
                ' Outputs are read from the board's own nsOutTbl slot, using the same PortKind * 8
                ' base as ReformIOB.
                If (nsOutTbl(PortKind * 8 + (i \ 2)) And (2 ^ (j \ 2))) Then
                    Mid(Temp, j + 1, 2) = " 1"
                Else
                    Mid(Temp, j + 1, 2) = " 0"
                End If
            Next
            lblOut(i \ 2).Text = Temp
        Next

    End Sub

    ''' <summary>
    ''' Maps a click to one bit cell of the clicked output row and flips that bit on the device,
    ''' based on what the label currently shows. This handler leaves the label text for DisplayIOM
    ''' to update.
    ''' </summary>
    Private Sub lblOut_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblOut.MouseDown
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = lblOut.GetIndex(eventSender)
        Dim Temp As String
        Dim ShortX As Short
        Dim ShortY As Short
        Dim ix, iy As Single
        Dim Qx, Qy As Single
        Dim Row, tmpX As Single
        Dim Wid As Single

        ' Cells are 152 twips wide after a 7-twip left margin. A click counts only if it is 24
        ' twips or more into a cell. For example, X = 350 gives tmpX = 343, ix = 4 and Qx = 39, a
        ' hit on bit 2; X = 330 gives Qx = 19 and is ignored.
        Wid = 152

        tmpX = X - 7
        Row = Y
        ix = (tmpX \ Wid) * 2
        Qx = tmpX Mod Wid
        If 24 <= Qx And Qx <= 168 And ix <= 14 Then ShortX = -1

        ' Vertically, only the first 152-twip band counts, and within it only 24 to 144 twips from
        ' the top.
        iy = Row \ Wid
        Qy = Row Mod Wid
        If 24 <= Qy And Qy <= 144 And iy = 0 Then ShortY = -1

        ' Both flags are either -1 or 0, so And works as a logical and here.
        If ShortX And ShortY Then
            Temp = lblOut(Index).Text
            ' ix + 1 is where DisplayIOM wrote bit ix \ 2, so the toggle follows the state shown
            ' by the last poll.
            If VB.Mid(Temp, ix + 1, 2) = " 0" Then
                ' PTiom Or Index joins board and row: board 1, row 3 gives 19.
                Call nsBitOn(PTiom Or Index, ix \ 2)
            Else
                Call nsBitOff(PTiom Or Index, ix \ 2)
            End If
            Call PlaySound(ClickSnd)
        End If
    End Sub
    Private Sub cmdOutClr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutClr.Click
        nsAllOutClear()
    End Sub

    ''' <summary>
    ''' Tries the selected COM port and moves on to the next one, wrapping from COM8 to COM1,
    ''' whenever opening or the handshake fails. After eight failures it shows a message and ends
    ''' the application with End.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        Dim i As Short
        Dim k As Short
        Dim CommNum As Short
        CommNum = 0

LabOpen:
        ' On Error GoTo 0 lets an error while closing the previous port reach the caller instead
        ' of restarting the scan.
        On Error GoTo 0
        If MSComm1.PortOpen Then
            MSComm1.PortOpen = False
        End If
        On Error GoTo LabOpenErr
        'UPGRADE_WARNING: オブジェクト MSComm1.CommPort の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.CommPort = Val(VB.Right(cmbPort.Text, 1))
        ' ComNum and ComMod record the indexes of the attempt in progress, so after success they
        ' hold the port and setting that opened. CommNum is only the local failure count.
        ComNum = cmbPort.SelectedIndex
        'UPGRADE_WARNING: オブジェクト MSComm1.Settings の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.Settings = cmbComMod.Text
        ComMod = cmbComMod.SelectedIndex

        'UPGRADE_WARNING: オブジェクト MSComm1.PortOpen の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.PortOpen = True

        ' The device must answer "A" with "A824" within three tries. The third mismatch raises
        ' error 824, which LabOpenErr handles like a failed open by moving to the next port.
        Dim RCI As Short = 0
        Do
            i = nsSndGetRep("A", 0)
            If nsRcv <> "A824" Then
                RCI = RCI + 1
                If RCI >= 3 Then Err.Raise(824)
            Else
                Exit Do
            End If
        Loop

        ' From here on, an error no longer scans ports; LabOpnErr closes everything through
        ' cmdClose_Click.
        On Error GoTo LabOpnErr
        cmdOpen.Enabled = False
        cmdClose.Enabled = True
        cmbPort.Enabled = False
        cmbComMod.Enabled = False
        Call AllEnable()
        TimIOM.Enabled = True
        ' CloseF must be 0 before the optPort_CheckedChanged call below, or that handler skips the
        ' row limits. It also lets TimIOM start polling.
        CloseF = 0
        nsPortInit(0)
        ' Board 0 has three rows and other boards eight, matching ReformIOB. The handler call
        ' afterwards then applies the PTNUM limits for the selected board.
        If PTiom <> 0 Then
            k = 7
        Else
            k = 2
        End If
        For i = 0 To k
            lblOut(i).Enabled = True
            lblInp(i).Enabled = True
        Next
        cmdOutClr.Enabled = True
        Call optPort_CheckedChanged(optPort(PTiom \ 16), New System.EventArgs())
        Exit Sub

LabOpnErr:
        Call cmdClose_Click(cmdClose, New System.EventArgs())
        Err.Clear()
        Exit Sub


LabOpenErr:
        ' CommNum reaches 7 on the eighth failure.
        If CommNum = 7 Then
            Call MsgBox("目的ののポートをオープンできません")
            End
        Else
            If cmbPort.SelectedIndex = 7 Then
                cmbPort.SelectedIndex = 0
            Else
                cmbPort.SelectedIndex = cmbPort.SelectedIndex + 1
            End If
            CommNum = CommNum + 1
            ' DoEvents repaints the combo with the next port before the retry. Resume LabOpen then
            ' restarts from the top with the error state cleared.
            System.Windows.Forms.Application.DoEvents()
            If MSComm1.PortOpen Then
                MSComm1.PortOpen = False
            End If
            Err.Clear()
            Resume LabOpen
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Dim i As Short

        ' With SkipAll resuming at the next statement, each failing step is skipped and the rest
        ' still runs. The form therefore reaches the closed state even when no port was open, as
        ' happens during Load. "CC1" is sent before the port is closed.
        On Error GoTo SkipAll
        flg = nsSndGetRep("CC1", 0)
        CloseF = -1
        'UPGRADE_WARNING: オブジェクト MSComm1.PortOpen の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.PortOpen = False
        cmdOpen.Enabled = True
        cmdClose.Enabled = False
        cmbPort.Enabled = True
        cmbComMod.Enabled = True
        Call AllDisenable()
        TimIOM.Enabled = False
        ConFlg = 0
        ' lblConf is looked up by name in Me.Controls, and its colour is an OLE value converted by
        ' FromOle.
        Me.Controls("lblConf").BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        Me.Controls("lblConf").Text = "               Comm Off"
        For i = 0 To 7
            lblOut(i).Enabled = False
            lblInp(i).Enabled = False
        Next
        cmdOutClr.Enabled = False
        Exit Sub

SkipAll:
        Resume Next
    End Sub

    Private Sub cmbGpAdr_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbGpAdr.TextChanged
        ' Keeps GpAdr in step with the combo; Val gives 0 for text that does not start with a
        ' number.
        GpAdr = Val(cmbGpAdr.Text)
    End Sub

    Private Sub cmdGpInit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGpInit.Click
        nsInitGpib()
    End Sub

    Private Sub cmdGpSnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGpSnd.Click
        ' Clearing the status and running DoEvents paints the empty label before nsSendGpib runs.
        ' Afterwards the label shows whatever reply nsRcv holds.
        lblGpSt.Text = ""
        System.Windows.Forms.Application.DoEvents()
        GpAdr = Val(cmbGpAdr.Text)
        nsSendGpib(GpAdr, txtGpSnd.Text)
        lblGpSt.Text = nsRcv

    End Sub
    Private Sub cmdGpRcv_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGpRcv.Click
        GpAdr = Val(cmbGpAdr.Text)
        txtGpRcv.Text = nsGetValGpib(GpAdr)
    End Sub

    ''' <summary>
    ''' After a successful call, only the close, send, receive and count buttons of this group are
    ''' live until cmdSciClose reverses the states.
    ''' </summary>
    Private Sub cmdSciOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSciOpen.Click
        Call nsOpenSCI(cmbSciSet.Text)
        cmdSciOpen.Enabled = False
        cmdSciClose.Enabled = True
        cmdSciSnd.Enabled = True
        cmdSciRcv.Enabled = True
        cmdRcvN.Enabled = True
    End Sub

    Private Sub cmdSciClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSciClose.Click
        Call nsCloseSCI()
        cmdSciOpen.Enabled = True
        cmdSciClose.Enabled = False
        cmdSciSnd.Enabled = False
        cmdSciRcv.Enabled = False
        cmdRcvN.Enabled = False
    End Sub

    Private Sub cmdSciSnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSciSnd.Click
        Call nsSendSCI(txtSciSnd.Text)
    End Sub

    Private Sub cmdSciRcv_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSciRcv.Click
        Dim Temp As String
        Temp = nsGetSCI()
        ' The first three characters of the nsGetSCI result are dropped before display.
        txtSciRcv.Text = VB.Mid(Temp, 4)
    End Sub

    Private Sub cmdRcvN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRcvN.Click
        Dim NNN As Short
        NNN = nsGetSCInum()
        ' Str puts a leading space before a non-negative count.
        lblRcvN.Text = Str(NNN)
    End Sub

    Private Sub cmbDtmf_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDtmf.SelectedIndexChanged
        ' Sends only after Load has set OrgFlg to 0, and the value sent is the list index
        ' described in SetComboBox.
        If OrgFlg = 0 Then
            nsSetDTMF(cmbDtmf.SelectedIndex)
        End If
    End Sub

    Private Sub cmdOscSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOscSet.Click
        ' Val turns text with no leading number into 0, so an empty box sends 0.
        nsSetFreq(Val(txtFreq.Text))
    End Sub

    Private Sub cmdLevel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLevel.Click
        Dim i As Short
        Dim j As Short
        ' The Val results are converted to Short on assignment, so a value outside the Short range
        ' raises an overflow error.
        i = Val(txtLev(0).Text)
        j = Val(txtLev(1).Text)
        Call nsSetLevel(i, j)
    End Sub

    Private Sub cmdDpChk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDpChk.Click
        Dim Dpnum As Short
        Dim LpN As Short
        Dim dP As Single
        Dim PPSv As Single
        Dim DpTime As Short
        Dim i As Short
        LpN = Val(cmbLpN.Text)
        ' LpN outside 0-9 becomes 0 and is sent as one hex digit. DpTime is sent as its last three
        ' hex digits, so LpN = 1 with time 200 gives "LP10C8", and times above 4095 lose their
        ' upper digits. The return value and the three variables passed to nsGetDpItems are then
        ' shown.
        If LpN < 0 Or 9 < LpN Then LpN = 0
        DpTime = Val(txtDptime.Text)
        Call nsSndCommand("LP" & VB.Right(VB.Hex(LpN), 1) & VB.Right("00" & VB.Hex(DpTime), 3))
        i = nsGetDpItems(Dpnum, dP, PPSv)
        lblStat.Text = CStr(i)
        lblDpNum.Text = CStr(Dpnum)
        lblRate.Text = VB6.Format(dP, "###.00")
        lblPPS.Text = VB6.Format(PPSv, "###.00")

    End Sub

    Private Sub cmdBitOnOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBitOnOff.Click
        Dim Pole As Short
        Dim Dtime As Integer
        Dim BAdr As Short
        Dim Bdat As Short
        Dim i As String
        Pole = Val(cmbPole.Text)
        Dtime = Val(txtBitTime.Text)
        ' The address is typed in hex. The command joins Pole as one hex digit, the address padded
        ' to three digits, the bit number, and the time padded to five hex digits, then goes
        ' straight to MSComm1 with a CR and no reply is read. Pole 1, address "12", bit 3 and time
        ' 500 give "KW10123001F4".
        BAdr = Val("&H" & txtBitAdr.Text)
        Bdat = Val(cmbBit.Text)
        i = "KW" & VB.Hex(Pole) & VB.Right("00" & VB.Hex(BAdr), 3) & VB.Hex(Bdat) & _
        VB.Right("0000" & VB.Hex(Dtime), 5)
        'UPGRADE_WARNING: オブジェクト MSComm1.Output の既定プロパティを解決できませんでした。 詳細は次を新たにクリックしてください: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        MSComm1.Output = i & Chr(13)
    End Sub
End Class
