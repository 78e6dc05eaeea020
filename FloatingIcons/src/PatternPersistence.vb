' Loads and saves the program's data files under CommonUtil.o0App.qFolDatE. These are a key file
' tied to MainModule.ClipboardKey, numbered pattern files for the kinds aas, aar and aap, and a
' settings file that mirrors the shared o1Set record one value per line. TryLoad and TrySave
' choose a private worker by kind ("con", "kye", "set") and run it again while it fails and
' ErrorDialog.b_ErrRetry agrees. Key and pattern text passes through CommonUtil.q_PwdDec or
' q_PwdEnc and CommonUtil's file helpers, while settings are read and written directly as
' Shift_JIS text. Workers report failure by returning False, with an error number and text in
' their ByRef arguments.
Option Explicit On
Option Infer Off
Friend Module PatternPersistence
    ''' <summary>
    ''' Shared settings record: TryLoadSettings fills it from disk and TrySaveSettings writes it
    ''' out, so other code reads and changes it between those calls.
    ''' </summary>
    Public o1Set As SetStr

    ''' <summary>
    ''' What matters for the file is the line order in TryLoadSettings and TrySaveSettings, not the
    ''' field order here; both list these 30 values in the same sequence and must keep doing so.
    ''' </summary>
    Public Structure SetStr
        Public nCboOpaAax As Integer
        Public nCboOpaMfx As Integer
        Public nCboMfxBak As Integer
        Public nCboWaitClk As Integer
        Public nCboWaitNxt As Integer
        Public ClipPatternAas As String
        Public ClipPatternAar As String
        Public ClipPatternAap As String
        Public bRndAas As Boolean
        Public bRndAar As Boolean
        Public bRndAap As Boolean
        Public nRndLft As Integer
        Public nRndTop As Integer
        Public nRndRit As Integer
        Public nRndBtm As Integer
        Public MoveAas As Boolean
        Public MoveAar As Boolean
        Public MoveAap As Boolean
        Public nCboMveAdjTme As Integer
        Public nCboMveCurveX As Integer
        Public nCboMveCurveY As Integer
        Public PatternAas As Integer
        Public PatternAar As Integer
        Public PatternAap As Integer
        Public nAasLft As Integer
        Public nAasTop As Integer
        Public nAarLft As Integer
        Public nAarTop As Integer
        Public nAapLft As Integer
        Public nAapTop As Integer
    End Structure

    ''' <summary>
    ''' ■ ファイル読込み
    ''' </summary>
    Public Function TryLoad(qKnd As String, qKndPtn As String, nPtn As Integer, ByRef qRetClp As String) As Boolean
        Dim nRetErr As Integer
        Dim qRetErr As String
        ' Each pass reruns the chosen worker. The loop ends on success, or when b_ErrRetry, given
        ' the worker's error number and text, does not return True. A kind matching no case leaves
        ' the result False, so b_ErrRetry is still consulted.
        Do
            Select Case qKnd
                Case "con"
                    TryLoad = TryLoadPattern(qKndPtn, nPtn, qRetClp, nRetErr, qRetErr)
                Case "kye"
                    TryLoad = TryLoadKey(nRetErr, qRetErr)
                Case "set"
                    TryLoad = TryLoadSettings(nRetErr, qRetErr)
            End Select
        Loop While Not TryLoad AndAlso ErrorDialog.b_ErrRetry(nRetErr, "ファイルエラー", qRetErr)
    End Function
    ''' <summary>
    ''' ■ ファイル書込み
    ''' </summary>
    Public Function TrySave(qKnd As String, qKndPtn As String, nPtn As Integer, qClp As String) As Boolean
        Dim nRetErr As Integer
        Dim qRetErr As String
        ' Same retry loop as TryLoad, driven by the save workers.
        Do
            Select Case qKnd
                Case "con"
                    TrySave = TrySavePattern(qKndPtn, nPtn, qClp, nRetErr, qRetErr)
                Case "kye"
                    TrySave = TrySaveKey(nRetErr, qRetErr)
                Case "set"
                    TrySave = TrySaveSettings(nRetErr, qRetErr)
            End Select
        Loop While Not TrySave AndAlso ErrorDialog.b_ErrRetry(nRetErr, "ファイルエラー", qRetErr)
    End Function
    ''' <summary>
    ''' ■ ファイル読込み（キー）
    ''' </summary>
    Private Function TryLoadKey(Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        Dim b1chk As Boolean
        Dim b2ex As Boolean
        Dim q1Fil As String
        Dim q1Dat As String
        q1Fil = CommonUtil.o0App.qFolDatE & KeyFile
        ' b_Dir1 reports through b2ex whether the file exists. A False return means the check
        ' itself failed, and its error details pass straight back up.
        If CommonUtil.b_Dir1(q1Fil, b2ex, nRetErr, qRetErr) = False Then
            Exit Function
        End If
        ' If no key file exists yet, the function returns True and MainModule.ClipboardKey keeps
        ' its value.
        If b2ex Then
            If CommonUtil.b_FilDioI(q1Fil, q1Dat, nRetErr, qRetErr) = False Then
                Exit Function
            End If
            q1Dat = CommonUtil.q_PwdDec(2, q1Dat, b1chk)
            ' b1chk set by q_PwdDec marks a failed result. It becomes error -1, so TryLoad shows
            ' its retry prompt and the key is left unchanged.
            If b1chk Then
                nRetErr = -1
                qRetErr = "ファイルエラー"
                Exit Function
            End If
            MainModule.ClipboardKey = q1Dat
        End If
        Return True
    End Function
    ''' <summary>
    ''' ■ ファイル読込み（貼付パターン更新）
    ''' </summary>
    Private Function TryLoadPattern(qKndPtn As String, nPtn As Integer, ByRef qRetClp As String, Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        Dim b1chk As Boolean
        Dim b2ex As Boolean
        Dim q1Fil As String
        Dim q1Dat As String
        Dim q2Ptn As String
        ' Builds the number suffix of the file name: for pattern 5, nPtn + 100 gives "105", which
        ' is passed to CommonUtil.q_StrRit with 2 and 0.
        q2Ptn = CommonUtil.q_StrRit((nPtn + 100).ToString, 2, 0)
        Select Case qKndPtn
            Case "aas"
                q1Fil = CommonUtil.o0App.qFolDatE & AasFile & q2Ptn & LocalFileExtension
            Case "aar"
                q1Fil = CommonUtil.o0App.qFolDatE & AarFile & q2Ptn & LocalFileExtension
            Case "aap"
                q1Fil = CommonUtil.o0App.qFolDatE & AapFile & q2Ptn & LocalFileExtension
            ' Any other kind returns False without touching nRetErr or qRetErr.
            Case Else
                Exit Function
        End Select
        If CommonUtil.b_Dir1(q1Fil, b2ex, nRetErr, qRetErr) = False Then
            Exit Function
        End If
        ' If the pattern file does not exist, the function returns True and leaves qRetClp exactly
        ' as the caller passed it.
        If b2ex Then
            If CommonUtil.b_FilDioI(q1Fil, q1Dat, nRetErr, qRetErr) = False Then
                Exit Function
            End If
            q1Dat = CommonUtil.q_PwdDec(2, q1Dat, b1chk)
            If b1chk Then
                nRetErr = -1
                qRetErr = "ファイルエラー"
                Exit Function
            End If
            qRetClp = q1Dat
        End If
        Return True
    End Function
    ''' <summary>
    ''' ■ ファイル読込み（設定）
    ''' </summary>
    Private Function TryLoadSettings(Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        Dim b2ex As Boolean
        Dim q1Fil As String
        q1Fil = CommonUtil.o0App.qFolDatE & z1FilSet
        If CommonUtil.b_Dir1(q1Fil, b2ex, nRetErr, qRetErr) = False Then
            Exit Function
        End If
        ' With no settings file yet, o1Set keeps its current values, which start as aZza_Ini1's
        ' defaults.
        If b2ex = False Then
            Return True
        End If
        ' oSR starts as Nothing so the Catch can tell whether the file was ever opened.
        Dim oSR As IO.StreamReader = Nothing
        Try
            oSR = New IO.StreamReader(q1Fil, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Values are read in exactly the order TrySaveSettings writes them. Each assignment
            ' lands in o1Set at once, so a failure partway leaves earlier fields updated and later
            ' ones as they were.
            o1Set.nCboOpaAax = CInt(oSR.ReadLine())
            o1Set.nCboOpaMfx = CInt(oSR.ReadLine())
            o1Set.nCboMfxBak = CInt(oSR.ReadLine())
            o1Set.nCboWaitClk = CInt(oSR.ReadLine())
            o1Set.nCboWaitNxt = CInt(oSR.ReadLine())
            o1Set.ClipPatternAas = oSR.ReadLine()
            o1Set.ClipPatternAar = oSR.ReadLine()
            o1Set.ClipPatternAap = oSR.ReadLine()
            o1Set.bRndAas = CBool(oSR.ReadLine())
            o1Set.bRndAar = CBool(oSR.ReadLine())
            o1Set.bRndAap = CBool(oSR.ReadLine())
            o1Set.nRndLft = CInt(oSR.ReadLine())
            o1Set.nRndTop = CInt(oSR.ReadLine())
            o1Set.nRndRit = CInt(oSR.ReadLine())
            o1Set.nRndBtm = CInt(oSR.ReadLine())
            o1Set.MoveAas = CBool(oSR.ReadLine())
            o1Set.MoveAar = CBool(oSR.ReadLine())
            o1Set.MoveAap = CBool(oSR.ReadLine())
            o1Set.nCboMveAdjTme = CInt(oSR.ReadLine())
            o1Set.nCboMveCurveX = CInt(oSR.ReadLine())
            o1Set.nCboMveCurveY = CInt(oSR.ReadLine())
            o1Set.PatternAas = CInt(oSR.ReadLine())
            o1Set.PatternAar = CInt(oSR.ReadLine())
            o1Set.PatternAap = CInt(oSR.ReadLine())
            o1Set.nAasLft = CInt(oSR.ReadLine())
            o1Set.nAasTop = CInt(oSR.ReadLine())
            o1Set.nAarLft = CInt(oSR.ReadLine())
            o1Set.nAarTop = CInt(oSR.ReadLine())
            o1Set.nAapLft = CInt(oSR.ReadLine())
            o1Set.nAapTop = CInt(oSR.ReadLine())
            oSR.Close()
            oSR.Dispose()
            oSR = Nothing
        Catch ex As Exception
            ' A read that stops early still lets go of the file, so the next save can write it.
            If oSR IsNot Nothing Then oSR.Close()
            ' Error 13 is Visual Basic's type-mismatch code, raised when a line does not convert,
            ' such as non-numeric text. This case counts as success, with o1Set partly updated as
            ' described above.
            If Err.Number = 13 Then
                Return True
            End If
            CommonUtil.q0Msg = "ご使用PCで、軽微なファイルエラーがありました。" & vbCrLf & vbCrLf &
                          "そのまま無視して続行しても、あまり問題ありません。" & vbCrLf & vbCrLf &
                          "無視して、続行しますか？" & vbCrLf &
                          "（無視しない場合、エラー内容の確認と再試行を選べます）"
            CommonUtil.q0Ttl = "■ ファイルエラー ■"
            ' Any other failure asks the user. Answer 2 hands the error number and text back so
            ' TryLoad can offer a retry; any other answer falls through to success.
            If ErrorDialog.n_MsgBox(2, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True) = 2 Then
                With Err()
                    nRetErr = .Number
                    qRetErr = .Description
                End With
                Exit Function
            End If
        End Try
        Return True
    End Function
    ''' <summary>
    ''' ■ ファイル書込み（キー）
    ''' </summary>
    Private Function TrySaveKey(Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        Dim b1chk As Boolean
        Dim q1Fil As String
        Dim q1Dat As String
        q1Fil = CommonUtil.o0App.qFolDatE & KeyFile
        ' The key is encoded before writing. If q_PwdEnc sets b1chk, the result becomes error -1
        ' and the file is not written.
        q1Dat = CommonUtil.q_PwdEnc(2, MainModule.ClipboardKey, b1chk)
        If b1chk Then
            nRetErr = -1
            qRetErr = "ファイルエラー"
            Exit Function
        End If
        ' b_FilDioO writes the encoded text; on failure its error number and text go back to
        ' TrySave.
        If CommonUtil.b_FilDioO(q1Fil, q1Dat, nRetErr, qRetErr) = False Then
            Exit Function
        End If
        Return True
    End Function
    ''' <summary>
    ''' ■ ファイル書込み（貼付パターン更新）
    ''' </summary>
    Private Function TrySavePattern(qKndPtn As String, nPtn As Integer, qClp As String, Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        Dim b1chk As Boolean
        Dim q1Fil As String
        Dim q2Ptn As String
        ' Uses the same naming scheme as TryLoadPattern, so a load with the same kind and number
        ' finds what was saved here.
        q2Ptn = CommonUtil.q_StrRit((nPtn + 100).ToString, 2, 0)
        Select Case qKndPtn
            Case "aas"
                q1Fil = CommonUtil.o0App.qFolDatE & AasFile & q2Ptn & LocalFileExtension
            Case "aar"
                q1Fil = CommonUtil.o0App.qFolDatE & AarFile & q2Ptn & LocalFileExtension
            Case "aap"
                q1Fil = CommonUtil.o0App.qFolDatE & AapFile & q2Ptn & LocalFileExtension
            Case Else
                Exit Function
        End Select
        ' qClp is ByVal, so replacing it with the encoded text leaves the caller's string
        ' unchanged.
        qClp = CommonUtil.q_PwdEnc(2, qClp, b1chk)
        If b1chk Then
            nRetErr = -1
            qRetErr = "ファイルエラー"
            Exit Function
        End If
        If CommonUtil.b_FilDioO(q1Fil, qClp, nRetErr, qRetErr) = False Then
            Exit Function
        End If
        Return True
    End Function
    ''' <summary>
    ''' ■ ファイル書込み（設定）
    ''' </summary>
    Private Function TrySaveSettings(Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        Dim q1Fil As String
        q1Fil = CommonUtil.o0App.qFolDatE & z1FilSet
        Try
            ' False opens the file for overwrite, so each save replaces the whole file. Shift_JIS
            ' matches the encoding the reader uses.
            Dim oSW As New IO.StreamWriter(q1Fil, False, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Booleans are written in their text form, which CBool reads back. Keep this sequence
            ' identical to the reads in TryLoadSettings, or values shift into the wrong fields.
            oSW.WriteLine(o1Set.nCboOpaAax)
            oSW.WriteLine(o1Set.nCboOpaMfx)
            oSW.WriteLine(o1Set.nCboMfxBak)
            oSW.WriteLine(o1Set.nCboWaitClk)
            oSW.WriteLine(o1Set.nCboWaitNxt)
            oSW.WriteLine(o1Set.ClipPatternAas)
            oSW.WriteLine(o1Set.ClipPatternAar)
            oSW.WriteLine(o1Set.ClipPatternAap)
            oSW.WriteLine(o1Set.bRndAas)
            oSW.WriteLine(o1Set.bRndAar)
            oSW.WriteLine(o1Set.bRndAap)
            oSW.WriteLine(o1Set.nRndLft)
            oSW.WriteLine(o1Set.nRndTop)
            oSW.WriteLine(o1Set.nRndRit)
            oSW.WriteLine(o1Set.nRndBtm)
            oSW.WriteLine(o1Set.MoveAas)
            oSW.WriteLine(o1Set.MoveAar)
            oSW.WriteLine(o1Set.MoveAap)
            oSW.WriteLine(o1Set.nCboMveAdjTme)
            oSW.WriteLine(o1Set.nCboMveCurveX)
            oSW.WriteLine(o1Set.nCboMveCurveY)
            oSW.WriteLine(o1Set.PatternAas)
            oSW.WriteLine(o1Set.PatternAar)
            oSW.WriteLine(o1Set.PatternAap)
            oSW.WriteLine(o1Set.nAasLft)
            oSW.WriteLine(o1Set.nAasTop)
            oSW.WriteLine(o1Set.nAarLft)
            oSW.WriteLine(o1Set.nAarTop)
            oSW.WriteLine(o1Set.nAapLft)
            oSW.WriteLine(o1Set.nAapTop)
            oSW.Close()
            oSW.Dispose()
        Catch ex As Exception
            ' Inside this Catch, Err() carries the exception's number and description, which go
            ' back to TrySave's retry prompt.
            With Err()
                nRetErr = .Number
                qRetErr = .Description
            End With
            Exit Function
        End Try
        Return True
    End Function
End Module
