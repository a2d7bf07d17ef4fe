' Starts the tool: it derives the data folder, shows the main form and restores its position and
' port settings from a settings file, then loops forever pumping Windows messages and repainting a
' connection indicator from ConFlg and CloseF. frmNsMainInit and frmNsMainSave read and write the
' same four values in the same order, and frmNsMainSave ends the process. PlaySound and the
' tick-count timer slots are helpers also used by the serial code.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module nsAdjMain
    Public ConFlg As Short
    Public CloseF As Short
    Public Const spn As String = "               "
    Sub Main()
        DirData = GetDirMain() & "\Dat\"
        Call frmNsMain.Show()
        ' This must run before the position lines below, which use the IoFrmTop and IoFrmLeft it
        ' loads; if the file fails to load they stay 0.
        Call frmNsMainInit()

        ' The stored position is in twips and is converted to pixels here.
        frmNsMain.Top = VB6.TwipsToPixelsY(IoFrmTop)
        frmNsMain.Left = VB6.TwipsToPixelsX(IoFrmLeft)

        frmNsMain.Visible = True
        Call PlaySound(ATNsound) 'ﾋﾟｰ

        ' The loop has no exit; it keeps the form responsive and refreshes the indicator label on
        ' every pass.
        Do While True
            System.Windows.Forms.Application.DoEvents()
            If (ConFlg = -1) And (CloseF = 0) Then
                frmNsMain.Controls("lblConf").BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
                frmNsMain.Controls("lblConf").Text = spn & "Comm  On"
            Else
                frmNsMain.Controls("lblConf").BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                frmNsMain.Controls("lblConf").Text = spn & "Comm Off"
            End If
        Loop
    End Sub
    Function GetDirMain() As String
        Dim dir1 As String
        Dim dir2 As String
        dir1 = CurDir()
        ' The working directory is changed back afterwards, so only the returned path reflects the
        ' parent folder.
        Call ChDir("..")
        dir2 = CurDir()
        Call ChDir(dir1)
        GetDirMain = dir2
    End Function
    Sub frmNsMainInit()
        Dim fno As Short
        Dim top As Short
        Dim left As Short
        Dim dmy As Short

        On Error GoTo ErrHandr
        ' GetAttr raises an error when the file is missing, sending control to ErrHandr before any
        ' value is read.
        dmy = GetAttr(DirData & "nsShMon.ini")
        fno = FreeFile()
        Call FileOpen(fno, DirData & "nsShMon.ini", OpenMode.Input)
        ' Values are read in the order frmNsMainSave writes them: top, left, port index, mode
        ' index.
        Call Input(fno, top)
        Call Input(fno, left)
        Call Input(fno, ComNum)
        Call Input(fno, ComMod)
        Call FileClose(fno)
        On Error GoTo 0

        IoFrmTop = top
        IoFrmLeft = left
        With frmNsMain
            .cmbPort.SelectedIndex = ComNum
            .cmbComMod.SelectedIndex = ComMod
        End With
Ends:
        Call FileClose(fno)
        On Error GoTo 0
        Exit Sub

ErrHandr:
        Call MsgBoxSnd("Open Disp Data Error!")
        Call FileClose(fno)
        On Error GoTo 0
        Resume Ends
    End Sub
    Sub frmNsMainSave()
        Dim fno As Short

        On Error GoTo ErrHandr
        fno = FreeFile()
        Call FileOpen(fno, DirData & "nsShMon.ini", OpenMode.Output)
        Call WriteLine(fno, IoFrmTop, IoFrmLeft, ComNum, ComMod)
        Call FileClose(fno)
' End terminates the whole application after the save attempt, whether or not the write succeeded.
Ends:
        End
        Exit Sub

ErrHandr:
        Call PlaySound(ATNsound) 'ﾋﾟｰ
        Call MsgBox("Open for Output Error!", MsgBoxStyle.OkOnly)
        Call FileClose(fno)
        Resume Ends
    End Sub
    Sub MsgBoxSnd(ByRef m As String)
        Call PlaySound(ATNsound) 'ﾋﾟｰ
        Call MsgBox(m, MsgBoxStyle.OkOnly)
    End Sub
    Public Sub PlaySound(ByRef n As System.Int16)
        Dim flg As Short
        Dim fnam As String

        fnam = ""
        Select Case n
            Case OKsound
                fnam = "OKsound"
            Case NGsound
                fnam = "NGsound"
            Case ATNsound
                fnam = "ATNsound"
            Case ATNsound2
                fnam = "ATNsound2"
            Case BeepSnd
                fnam = "BeepSnd"
            Case ClickSnd
                fnam = "ClickSnd"
            Case ClickSnd2
                fnam = "ClickSnd2"
        End Select
        ' Flag 1 asks for asynchronous playback; codes 6 and above, including ClickSnd2, play
        ' nothing.
        If n < 6 Then
            flg = sndPlaySound(DirData & fnam & ".wav", 1)
        End If
    End Sub
    Public Sub TimZset(ByRef tn As Short)
        ' Slots 0 to 100 exist; a larger slot number is ignored here, and GetTim returns 0 for it.
        If tn <= 100 Then Ztim(tn) = GetTickCount()
    End Sub
    Function GetTim(ByRef tn As Short) As Integer
        If tn <= 100 Then
            GetTim = GetTickCount() - Ztim(tn)
        Else
            GetTim = 0
        End If
    End Function
End Module
