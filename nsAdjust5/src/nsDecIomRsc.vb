' Drives the controller over the main form's MSComm1 port with text commands ended by a carriage
' return. Replies are gathered into the shared nsRcv string, either by nsSndGetRep, which sends
' and retries, or by nsGetRep, which only waits after a command already sent; callers then slice
' fixed-position hex fields out of nsRcv before another exchange overwrites it. Port writes are
' mirrored into nsOutTbl through nsGetOutTblNo. Both reply readers share timer slot 99 in Ztim,
' and results of fire-and-forget calls land in the module-level flg.
Option Strict Off
Option Explicit On
Module nsDecIomRsc
    Public nsRcv As String
    Public ComNum As Short
    Public ComMod As Short
    Public IoFrmTop As Integer
    Public IoFrmLeft As Integer
    Public flg As Short

    Public Declare Function GetTickCount Lib "kernel32" () As Integer
    Public Declare Function sndPlaySound Lib "winmm.dll" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer
    Public Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short
    Public Declare Function GetKeyboardType Lib "user32" (ByVal nTypeFlag As Integer) As Integer
    Public Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer

    Public DirData As String

    Public Const OKsound As Short = 0
    Public Const NGsound As Short = 1
    Public Const ATNsound As Short = 2
    Public Const ATNsound2 As Short = 3
    Public Const BeepSnd As Short = 4
    Public Const ClickSnd As Short = 5
    Public Const ClickSnd2 As Short = 6

    ''' <summary>
    ''' Holds the last value written to each output port, indexed through nsGetOutTblNo rather than
    ''' by port number.
    ''' </summary>
    Public nsOutTbl(255) As Short
    Public nsBlkInTbl(8) As Short
    Public Ztim(100) As Integer

    Sub nsPortOut(ByRef PT As System.Int16, ByRef DT As System.Int16)
        'ポート PT にコードDT を出力する
        frmNsMain.MSComm1.Output = "EO" & Right("00" & Hex(PT), 3) & Right("0" & Hex(DT), 2) & Chr(&HD)
        nsOutTbl(nsGetOutTblNo(PT)) = DT
    End Sub
    Sub nsBitOn(ByRef PT As System.Int16, ByRef BT As System.Int16)
        'ポート PT のビット BT をオン
        frmNsMain.MSComm1.Output = "EN" & Right("00" & Hex(PT), 3) & Right(Hex(BT), 1) & Chr(&HD)
        ' The mirror bit is set locally with no reply checked; BT 3 ORs in 8.
        nsOutTbl(nsGetOutTblNo(PT)) = nsOutTbl(nsGetOutTblNo(PT)) Or (2 ^ BT)
    End Sub
    Sub nsBitOff(ByRef PT As System.Int16, ByRef BT As System.Int16)
        'ポート PT のビット BT をオフ
        frmNsMain.MSComm1.Output = "EF" & Right("00" & Hex(PT), 3) & Right(Hex(BT), 1) & Chr(&HD)
        ' Clears the same bit in the mirror, e.g. BT 3 masks with Not 8.
        nsOutTbl(nsGetOutTblNo(PT)) = nsOutTbl(nsGetOutTblNo(PT)) And (Not 2 ^ BT)
    End Sub
    Function nsPortQinp(ByRef PT As System.Int16) As Short
        'ポートの状態を調べる ＝ ポート PT の状態を返す
        Dim rst As Short

        rst = nsSndGetRep("EO" & Right("00" & Hex(PT), 3), 0)

        ' The port value is the two hex digits at characters 4 and 5 of the reply.
        nsPortQinp = Val("&H" & Mid(nsRcv, 4, 2))
    End Function
    Function nsPortIinp(ByRef PT As System.Int16) As Short
        'ポートの状態を調べる ＝ ポート PT の状態を返す
        Dim rst As Short

        rst = nsSndGetRep("EI" & Right("00" & Hex(PT), 3), 0)

        nsPortIinp = Val("&H" & Mid(nsRcv, 4, 2))
    End Function
    Sub nsPortInit(ByRef Dmy As System.Int16)
        'ポート 全てを非出力状態にする(配列を０にする)
        With frmNsMain
            .MSComm1.Output = "ET" & Chr(&HD)
            For PT As Short = 0 To 255
                ' The mirror is zeroed whether or not the controller accepted the command, since
                ' no reply is read.
                nsOutTbl(PT) = 0
            Next
        End With
    End Sub
    Sub nsAllOutClear()
        'ポート 全てをクリアする(配列を０にする)
        With frmNsMain
            .MSComm1.Output = "EC" & Chr(&HD)
            For PT As Short = 0 To 255
                nsOutTbl(PT) = 0
            Next
        End With
    End Sub
    Sub nsBitOnOff(ByRef p As System.Int16, ByRef adr As System.Int16, ByRef bit As System.Int16, ByRef tm As System.Int32)
        'ビットをオン後、指定した時間後にオフにする
        Dim str1 As String

        ' p and bit go out as unpadded hex, the address as three hex digits and the time as five,
        ' e.g. tm 1000 becomes "003E8".
        str1 = "KW" & Hex(p) & Right("00" & Hex(adr), 3) & Hex(bit) & Right("0000" & Hex(tm), 5)
        frmNsMain.MSComm1.Output = str1 & Chr(&HD)
    End Sub
    Sub nsGetIOblockData(ByRef bdn As System.Int16, ByRef dary() As System.Int16)
        '続く16ポートデータを取得する(bdn（0,8,16,24...240,248）下位3bit無視）16ビット
        Dim flg As Short
        Dim j As Short, k As Short
        Dim h As Short

        ' Clears the low four bits, so &H25 becomes &H20; bdn is ByRef, so the caller's variable
        ' changes too.
        bdn = bdn And &H1F0
        flg = nsSndGetRep("EB" & Right("00" & Hex(bdn), 3), 0)

        h = Val("&H" & Mid(nsRcv, 3, 2))
        j = 0

        For k = 0 To 15
            ' Sixteen values are read as two-hex-digit pairs starting at character 7 of the reply.
            dary(k) = Val("&H" & Mid(nsRcv, 7 + j, 2))
            j = j + 2
        Next
    End Sub
    ''' <summary>
    ''' Packs ports whose low hex digit is 0-7 into 0-255: port &amp;H23 gives 2*8+3 = 19, and port
    ''' &amp;H1F7 (503) gives 31*8+7 = 255. Ports with a low digit of 8-F, or at 504 and above,
    ''' return 0 and so share slot 0 with port 0.
    ''' </summary>
    Function nsGetOutTblNo(ByRef PT As System.Int16) As Short
        Dim pnum As Short
        pnum = 0
        If (PT And &HF) < 8 Then
            If PT < 504 Then
                pnum = (PT \ 16) * 8 + (PT And &HF)
            End If
        End If
        nsGetOutTblNo = pnum
    End Function
    ''' <summary>
    ''' A timeout of 0 appends no suffix to the command; the result code stays in the shared flg.
    ''' </summary>
    Sub nsInitGpib()
        'ＧＰＩＢドライバーを初期化する
        flg = nsSndGetRep("GI", 0)
    End Sub
    Sub nsSendGpib(ByRef adr As System.Int16, ByRef snd As String)
        'ＧＰＩＢにコマンドを送る
        flg = nsSndGetRep("GS" & Right("0" & Hex(adr), 2) & snd, 0)
    End Sub
    ''' <summary>
    ''' Returns the raw reply, including any echoed command prefix.
    ''' </summary>
    Function nsGetGpib(ByRef adr As System.Int16) As String
        flg = nsSndGetRep("GR" & Right("0" & Hex(adr), 2), 0)
        nsGetGpib = nsRcv
    End Function
    ''' <summary>
    ''' Makes up to two requests, each waiting up to 1.5 s via nsGetRep. A reply is accepted when
    ''' more than four characters remain after an optional "GR:" prefix is dropped; a doubled
    ''' leading sign such as "++" loses one character before Val. If neither attempt qualifies,
    ''' -9.999E-99 is returned as the failure value.
    ''' </summary>
    Function nsGetValGpib(ByRef adr As System.Int16) As Double
        Dim i As Short
        Dim rst As Boolean
        Dim c5 As String
        Dim l As Short

        For i = 0 To 1
            ' Emptying the buffer first keeps a stale reply from being taken as this one.
            frmNsMain.MSComm1.InBufferCount = 0
            frmNsMain.MSComm1.Output = "GR" & Right("0" & Hex(adr), 2) & Chr(&HD)
            rst = nsGetRep(1500)
            If InStr(nsRcv, "GR:") Then
                c5 = Mid(nsRcv, 4)
            Else
                c5 = nsRcv
            End If
            l = Len(c5)
            If l > 4 Then
                If Left(c5, 2) = "++" Or Left(c5, 2) = "--" Then c5 = Mid(c5, 2)
                nsGetValGpib = Val(c5)
                rst = True
                Exit For
            End If
            rst = False
            System.Windows.Forms.Application.DoEvents()
            If rst Then Exit For
        Next
        If rst = False Then
            nsGetValGpib = -9.999E-99
        End If
    End Function
    Sub nsOpenSCI(ByRef md As String)
        'ＧＰＩＢドライバーをオープンする
        flg = nsSndGetRep("CO1:" & md, 0)
    End Sub
    Sub nsCloseSCI()
        'ＧＰＩＢドライバーをクローズする
        flg = nsSndGetRep("CC1", 0)
    End Sub
    Sub nsSendSCI(ByRef snd As String)
        'ＧＰＩＢドライバーに送る
        flg = nsSndGetRep("CS1:" & snd, 0)
    End Sub
    Function nsGetSCI() As String
        'ＧＰＩＢドライバー
        flg = nsSndGetRep("CR1", 0)
        nsGetSCI = nsRcv
    End Function
    Function nsGetSCInum() As Short
        'ＧＰＩＢドライバーの機種番号値を返す
        flg = nsSndGetRep("CN1", 0)
        ' The number is read with Val from character 4 onward.
        nsGetSCInum = Val(Mid(nsRcv, 4))
    End Function
    Sub nsSetDTMF(ByRef cod As System.Int16)
        'Ｓ２－２Ｂのキーに機能を設定する(DTMF CodeNo.を指定 1-16)
        flg = nsSndGetRep("KD" & Right("0" & Hex(cod), 2), 0)
    End Sub
    ''' <summary>
    ''' The frequency goes out as four hex digits: 1000 Hz becomes "03E8"; digits beyond four are
    ''' cut off by Right.
    ''' </summary>
    Sub nsSetFreq(ByRef frq As System.Int32)
        'Ｓ２－２Ｂのキーに機能を設定する(周波数を変更 Hz単位の整数)
        flg = nsSndGetRep("KF" & Right("000" & Hex(frq), 4), 0)
    End Sub
    Sub nsSetLevel(ByRef lv0 As System.Int16, ByRef lv1 As System.Int16)
        'Ｓ２－２Ｂのキーに機能を設定する(レベルを設定 0,0〜64,64(0〜-32dB))
        Dim str1 As String
        Dim i As Short
        Dim lv(2) As Short

        lv(0) = lv0
        lv(1) = lv1

        ' Each level is clamped to 0..64 after flipping sign: -10 becomes 10 ("0A"), a positive
        ' input becomes 0, and -70 becomes 64 ("40").
        For i = 0 To 1
            If lv(i) > 0 Then lv(i) = 0
            lv(i) = System.Math.Abs(lv(i))
            If lv(i) > 63 Then lv(i) = 64
        Next

        str1 = "KL" & Right("0" & Hex(lv(0)), 2) & Right("0" & Hex(lv(1)), 2)
        flg = nsSndGetRep(str1, 0)
    End Sub
    Sub nsSndCommand(ByVal cm As String)
        ' Nothing is done when the port is closed. No reply is read here, and callers collect it
        ' with nsGetRep.
        If Not frmNsMain.MSComm1.PortOpen Then Exit Sub
        frmNsMain.MSComm1.InBufferCount = 0
        frmNsMain.MSComm1.Output = cm & Chr(&HD)
    End Sub
    Function nsGetDpItems(ByRef dpnum As System.Int16, ByRef dprt As System.Single, ByRef pps As System.Single) As System.Int16
        '1つの子機のＣＴＺ穴のDPレートとパルス数ｐｐｓを指定された子機の計測タイミングで計測する
        '        nsGetDpItems = ステータス(dpnum:子機番号(ctz:0-15),ctz:計測タイミング(0-3))
        Dim f1 As Single
        Dim f2 As Single
        Dim rst As Short

        ' Waits up to 5 s for a reply to a command the caller already sent. Status is character 4,
        ' the count is character 5 in hex, and two 4-digit hex sums sit at 6 and 10. Example:
        ' count 3 with sums 100 and 150 gives 50 and 50 per step, so dprt = 50 and pps = 10000/100
        ' = 100. Counts 0 or 1 give zeros, and a timeout gives status 9.
        rst = nsGetRep(5000)
        If rst = 0 Then
            '1バイト
            nsGetDpItems = Val(Mid(nsRcv, 4, 1))
            dpnum = Val("&H" & Mid(nsRcv, 5, 1))
            f1 = Val("&H" & Mid(nsRcv, 6, 4))
            f2 = Val("&H" & Mid(nsRcv, 10, 4))
            If dpnum = 1 Or dpnum = 0 Then
                dprt = 0
                pps = 0
            Else
                f1 = f1 / (dpnum - 1)
                f2 = f2 / (dpnum)
                dprt = (f2 / (f1 + f2)) * 100
                pps = 10000 / (f1 + f2)
            End If
        Else
            '1バイト
            nsGetDpItems = 9
            dprt = 0
            pps = 0
        End If
    End Function

    Function nsGetTowDpInfo(ByRef dpn1 As System.Int16, ByRef dpn2 As System.Int16, ByRef dprt As System.Single, ByRef pps As System.Single, ByRef mps As System.Single) As System.Int16
        '2つの子機間の平均ピッチと平均レートとミニマッププリント位置を返す
        '        nsGetTowDpInfo = ステータス(dpn1-2(ctz:0-15),dprt:DPレート,pps:ピッチ,mps:ミニマッププリント位置)
        Dim f1 As Single
        Dim f2 As Single
        Dim rst As Short

        ' Waits up to 10 s. Counts are characters 5 and 6, sums sit at 7 and 11, and the position
        ' at 15 is scaled down by 10. Unlike nsGetDpItems, the rate uses the first sum: counts 2
        ' and 3 with sums 300 and 500 give 300/3 = 100 and 500/5 = 100, so dprt = 50 and pps = 50.
        rst = nsGetRep(10000)
        If rst = 0 Then
            '10バイト
            nsGetTowDpInfo = Val(Mid(nsRcv, 4, 1))
            dpn1 = Val("&H" & Mid(nsRcv, 5, 1))
            dpn2 = Val("&H" & Mid(nsRcv, 6, 1))
            f1 = Val("&H" & Mid(nsRcv, 7, 4))
            f2 = Val("&H" & Mid(nsRcv, 11, 4))
            mps = Val("&H" & Mid(nsRcv, 15, 4)) / 10
            If dpn1 <= 1 Or dpn2 <= 1 Then
                dprt = 0
                pps = 0
                nsGetTowDpInfo = 8 '子機が１台、またはＣＴＺ搬送データなし
            Else
                f1 = f1 / (dpn1 + dpn2 - 2)
                f2 = f2 / (dpn1 + dpn2)
                dprt = (f1 / (f1 + f2)) * 100
                pps = 10000 / (f1 + f2)
            End If
        Else
            '10バイト
            nsGetTowDpInfo = 9
            ' On timeout dpn1 and dpn2 keep whatever the caller passed in.
            dprt = 0
            pps = 0
            mps = 0
        End If
    End Function

    Function nsSndGetRep(ByVal cm As String, ByVal tout As System.Int16) As System.Int16
        'コマンドを送って1.5秒間隔で2回リプライを取得する
        Dim s As String
        Dim rc As System.Int16
        Dim i0 As Short
        Dim t0 As Short

        ' A non-zero tout is sent as two hex digits after the command.
        If tout Then cm = cm & Right("0" & Hex(tout), 2)

        tout = tout * 10 + 1500  'max 150 sec (0.1s)
        i0 = 0
        Do
            nsRcv = ""
            rc = -1
            ' With the port closed it returns -1 at once and nsRcv stays empty.
            If Not frmNsMain.MSComm1.PortOpen Then nsSndGetRep = rc : Exit Function
            frmNsMain.MSComm1.InBufferCount = 0
            frmNsMain.MSComm1.Output = cm & Chr(&HD)
            t0 = 99 : Call TimZset(t0)
            Do
                s = frmNsMain.MSComm1.Input
                ' A CR ends the reply with success; other control characters, and an empty read,
                ' which compares below a space, are skipped.
                Select Case s
                    Case Chr(&HD) 'ＣＲ
                        rc = 0
                        Exit Do
                    Case Is < " "
                        'ＣｔｒＣ
                    Case Else
                        nsRcv = nsRcv & s
                End Select
                ' Each attempt waits at most 1.5 s, measured from timer slot 99.
                t0 = 99 : If (GetTim(t0) >= 1500) Then Exit Do
            Loop
            ' A reply whose first character differs from the command's is treated as out of step:
            ' the link is reset through nsMyConSciInit and the attempt fails even if a CR arrived.
            If Left(cm, 1) <> Left(nsRcv, 1) Then Call nsMyConSciInit() : rc = -1
            If rc = 0 Then Exit Do
            System.Windows.Forms.Application.DoEvents()
            ' At most two attempts are made before the last code is returned.
            i0 = i0 + 1
        Loop Until i0 >= 2
        nsSndGetRep = rc
    End Function
    Function nsGetRep(ByVal wt_tim As System.Int16) As System.Int16
        'コマンドの後のリプライを指定された時間まで取得する
        Dim s As String
        Dim rc As System.Int16
        Dim t0 As Short

        ' Messages are pumped first: an I/O poll that runs then uses nsRcv and timer slot 99 too.
        System.Windows.Forms.Application.DoEvents()
        nsRcv = ""
        rc = -1
        If Not frmNsMain.MSComm1.PortOpen Then nsGetRep = rc : Exit Function
        t0 = 99 : Call TimZset(t0)
        ' Unlike nsSndGetRep there is no retry or prefix check; the loop reads at least once and
        ' stops on CR or after wt_tim ms, which as Int16 caps at 32767.
        Do
            s = frmNsMain.MSComm1.Input
            Select Case s
                Case Chr(&HD) 'ＣＲ
                    rc = 0
                    Exit Do
                Case Is < " " 'ＣｔｒＣ
                Case Else
                    nsRcv = nsRcv & s
            End Select
            t0 = 99
        Loop Until (GetTim(t0) >= wt_tim)
        nsGetRep = rc
    End Function
    ''' <summary>
    ''' Sends "Z", busy-waits at least 100 ms by tick count, then discards whatever arrived, so the
    ''' next command starts with an empty input buffer.
    ''' </summary>
    Sub nsMyConSciInit()
        Dim i0 As Integer
        Call System.Windows.Forms.Application.DoEvents()
        With frmNsMain
            .MSComm1.Output = "Z" & Chr(&HD)
            i0 = GetTickCount()
            Do
            Loop Until (i0 + 100) <= GetTickCount()
            .MSComm1.InBufferCount = 0
        End With
    End Sub
End Module
