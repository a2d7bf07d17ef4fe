''' <summary>
''' Drives an external I/O controller through the MSComm serial control on frmNsMain by sending
''' short ASCII commands that end in a carriage return: digital port writes and reads, bit set and
''' clear, GPIB, SCI channel 1, DTMF settings and dial-pulse measurements. Output routines keep a
''' shadow copy of the written port values in nsOutTbl. Routines that need an answer go through
''' nsSndGetRep or nsGetRep, which gather one reply line into the shared nsRcv using timer slot 99
''' of nsAdjMain. Callers then parse fixed character positions out of nsRcv, so they must read it
''' before the next exchange clears it. When a reply's first character differs from the command's,
''' nsSndGetRep resets the link with nsMyConSciInit and tries once more.
''' </summary>
Module nsDecIomRsc

#Region " Variable & Constant Define "
    ''' <summary>
    ''' Printable characters of the last reply line, without the carriage return; each exchange
    ''' clears it first, so an empty value means no reply arrived.
    ''' </summary>
    Public nsRcv As String
    '=============================================================
    '         Ａ／Ｄ変換標準値テーブル用定数
    '=============================================================
    Public Ztim(100) As Int32   '...wait time
    '=============================================================
    '          サウンドファンクション関連定数
    '=============================================================
    Public Const OKsound As Short = 0   '...ＯＫサウンド
    Public Const NGsound As Short = 1   '...ＮＧサウンド
    Public Const ATNsound As Short = 2  '...注意サウンド
    Public Const ATNsound2 As Short = 3  '...注意サウンド2
    Public Const BeepSnd As Short = 4   '...Beep音
    '...クリックテストサウンド用（ボリュームⅠ）
    Public Const ClickSnd As Short = 5
    '...クリックテストサウンド用（ボリュームⅡ）
    Public Const ClickSnd2 As Short = 6
    '=============================================================
    '           Dipsw data record
    '=============================================================
    Public DirData As String ' ...current dir 
    Public ComNum, ComMod As Short
    Public IoFrmTop, IoFrmLeft As Int32 ' Meter Panel position
    ''' <summary>
    ''' Return code of the last nsSndGetRep call made by the GPIB, SCI and DTMF wrappers: 0 when a
    ''' matching reply line arrived, -1 otherwise.
    ''' </summary>
    Public flg As Short
#End Region

    Declare Function GetTickCount Lib "kernel32" () As Int32
    Declare Function sndPlaySound Lib "winmm.dll" Alias _
          "sndPlaySoundA" ( _
          ByVal lpszSoundName As String, _
          ByVal uFlags As Int32 _
          ) As Int32

#Region " Declare kbd."

    Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Int32) As Short

    Declare Function GetKeyboardType Lib "user32" ( _
      ByVal nTypeFlag As Int32 _
    ) As Int32

    Declare Function ExitWindowsEx Lib "user32" ( _
      ByVal uFlags As Int32, _
      ByVal dwReserved As Int32 _
    ) As Int32

#End Region

    ''' <summary>
    ''' Shadow of the values sent to output ports, indexed through nsGetOutTblNo; output commands
    ''' wait for no reply, so entries record what was sent rather than what the controller
    ''' confirmed.
    ''' </summary>
    Public nsOutTbl(255) As Short
    ' ---- out function
    Public Sub nsPortOut(ByRef PT As Short, ByRef DT As Short)
        ' The port goes out as at least three hex digits and the data as two, e.g. PT=&H12, DT=5
        ' sends "EO01205".
        frmNsMain.MSComm1.Output = "EO" & Right("00" & Hex$(PT), 3) & Right("0" & Hex$(DT), 2) & Chr(13)
        nsOutTbl(nsGetOutTblNo(PT)) = DT
    End Sub

    Public Sub nsBitOn(ByRef PT As Short, ByRef BT As Short)
        ' The bit goes out as one hex digit, so bits 0 to 15 are expressible; e.g. PT=&H12, BT=3
        ' sends "EN0123".
        frmNsMain.MSComm1.Output = "EN" & Right("00" & Hex$(PT), 3) & Right(Hex$(BT), 1) & Chr(13)
        Dim tblNo As Short
        tblNo = nsGetOutTblNo(PT)
        ' 2 ^ BT gives the bit mask, e.g. BT=3 ORs in 8.
        nsOutTbl(tblNo) = nsOutTbl(tblNo) Or 2 ^ BT
    End Sub

    Public Sub nsBitOff(ByRef PT As Short, ByRef BT As Short)
        frmNsMain.MSComm1.Output = "EF" & Right("00" & Hex$(PT), 3) & Right(Hex$(BT), 1) & Chr(13)
        Dim tblNo As Short
        tblNo = nsGetOutTblNo(PT)
        ' Clears only bit BT in the shadow entry, e.g. BT=2 turns &HFF into &HFB.
        nsOutTbl(tblNo) = nsOutTbl(tblNo) And Not (2 ^ (BT))
    End Sub
    '------------------------------------------------------ in function
    Public Function nsPortQinp(ByRef PT As Short) As Short
        Dim rc As Short
        ' The return code is ignored; after a failed exchange nsRcv is empty and Val("&H") yields
        ' 0.
        rc = nsSndGetRep("EO" & Right("00" & Hex$(PT), 3), 0)
        ' Reply characters 4 and 5 hold the port value as two hex digits.
        nsPortQinp = Val("&H" & Mid$(nsRcv, 4, 2))
    End Function

    Public Function nsPortIinp(ByRef PT As Short) As Short
        Dim rc As Short
        rc = nsSndGetRep("EI" & Right("00" & Hex$(PT), 3), 0)
        nsPortIinp = Val("&H" & Mid$(nsRcv, 4, 2))
    End Function

    Public Sub nsPortInit(ByRef Dmy As Short)
        Dim itm As Short
        ' Tells the controller to initialise; the shadow table is zeroed so that it matches.
        frmNsMain.MSComm1.Output = "ET" & Chr(13)
        '...すべての出力テーブルクリア
        For itm = 0 To 255
            nsOutTbl(itm) = 0
        Next itm
    End Sub

    Public Sub nsAllOutClear()
        Dim itm As Short
        ' Tells the controller to clear all outputs, and the shadow table is zeroed to match.
        frmNsMain.MSComm1.Output = "EC" & Chr(13)
        '...すべての出力テーブルクリア
        For itm = 0 To 255
            nsOutTbl(itm) = 0
        Next itm
    End Sub

    Public Sub nsBitOnOff(ByRef p As Short, ByRef adr As Short, ByRef bit As Short, ByRef tm As Int32)
        Dim sndbuf As String
        ' Only adr and tm are padded, e.g. p=1, adr=&H20, bit=3, tm=100 gives "KW1020300064".
        sndbuf = "KW" & Hex$(p) & _
                    Right("00" & Hex$(adr), 3) & _
                    Hex$(bit) & _
                    Right("0000" & Hex(tm), 5)
        frmNsMain.MSComm1.Output = sndbuf & Chr(13)
    End Sub

    Public nsBlkInTbl(8) As Short
    Public Sub nsGetIOblockData(ByRef bdn As Short, ByRef dary() As Short)
        Dim b, c, d As Short
        ' Keeps bits 4 to 8 so the request starts on a 16-port boundary, e.g. &H123 becomes &H120;
        ' since bdn is ByRef, the caller's variable changes too.
        bdn = bdn And &H1F0
        '...ブロックフラグクリア
        b = nsSndGetRep("EB" & Right("00" & Hex$(bdn), 3), 0)
        c = Val("&H" & Mid$(nsRcv, 3, 2))
        d = 0
        ' b is reused as the loop counter after holding the return code. The reply is decoded as
        ' 16 two-digit hex bytes starting at character 7, so dary needs indexes 0 to 15.
        For b = 0 To 15
            '...ブロックフラグセット
            dary(b) = Val("&H" & Mid$(nsRcv, 7 + d, 2))
            d = d + 2
        Next b
    End Sub

    Public Function nsGetOutTblNo(ByRef PT As Short) As Short
        nsGetOutTblNo = 0
        ' A port's high part (PT \ 16) picks a group of eight slots and its low nibble 0 to 7
        ' picks the slot, e.g. &H123 maps to 18*8+3 = 147 and &H1F7 to 255. Low nibbles 8 to F, or
        ' ports from &H1F8 up, map to 0.
        If (PT And &HF) < 8 Then
            If PT < &H1F8 Then
                nsGetOutTblNo = (PT \ 16) * 8 + (PT And &HF)
            End If
        End If
    End Function

    Public Sub nsInitGpib()
        flg = nsSndGetRep("GI", 0)   '...ＧＰＩＢアドレスの初期化
    End Sub

    '   Send、読み込み、値の読み込み
    Public Sub nsSendGpib(ByRef adr As Short, ByRef snd As String)
        ' The address is sent as two hex digits, and snd follows it unchanged.
        flg = nsSndGetRep("GS" & Right("0" & Hex$(adr), 2) & snd, 0)   '...aa:GPIB address 
    End Sub

    Public Function nsGetGpib(ByRef adr As Short) As String
        flg = nsSndGetRep("GR" & Right("0" & Hex$(adr), 2), 0)
        ' Returns the whole reply line, including any leading command echo.
        nsGetGpib = nsRcv
    End Function

    Public Function nsGetValGpib(ByRef adr As Short) As Double
        Dim tmp As String
        Dim tmpLen, chk As Short
        Dim value As Double
        Dim c1 As Boolean
        ' Makes at most two attempts, each sending "GR" plus the address and allowing 1500 ms for
        ' the reply line.
        Do
            frmNsMain.MSComm1.InBufferCount = 0
            frmNsMain.MSComm1.Output = "GR" & Right("0" & Hex$(adr), 2) & Chr(13)
            c1 = nsGetRep(1500) <> 0            '冗長部を追加する

            ' When the reply contains "GR:", its first three characters are dropped before
            ' parsing.
            If InStr(nsRcv, "GR:") <> 0 Then
                tmp = Mid$(nsRcv, 4)
            Else
                tmp = nsRcv
            End If
            tmpLen = Len(tmp)
            ' Only replies longer than four characters are accepted; a doubled leading sign such
            ' as "--1.5E-3" is cut to "-1.5E-3" so Val reads the sign.
            If (tmpLen > 4) Then
                If (Left$(tmp, 2) = "++") Or (Left$(tmp, 2) = "--") Then
                    tmp = Mid$(tmp, 2)
                End If
                value = Val(tmp)
                c1 = True
                Exit Do
            Else
                c1 = False
            End If
            System.Windows.Forms.Application.DoEvents()
            If c1 Then
                Exit Do
            End If
            chk = chk + 1
        Loop While chk < 2
        ' After two short or empty replies, -9.999E-99 is returned as a no-reading marker.
        If Not c1 Then
            '...フラグのチェック
            value = -9.999E-99
        End If
        nsGetValGpib = value

    End Function

    '   SCI IO関数
    Public Sub nsOpenSCI(ByRef md As String)
        ' Opens SCI channel 1, with md appended after the colon.
        flg = nsSndGetRep("CO1:" & md, 0)   '...ポートオープン
    End Sub

    Public Sub nsCloseSCI()
        flg = nsSndGetRep("CC1", 0)         '...ポートクローズ
    End Sub

    Public Sub nsSendSCI(ByRef snd As String)
        flg = nsSndGetRep("CS1:" & snd, 0)   '...データ送信
    End Sub

    Public Function nsGetSCI() As String
        flg = nsSndGetRep("CR1", 0)         '...データ受信
        nsGetSCI = nsRcv
    End Function

    '----- IOM function
    Public Function nsGetSCInum() As Short
        flg = nsSndGetRep("CN1", 0)
        ' The count is read as a decimal number from character 4 onward.
        nsGetSCInum = Val(Mid$(nsRcv, 4))
    End Function

    '   DTMFデーターセット関数
    Public Sub nsSetDTMF(ByRef cod As Short)
        flg = nsSndGetRep("KD" & Right("0" & Hex$(cod), 2), 0)
    End Sub

    '   DTMF周波数セット関数
    Public Sub nsSetFreq(ByRef frq As Int32)
        ' The frequency is sent as four hex digits, e.g. 1000 sends "KF03E8".
        flg = nsSndGetRep("KF" & Right("000" & Hex$(frq), 4), 0)
    End Sub

    '   DTMF出力レベル関数
    Public Sub nsSetLevel(ByRef lv0 As Short, ByRef lv1 As Short)
        Dim snd As String
        Dim lv(2) As Short
        lv(0) = lv0
        lv(1) = lv1
        Dim itmr As Short
        ' Positive levels become 0, then each is made positive and capped, 63 staying 63 and
        ' anything above becoming 64; e.g. (-10, -70) sends "KL0A40".
        For itmr = 0 To 1
            If lv(itmr) > 0 Then
                lv(itmr) = 0
            End If
            lv(itmr) = Math.Abs(lv(itmr))
            If lv(itmr) > 63 Then
                lv(itmr) = 64
            End If
        Next itmr
        snd = "KL" & Right("0" & Hex$(lv(0)), 2) & Right("0" & Hex$(lv(1)), 2)
        flg = nsSndGetRep(snd, 0)
    End Sub

    Public Sub nsSndCommand(ByVal cm As String)
        ' If the port is closed the command is silently dropped. Otherwise the input buffer is
        ' cleared first so a later nsGetRep reads only this command's reply.
        If Not frmNsMain.MSComm1.PortOpen Then
            Exit Sub
        End If
        frmNsMain.MSComm1.InBufferCount = 0
        frmNsMain.MSComm1.Output = cm & Chr(13)
    End Sub

    ''' <summary>
    ''' Reads a reply without sending anything, so the request must already be out, e.g. via
    ''' nsSndCommand. Returns the status digit at character 4, or 9 when nothing arrives within 5000
    ''' ms.
    ''' </summary>
    Function nsGetDpItems(ByRef dpnum As Short, ByRef dprt As Single, ByRef pps As Single) As Short
        Dim i1 As Short
        Dim disccnt As Single
        Dim totalc As Single

        i1 = nsGetRep(5000)
        If i1 = 0 Then
            nsGetDpItems = Val(Mid$(nsRcv, 4, 1))
            dpnum = Val("&H" & Mid$(nsRcv, 5, 1))
            disccnt = Val("&H" & Mid$(nsRcv, 6, 4))
            totalc = Val("&H" & Mid$(nsRcv, 10, 4))
            If dpnum = 1 Or dpnum = 0 Then
                dprt = 0
                pps = 0
            Else
                ' The first total is spread over dpnum-1 gaps and the second over dpnum pulses;
                ' e.g. dpnum=3, 120 and 180 give 60 and 60, so dprt = 50 and pps = 10000/120 ≈
                ' 83.3.
                disccnt = disccnt / (dpnum - 1)
                totalc = totalc / dpnum
                dprt = totalc / (disccnt + totalc) * 100
                pps = 10000 / (disccnt + totalc)
            End If
        Else
            nsGetDpItems = 9
            dprt = 0
            pps = 0
        End If

    End Function
    ''' <summary>
    ''' Reads two pulse counts in one reply, allowing up to 10000 ms; returns 9 on timeout and 8
    ''' when either count is 1 or less.
    ''' </summary>
    Public Function nsGetTowDpInfo(ByRef dpn1 As Short, ByRef dpn2 As Short, ByRef dprt As Single, ByRef pps As Single, ByRef mps As Single) As Short
        Dim i1 As Short
        Dim disccnt As Single
        Dim totalc As Single

        i1 = nsGetRep(10000)
        If i1 = 0 Then
            nsGetTowDpInfo = Val(Mid$(nsRcv, 4, 1))
            dpn1 = Val("&H" & Mid$(nsRcv, 5, 1))
            dpn2 = Val("&H" & Mid$(nsRcv, 6, 1))
            disccnt = Val("&H" & Mid$(nsRcv, 7, 4))
            totalc = Val("&H" & Mid$(nsRcv, 11, 4))
            ' The hex field at characters 15 to 18 is divided by 10.
            mps = Val("&H" & Mid$(nsRcv, 15, 4)) / 10
            If dpn1 <= 1 Or dpn2 <= 1 Then
                dprt = 0
                pps = 0
                nsGetTowDpInfo = 8
            Else
                ' Gaps number dpn1+dpn2-2 and pulses dpn1+dpn2, and here the gap share is the
                ' numerator; e.g. counts 3 and 2 with 300 and 250 give 100 and 50, so dprt ≈ 66.7
                ' and pps ≈ 66.7.
                disccnt = disccnt / (dpn1 + dpn2 - 2)
                totalc = totalc / (dpn1 + dpn2)
                dprt = disccnt / (disccnt + totalc) * 100
                pps = 10000 / (disccnt + totalc)
            End If
        Else
            nsGetTowDpInfo = 9
            dprt = 0
            pps = 0
            mps = 0
        End If

    End Function

    ''' <summary>
    ''' Reads one reply, allowing up to 60000 ms, and returns &amp;H63 on timeout. rsv selects the
    ''' layout: 0 gives a full digit breakdown, while 1 and 15 return only a two- or three-digit hex
    ''' count in dpn.
    ''' </summary>
    Function nsGetReDpInfo(ByVal rsv As Short, ByRef keta As Short, ByRef dpn As Short, ByRef alldp As String, ByRef dprt As Single, ByRef pps As Single) As Short
        Dim i1 As Short
        Dim i2 As Short
        Dim disccnt, totalc, mps As Single
        i1 = nsGetRep(60000)
        If i1 = 0 Then
            nsGetReDpInfo = Val(Mid$(nsRcv, 4, 1))
            If rsv = 0 Then
                ' keta is the number of digit characters that follow, and dpn becomes their sum,
                ' e.g. "32" gives dpn=5. The three five-digit hex fields come after those digits,
                ' so their offsets shift by keta.
                keta = Val("&H" & Mid$(nsRcv, 5, 1))
                alldp = Mid$(nsRcv, 6, keta)
                dpn = 0
                For i2 = 1 To keta
                    dpn = dpn + Val("&H" & Mid$(nsRcv, 5 + i2, 1))
                Next i2
                disccnt = Val("&H" & Mid$(nsRcv, 6 + keta, 5) & "&")
                totalc = Val("&H" & Mid$(nsRcv, 11 + keta, 5) & "&")
                mps = Val("&H" & Mid$(nsRcv, 16 + keta, 5) & "&")
                ' dpn equal to keta means every digit is 1, which leaves no gaps to divide by, so
                ' both results are 0.
                If dpn = keta Then
                    dprt = 0
                    pps = 0
                Else
                    If dpn <> 0 Then
                        disccnt = disccnt / (dpn - keta)
                        totalc = totalc / dpn
                        dprt = totalc / (disccnt + totalc) * 100
                        pps = 10000 / (disccnt + totalc)
                    Else
                        dprt = 0
                        pps = 0
                    End If
                End If
            ElseIf rsv = 1 Then
                dpn = Val("&H" & Mid$(nsRcv, 5, 2))
            ElseIf rsv = 15 Then
                dpn = Val("&H" & Mid$(nsRcv, 5, 3))
            End If
        Else
            nsGetReDpInfo = &H63
            dprt = 0
            pps = 0
            mps = 0
        End If

    End Function

    ''' <summary>
    ''' A nonzero tout is appended to the command as two hex digits. Returns 0 when a reply line
    ''' starting with the command's first letter arrives, e.g. "GI" needs a reply starting with "G";
    ''' otherwise the link is reset and the exchange is tried once more before -1 is returned.
    ''' </summary>
    Public Function nsSndGetRep(ByVal cm As String, ByVal tout As Short) As Short
        Dim buf As String
        Dim ret, wc As Short
        '...2秒間待っても応答がなかったら-1を返す
        If tout Then cm = cm & Right("0" & Hex$(tout), 2)
        tout = tout * 10 + 1500
        '................Esend 改良
        For wc = 0 To 1
            '...グローバルバッファクリア   
            nsRcv = ""
            ret = -1
            If Not frmNsMain.MSComm1.PortOpen Then
                Return ret
            End If
            frmNsMain.MSComm1.InBufferCount = 0
            frmNsMain.MSComm1.Output = cm & Chr(13)
            ' Each attempt allows 1500 ms, measured on timer slot 99.
            nsAdjMain.TimZset(99)
            Do
                buf = frmNsMain.MSComm1.Input
                ' Each Input read is compared whole against the carriage return, so the line end
                ' is seen only when it arrives as its own read. Empty reads and control characters
                ' sort below a space and are skipped.
                Select Case buf
                    Case Chr(13)
                        ret = 0
                        Exit Do
                        '.........null data の時 追加
                    Case Is < " "
                    Case Else
                        nsRcv = nsRcv & buf
                End Select
            Loop Until nsAdjMain.GetTim(99) >= 1500
            If Left$(cm, 1) <> Left$(nsRcv, 1) Then
                nsMyConSciInit()
                ret = -1
            End If
            If ret = 0 Then Exit For
            '1桁目が違っていた場合の処理追加
            System.Windows.Forms.Application.DoEvents()
        Next wc
        Return ret

    End Function

    ''' <summary>
    ''' Sends nothing and only collects the next reply line, waiting up to wt_tim ms. It returns -1
    ''' on timeout even when nsRcv holds part of a line.
    ''' </summary>
    Public Function nsGetRep(ByVal wt_tim As Int32) As Short
        Dim buf As String
        Dim ret As Short
        '...2秒間待っても応答がなかったら-1を返す
        ret = -1
        ' Messages are pumped first: an I/O poll that runs then uses nsRcv and timer slot 99 too.
        System.Windows.Forms.Application.DoEvents()
        '...グローバルバッファクリア
        nsRcv = ""
        '........ ポートオープンの有無を調べる
        If Not frmNsMain.MSComm1.PortOpen Then
            Return ret
        Else
            nsAdjMain.TimZset(99)
            Do
                buf = frmNsMain.MSComm1.Input
                Select Case buf
                    Case Chr(13)
                        ret = 0
                        Exit Do

                    Case Is < " "
                    Case Else
                        nsRcv = nsRcv & buf
                End Select
            Loop Until nsAdjMain.GetTim(99) >= wt_tim
            Return ret
        End If

    End Function

    Public Sub nsMyConSciInit()
        Dim tm As Int32
        System.Windows.Forms.Application.DoEvents()
        ' Sends "Z", busy-waits about 100 ms on GetTickCount, then discards whatever arrived so
        ' that this reply cannot mix into the next exchange.
        frmNsMain.MSComm1.Output = "Z" & Chr(13)
        tm = GetTickCount
        Do While tm + 100 > GetTickCount 'do nothing
        Loop
        frmNsMain.MSComm1.InBufferCount = 0

    End Sub

End Module
