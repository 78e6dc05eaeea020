''' <summary>
''' Collects the shared helpers that forms call directly: registry reads and writes under the
''' current user's key, a reversible XOR-and-checksum encoding for stored strings, lenient number
''' parsing and formatting, folder and file operations, file dialogs, form placement, a
''' single-instance lock, startup-location checks, a file download and a daily use counter. Most
''' operations catch every exception and report it through a Boolean result plus ByRef nErr and qErr
''' instead of throwing. State shared across calls lives in module fields: o0App for application
''' settings, MessageBoxResult for the last dialog answer and o2Lck for the instance lock. a_UseDte
''' chains b_Reg with q_PwdDec and q_PwdEnc, so its stored values can only be read back with the
''' same encoding mode. Callers pair a_FrmHid in Load with a_FrmCtr in Shown, and b_AppOne "stt"
''' with a later "end".
''' </summary>
Module CommonUtil
    '=========================================================
    '　モジュール名：CommonUtil
    '　処理　　　　：共通（レジストリ、変換、ファイル、画面、起動）
    '　※mcb6・mcb6clk 共用。この2ファイル（本体・ErrorDialog）以外を参照しない。
    '=========================================================

    Public Structure AppStr
        Public bSimple As Boolean         '操作モード
        Public nGrpS As Integer           'グループ数
        Public qFilDat As String          'データファイル名（見出し）
        Public qApp As String             'アプリケーション名
        Public qVer As String             'バージョン
        Public qPwdMdb As String          'パスワード
        Public qMyPc As String            'ＰＣ名
        Public qMacAdr As String          'ＭＡＣアドレス
        Public qAdrFrom As String         'メール送信用
        Public qNmeFrom As String
        Public qSvrSmtp As String
        Public qSvrPrt As String
        Public qCreUsr As String
        Public qCrePwd As String
        Public nSvrS As Integer           'サーバー数
        Public nKndPaid As Integer        '1：有料版、他：無料版
        Public nKndPrd As Integer         '製品種類（2：code）
        Public bOfflin As Boolean         'オフライン稼働
        Public qNbx As String             'お客様番号
        ''' <summary>
        ''' Stored as an eight-digit yyyymmdd integer, the form that a_LmtDsp and q_Dte parse; a
        ''' value that is not a real date makes a_LmtDsp show nothing and q_Dte return "".
        ''' </summary>
        Public nLmt As Integer            '有効期限（yyyymmdd）
        Public qEdi As String             '使用権利
        Public nIstS As Integer           '同時起動可能数
        Public qUsrNme As String
        Public qUsrMal As String
        Public qPwd As String             'ログイン暗証キー
        Public nSvrNbr As Integer         'サーバー番号
        Public qCst As String             'カスタマイズ
        Public qPay As String             '有料オプション
        Public qClpXpm As String
        Public nAdmRow As Integer
        Public qAppNme As String          '製品表示名
        Public qLicInf As String          'ライセンス情報
        Public qUsrReg As String
        Public qMesDtx As String
        Public qCldBak As String          '前回クラウドバックアップ日付
        Public qCldBax As String
        Public qCldBaq As String
        Public qPwdMry As String          '記憶パスワード
        Public nGrpNow As Integer
        Public nCtg As Integer
        Public mUseS As Long              '起動回数
        ''' <summary>
        ''' When passed ByRef to a_UseDte, this field receives today as a yyyy/MM/dd string and
        ''' nUseDteS receives the matching same-day count.
        ''' </summary>
        Public qUseDte As String          '最終使用日
        Public nUseDteS As Integer        '本日の使用回数
        Public qInfNew As String          '最新お知らせ日
        Public nExtDat As Integer
        Public jExtDat As Decimal
        Public qExtDat As String          '前回モード
        Public qFolDatE As String         'データフォルダー
        Public qFolDatF As String
        Public qFolDatS As String
        Public qFolTpl As String
        Public qFolTmp As String          '一時フォルダー
        Public nMdiWin As Integer
        Public nMdiLft As Integer
        Public nMdiTop As Integer
        Public nMdiWid As Integer
        Public nMdiHei As Integer
    End Structure

    ''' <summary>
    ''' Single module-wide instance of the settings. AppStr is a structure, so assigning o0App to a
    ''' local variable copies it, and edits made to that copy do not reach o0App.
    ''' </summary>
    Public o0App As AppStr

    Public q0Msg As String = ""             'メッセージ
    Public q0Ttl As String = ""             'タイトル
    ''' <summary>
    ''' Every dialog helper in this module stores the ErrorDialog.n_MsgBox return value here rather
    ''' than returning it, so this holds only the most recent answer.
    ''' </summary>
    Public MessageBoxResult As Integer      'メッセージ戻り値
    Public b0Dmy As Boolean                 '捨て値
    Public n0Dmy As Integer                 '捨て値
    Public b0Evt As Boolean                 'イベント有効（変更検知）

    Private Const z2RegRot As String = "Software\VB and VBA Program Settings\"    'HKCU 配下
    ''' <summary>
    ''' The two keys select encoding modes 1 and 2 in aPwd_Xor; changing either one makes previously
    ''' stored values fail the checksum, so q_PwdDec returns "" with bFail set.
    ''' </summary>
    Private Const z2PwdKy1 As String = "Zq7#vR2p:mcb6-k1"     '符号化キー（モード1）
    Private Const z2PwdKy2 As String = "Lw4!tX9m:mcb6-k2"     '符号化キー（モード2）

    ''' <summary>
    ''' Held open from a successful b_AppOne "stt" until "end"; while this stream lives, its
    ''' one-byte lock blocks other instances.
    ''' </summary>
    Private o2Lck As IO.FileStream                              '二重起動防止ロック

#Region "レジストリ・符号化"

    ''' <summary>
    ''' Mode 2 creates any missing subkeys along the path before writing qVal as a string value. Any
    ''' other mode does nothing and still returns True. The path sits under the same HKCU root that
    ''' VB's GetSetting and SaveSetting use, so values written either way are shared.
    ''' </summary>
    Public Function b_Reg(nMode As Integer, qAppId As String, qSec As String, qKey As String, ByRef qVal As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        '1：読込（なし＝""）、2：書込
        Dim qPth As String = z2RegRot & qAppId & "\" & qSec
        ' Cleared before the Try so that a failed read never leaves the caller's previous value in
        ' qVal.
        If nMode = 1 Then qVal = ""
        Try
            Select Case nMode
                Case 1
                    Using oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(qPth)
                        ' OpenSubKey returns Nothing for a missing subkey rather than throwing, so
                        ' that case is an empty read that still returns True. CStr converts
                        ' non-string values, e.g. a DWORD 5 becomes "5".
                        If oKey IsNot Nothing Then qVal = CStr(oKey.GetValue(qKey, ""))
                    End Using
                Case 2
                    Using oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(qPth)
                        oKey.SetValue(qKey, qVal)
                    End Using
            End Select
            Return True
        Catch ex As Exception
            ' Inside a Catch block, VB's Err object reflects the caught exception, and nErr and
            ' qErr are taken from it; the file and folder helpers below report failures the same
            ' way.
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_RegDel(qPath As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        'qPath（appId\section）を値ごと削除
        Try
            ' qPath is appended straight to the root, so it must already contain the appId\section
            ' backslash. Passing False means a missing key is not an error, and the call still
            ' returns True.
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(z2RegRot & qPath, False)
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Example: "abc" gives 3 UTF-8 bytes plus a 4-byte checksum, 7 bytes in all, which Base64
    ''' turns into 12 characters. nMode must match the one later given to q_PwdDec, since it selects
    ''' the XOR key.
    ''' </summary>
    Public Function q_PwdEnc(nMode As Integer, qText As String, ByRef bFail As Boolean) As String
        '符号化：UTF-8＋検査値4バイト → キーXOR → Base64（1行ASCII）
        bFail = False
        If String.IsNullOrEmpty(qText) Then Return ""
        Try
            Dim aTxt() As Byte = Text.Encoding.UTF8.GetBytes(qText)
            ' VB array bounds are upper indexes, so Length + 3 allocates exactly Length + 4 bytes:
            ' the text followed by the checksum.
            Dim aDat(aTxt.Length + 3) As Byte
            Array.Copy(aTxt, aDat, aTxt.Length)
            ' The checksum covers only the plain text bytes and is written before the XOR, so
            ' q_PwdDec must undo the XOR before it can compare.
            Array.Copy(BitConverter.GetBytes(nPwd_Sum(aTxt, aTxt.Length)), 0, aDat, aTxt.Length, 4)
            aPwd_Xor(nMode, aDat)
            Return Convert.ToBase64String(aDat)
        Catch ex As Exception
            bFail = True
            Return ""
        End Try
    End Function

    Public Function q_PwdDec(nMode As Integer, qText As String, ByRef bFail As Boolean) As String
        '復号：解けない・検査値不一致は "" ＋失敗（生テキストは返さない）
        bFail = False
        If String.IsNullOrEmpty(qText) Then Return ""
        Try
            ' Text that is not valid Base64 throws here and ends in the shared failure exit below.
            Dim aDat() As Byte = Convert.FromBase64String(qText)
            ' Fewer than 4 bytes cannot hold the checksum. Exactly 4 bytes means empty text: the
            ' checksum of zero bytes is the offset basis, and a match returns "" with bFail False.
            If aDat.Length >= 4 Then
                aPwd_Xor(nMode, aDat)
                Dim nLen As Integer = aDat.Length - 4
                ' Any mismatch, including a value encoded with the other mode, skips the Return
                ' and reaches bFail = True.
                If BitConverter.ToInt32(aDat, nLen) = nPwd_Sum(aDat, nLen) Then
                    Return Text.Encoding.UTF8.GetString(aDat, 0, nLen)
                End If
            End If
        Catch ex As Exception
        End Try
        bFail = True
        Return ""
    End Function

    ''' <summary>
    ''' XOR is its own inverse, so this one routine both encodes and decodes in place. Each byte is
    ''' mixed with the key byte at ii Mod key length and with the low 8 bits of its own index, so
    ''' identical input bytes at different positions produce different output.
    ''' </summary>
    Private Sub aPwd_Xor(nMode As Integer, aDat() As Byte)
        Dim aKey() As Byte = Text.Encoding.ASCII.GetBytes(If(nMode = 1, z2PwdKy1, z2PwdKy2))
        For ii As Integer = 0 To aDat.Length - 1
            ' Example: at index 300 the position term is 300 And 255 = 44. All operands are bytes,
            ' so the result stays within 0 to 255.
            aDat(ii) = aDat(ii) Xor aKey(ii Mod aKey.Length) Xor CByte(ii And 255)
        Next ii
    End Sub

    Private Function nPwd_Sum(aDat() As Byte, nLen As Integer) As Integer
        '検査値（FNV-1a 32bit）
        Dim uSum As UInteger = 2166136261UI
        For ii As Integer = 0 To nLen - 1
            ' The product is computed in ULong and masked to 32 bits because VB checks arithmetic
            ' overflow, and a UInteger multiply would throw; masking gives the wrapping
            ' multiplication the hash needs.
            uSum = CUInt((CULng(uSum Xor aDat(ii)) * 16777619UL) And &HFFFFFFFFUL)
        Next ii
        ' Reinterprets the bits as a signed Int32, so values above 2,147,483,647 come out
        ' negative. This lets it compare directly with BitConverter.ToInt32 in q_PwdDec and
        ' produce the same 4 bytes in q_PwdEnc.
        Return BitConverter.ToInt32(BitConverter.GetBytes(uSum), 0)
    End Function

#End Region

#Region "数値・文字列・日付"

    ''' <summary>
    ''' Parses with invariant culture and NumberStyles.Number, so "1,234" and " -5 " are accepted.
    ''' Nothing, non-numeric text and out-of-range values all return 0, which callers cannot tell
    ''' apart from a real zero. m_Cchg and j_Cchg follow the same rule for Long and Decimal.
    ''' </summary>
    Public Function n_Cchg(qVal As String) As Integer
        Dim nVal As Integer
        If Integer.TryParse(qVal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, nVal) Then Return nVal
        Return 0
    End Function

    Public Function m_Cchg(qVal As String) As Long
        Dim mVal As Long
        If Long.TryParse(qVal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, mVal) Then Return mVal
        Return 0
    End Function

    Public Function j_Cchg(qVal As String) As Decimal
        Dim jVal As Decimal
        If Decimal.TryParse(qVal, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, jVal) Then Return jVal
        Return 0
    End Function

    ''' <summary>
    ''' Example: bComma True, nDec 2 and 1234567.5 give "1,234,567.50", while bComma False and nDec
    ''' 0 give "1234568". Invariant culture fixes the comma and dot whatever the system locale.
    ''' </summary>
    Public Function q_NumFmt(bComma As Boolean, bFlag As Boolean, nDigits As Integer, nDec As Integer, jVal As Decimal) As String
        '#,##0（小数 nDec 桁）、詰め無し
        Dim qFmt As String = If(bComma, "#,##0", "0")
        If nDec > 0 Then qFmt &= "." & New String("0"c, nDec)
        Return jVal.ToString(qFmt, Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function q_StrLft(qText As String, nLen As Integer, nMode As Integer) As String
        ' Appending "" turns Nothing into an empty string, and a negative length is clamped to 0,
        ' so neither input throws. Counts are in UTF-16 characters, e.g. a length of 4 on "abcdef"
        ' gives "abcd"; q_StrRit and q_StrLen use the same guards.
        Return Left(qText & "", Math.Max(nLen, 0))
    End Function

    Public Function q_StrRit(qText As String, nLen As Integer, nMode As Integer) As String
        Return Right(qText & "", Math.Max(nLen, 0))
    End Function

    Public Function q_StrLen(qText As String, nLen As Integer) As String
        '指定文字数まで
        Return Left(qText & "", Math.Max(nLen, 0))
    End Function

    Public Function q_Dte(nDate As Integer, bFlag As Boolean, nFmt As Integer) As String
        '-1：本日、他：yyyymmdd（0・不正は ""）　書式11：yyyy/MM/dd（呼び出しは11のみ）
        Dim dDte As Date
        ' Any value other than -1 is zero-padded to eight digits and must parse exactly as
        ' yyyyMMdd, so 0, a month of 13 or a day past the month's end returns "".
        If nDate = -1 Then
            dDte = Today
        ElseIf Not Date.TryParseExact(nDate.ToString("00000000"), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dDte) Then
            Return ""
        End If
        ' Invariant culture keeps the slash fixed; with the current culture, the / placeholder
        ' would follow the system date separator.
        Return dDte.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function q_Tme(nTime As Integer) As String
        '-1：現在時刻（呼び出しは-1のみ）
        If nTime <> -1 Then Return ""
        ' HH gives a 24-hour clock, e.g. 14:05:09.
        Return Now.ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Blocks the calling thread for the whole delay, so a UI form stops repainting meanwhile. CInt
    ''' rounds the milliseconds, e.g. 0.0015 seconds gives 2 ms. Negative input becomes 0, and more
    ''' than about 2,147,483 seconds overflows CInt and throws.
    ''' </summary>
    Public Sub a_Sleep(jSec As Double)
        '秒単位。メッセージ処理しない
        Threading.Thread.Sleep(CInt(Math.Max(jSec, 0) * 1000))
    End Sub

    Public Function q_ClpCrlfTab(nMode As Integer, qText As String) As String
        '1：改行→タブ（1行化）、2：タブ→改行（シート用）
        If qText Is Nothing Then Return ""
        ' Mode 1 replaces only CR LF pairs, so a lone LF or CR stays in the text; every mode other
        ' than 1 takes the tab-to-CR-LF branch.
        If nMode = 1 Then Return qText.Replace(vbCrLf, vbTab)
        Return qText.Replace(vbTab, vbCrLf)
    End Function

    Public Sub a_ClpAryRow(qText As String, ByRef nRows As Integer, ByRef qRows() As String)
        '改行で分割して qRows(1..nRows)。末尾の空行は無視
        Dim qLin() As String = (qText & "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
        ' Line breaks are first normalized to LF, so CR LF, a lone CR and a lone LF each end a
        ' line. Example: "a" CR LF "b" CR LF splits into "a", "b", "", giving nRows 2.
        nRows = qLin.Length
        ' Only one trailing empty entry is dropped: text ending in two line breaks keeps an empty
        ' last row, and empty input yields nRows 0.
        If qLin(nRows - 1) = "" Then nRows -= 1
        ' qRows must already be an allocated array, because UBound is called on it. It only grows
        ' and never shrinks, so slots above nRows may still hold rows from an earlier call; index
        ' 0 is left untouched.
        If UBound(qRows) < nRows Then ReDim Preserve qRows(nRows)
        For ii As Integer = 1 To nRows
            qRows(ii) = qLin(ii - 1)
        Next ii
    End Sub

#End Region

#Region "パス・フォルダー・ファイル"

    Public Function q_AppPth(bSep As Boolean) As String
        '自アセンブリのフォルダー（True：末尾区切り付き）
        Dim qPth As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
        ' Uses the folder of the assembly holding this module, not the current directory, so the
        ' result does not depend on where the program was started from.
        If bSep Then Return q_AddYen(qPth)
        Return qPth
    End Function

    Public Function q_AddYen(qPath As String) As String
        ' Either separator counts as already present; otherwise the platform separator is added.
        ' qPath must not be Nothing.
        If qPath.EndsWith("\") OrElse qPath.EndsWith("/") Then Return qPath
        Return qPath & IO.Path.DirectorySeparatorChar
    End Function

    Public Sub a_DelTmp(qFolder As String)
        'Tmp 削除（Windows のみ。無し・エラーは無視）
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        ' Delete with True removes the folder and everything under it; a missing folder or any
        ' failure is silently skipped.
        Try
            If IO.Directory.Exists(qFolder) Then IO.Directory.Delete(qFolder, True)
        Catch ex As Exception
        End Try
    End Sub

    Public Function b_FolMak(qFolder As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        Try
            IO.Directory.CreateDirectory(qFolder)
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Sub a_FolDelMak(qFolder As String)
        '削除して空で作り直す（エラー無視）
        Try
            If IO.Directory.Exists(qFolder) Then IO.Directory.Delete(qFolder, True)
        Catch ex As Exception
        End Try
        ' The separate Try lets creation run even when deletion failed. CreateDirectory on a
        ' folder that still exists does nothing, so in that case the old contents remain.
        Try
            IO.Directory.CreateDirectory(qFolder)
        Catch ex As Exception
        End Try
    End Sub

    Public Function b_FolDel(qFolder As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        Try
            ' A folder that does not exist is treated as already deleted, and the call returns
            ' True.
            If IO.Directory.Exists(qFolder) Then IO.Directory.Delete(qFolder, True)
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_Dir1(qFile As String, ByRef bExists As Boolean, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        '存在確認（確認自体の失敗のみ False）
        Try
            bExists = IO.File.Exists(qFile)
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_Dir3(qPattern As String, ByRef nCount As Integer, ByRef qNames() As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        'フォルダー＋ワイルドカード → qNames(1..nCount) にファイル名のみ
        Try
            ' The split is at the last backslash or slash, e.g. C:\data\*.txt gives the folder
            ' C:\data\ and the pattern *.txt. With no separator, nPos is -1, the folder becomes ""
            ' and GetFiles throws, so the call returns False.
            Dim nPos As Integer = Math.Max(qPattern.LastIndexOf("\"c), qPattern.LastIndexOf("/"c))
            Dim qFil() As String = IO.Directory.GetFiles(qPattern.Substring(0, nPos + 1), qPattern.Substring(nPos + 1))
            ' Ordinal sort compares character codes, so uppercase names come before lowercase ones
            ' and the order does not depend on culture.
            Array.Sort(qFil, StringComparer.Ordinal)
            nCount = qFil.Length
            ' ReDim discards the old contents and makes indexes 0..nCount, with 0 unused; no match
            ' leaves a one-element array and nCount 0. When GetFiles fails, qNames and nCount keep
            ' their previous values.
            ReDim qNames(nCount)
            For ii As Integer = 1 To nCount
                qNames(ii) = IO.Path.GetFileName(qFil(ii - 1))
            Next ii
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_FilCpyWil(bOverwrite As Boolean, qSrcDir As String, qWildcard As String, qDstDir As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        'ワイルドカード一致ファイル（直下のみ）をコピー
        Try
            For Each qFil As String In IO.Directory.GetFiles(qSrcDir, qWildcard)
                ' Only the top folder is searched. The loop stops at the first failed copy, such
                ' as an existing target with bOverwrite False, and files copied before it stay in
                ' place.
                IO.File.Copy(qFil, q_AddYen(qDstDir) & IO.Path.GetFileName(qFil), bOverwrite)
            Next qFil
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_FilDioI(qFile As String, ByRef qText As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        'ファイル全体読込（Shift_JIS、BOM あれば従う）
        Try
            ' ReadAllText checks for a byte order mark first, so a UTF-8 or UTF-16 file with a BOM
            ' is read in that encoding, and Shift_JIS is only the fallback.
            qText = IO.File.ReadAllText(qFile, Text.Encoding.GetEncoding("shift_jis"))
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_FilDioO(qFile As String, qText As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        'ファイル全体書込（Shift_JIS）
        Try
            ' Replaces any existing file. Shift_JIS writes no byte order mark, so b_FilDioI reads
            ' the result back as Shift_JIS. Characters that Shift_JIS cannot hold are replaced
            ' rather than raising an error.
            IO.File.WriteAllText(qFile, qText, Text.Encoding.GetEncoding("shift_jis"))
            Return True
        Catch ex As Exception
            nErr = Err.Number : qErr = Err.Description
            Return False
        End Try
    End Function

    Public Function b_DiaFilOpn(nKind As Integer, qInitDir As String, qDefName As String, ByRef qRetPath As String, bFlag As Boolean, qTitle As String) As Boolean
        'ファイルを開くダイアログ（キャンセル：False）
        Using oDlg As New OpenFileDialog
            ' The Using block disposes the dialog after bDia_Shw returns its result; qRetPath is
            ' left unchanged when the user cancels.
            Return bDia_Shw(oDlg, nKind, qInitDir, qDefName, qRetPath, qTitle)
        End Using
    End Function

    Public Function b_DiaFilSve(nKind As Integer, qInitDir As String, qDefName As String, ByRef qRetPath As String, qTitle As String) As Boolean
        'ファイル保存ダイアログ（キャンセル：False）
        Using oDlg As New SaveFileDialog
            Return bDia_Shw(oDlg, nKind, qInitDir, qDefName, qRetPath, qTitle)
        End Using
    End Function

    Private Function bDia_Shw(oDlg As FileDialog, nKind As Integer, qInitDir As String, qDefName As String, ByRef qRetPath As String, qTitle As String) As Boolean
        ' nKind 11 picks the text-file filter; every other value offers only all files.
        oDlg.Filter = q_DiaFlt(nKind)
        oDlg.InitialDirectory = qInitDir
        oDlg.FileName = qDefName
        If qTitle <> "" Then oDlg.Title = qTitle
        ' Any result other than OK, including closing the dialog, counts as cancel.
        If oDlg.ShowDialog() <> DialogResult.OK Then Return False
        qRetPath = oDlg.FileName
        Return True
    End Function

    Private Function q_DiaFlt(nKind As Integer) As String
        '11：テキスト
        If nKind = 11 Then Return "テキストファイル (*.txt)|*.txt|すべてのファイル (*.*)|*.*"
        Return "すべてのファイル (*.*)|*.*"
    End Function

#End Region

#Region "画面"

    Public Sub a_FrmHid(oFrm As Form, bHide As Boolean)
        '一旦非表示（不透明度0）
        If bHide Then oFrm.Opacity = 0
    End Sub

    Public Sub a_FrmCtr(oFrm As Form, bFlag As Boolean)
        '画面中央化して表示・アクティブ
        Dim rWrk As Rectangle = Screen.FromControl(oFrm).WorkingArea
        ' Integer division centers the form within the working area, which excludes the taskbar.
        ' Example: a 1920 by 1040 area at 0,0 and a 400 by 300 form give 760, 370. A form larger
        ' than the area gets a negative offset and starts beyond the area's edge.
        oFrm.Location = New Point(rWrk.Left + (rWrk.Width - oFrm.Width) \ 2, rWrk.Top + (rWrk.Height - oFrm.Height) \ 2)
        ' Restores the opacity that a_FrmHid set to 0, so the form appears only after it is
        ' positioned; without a preceding a_FrmHid, this just moves an already visible form.
        oFrm.Opacity = 1
        oFrm.Activate()
    End Sub

    Public Sub a_TolTip(oCtl As Control, qText As String, nInitialMs As Integer, nAutoPopMs As Integer)
        ' Both delays are in milliseconds: nInitialMs passes before the tip appears, and
        ' nAutoPopMs is how long it stays visible.
        Dim oTip As New ToolTip With {.InitialDelay = nInitialMs, .AutoPopDelay = nAutoPopMs}
        oTip.SetToolTip(oCtl, qText)
    End Sub

    Public Sub a_HidVer(qAppNme As String, qVer As String)
        '隠し：詳細バージョン表示
        MessageBoxResult = ErrorDialog.n_MsgBox(1, qAppNme & vbCrLf & vbCrLf & "詳細バージョン番号： " & qVer, "■ バージョン情報 ■", 30, True)
    End Sub

#End Region

#Region "起動・環境・通信"

    Public Function b_Dev() As Boolean
        '開発環境（デバッガー接続中）
        Return Diagnostics.Debugger.IsAttached
    End Function

    ''' <summary>
    ''' "stt" returns True when this process takes the lock, and False when another instance holds
    ''' it, optionally after telling the user. "end" always returns True, and any other mode returns
    ''' False.
    ''' </summary>
    Public Function b_AppOne(qMode As String, qName As String, qAppNme As String, bMsg As Boolean) As Boolean
        '二重起動防止："stt" ロック取得、"end" 自分のロックのみ解除
        Select Case qMode
            Case "stt"
                Try
                    ' FileShare.ReadWrite lets a second instance open the same file, so exclusion
                    ' rests on the byte-range lock below rather than on the open itself.
                    o2Lck = New IO.FileStream(IO.Path.Combine(IO.Path.GetTempPath(), qName & ".lck"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                    ' Lock throws an IOException when another handle already locks byte 0, which
                    ' sends control to the Catch. The operating system drops the lock when the
                    ' stream closes or the process ends.
                    o2Lck.Lock(0, 1)
                    Return True
                Catch ex As Exception
                    ' Closing the failed stream here leaves o2Lck as Nothing, so a later "end" has
                    ' nothing to release.
                    If o2Lck IsNot Nothing Then o2Lck.Dispose()
                    o2Lck = Nothing
                End Try
                If bMsg Then
                    MessageBoxResult = ErrorDialog.n_MsgBox(3, qAppNme & "は、すでに起動しています。" & vbCrLf & vbCrLf & "二重に起動することはできません。", "■ 二重起動 ■", 30, True)
                End If
                Return False
            Case "end"
                ' Unlock runs inside its own Try, so the stream is still disposed if unlocking
                ' fails.
                If o2Lck IsNot Nothing Then
                    Try
                        o2Lck.Unlock(0, 1)
                    Catch ex As Exception
                    End Try
                    o2Lck.Dispose()
                    o2Lck = Nothing
                End If
                Return True
        End Select
        Return False
    End Function

    Public Function b_HddSsd(qAppNme As String) As Boolean
        'ローカル固定ディスク（HDD／SSD）以外からの起動は不可
        Dim bOK As Boolean
        Try
            Dim oDrv As New IO.DriveInfo(IO.Path.GetPathRoot(q_AppPth(False)))
            ' Only removable, CD-ROM and network drives are rejected; fixed, RAM and even unknown
            ' drive types fall to Case Else and pass. If DriveInfo rejects the path root, for
            ' example a UNC path, bOK stays False and the message below appears.
            Select Case oDrv.DriveType
                Case IO.DriveType.Removable, IO.DriveType.CDRom, IO.DriveType.Network
                Case Else
                    bOK = True
            End Select
        Catch ex As Exception
        End Try
        If Not bOK Then
            MessageBoxResult = ErrorDialog.n_MsgBox(3, qAppNme & "は、このPCのハードディスク（HDD／SSD）から起動してください。" & vbCrLf & vbCrLf & "（USBメモリー・CD／DVD・ネットワーク上からは起動できません）", "■ 起動場所 ■", 30, True)
        End If
        Return bOK
    End Function

    Public Function q_MacAdr() As String
        '稼働中・ループバック以外の最初のアダプターのMAC（無し：""）
        For Each oNic As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            ' Adapters are taken in the order the system lists them, so the result can change when
            ' adapters go up or down. PhysicalAddress.ToString gives bare hex digits with no
            ' separators, and an empty address moves on to the next adapter.
            If oNic.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up AndAlso oNic.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                Dim qMac As String = oNic.GetPhysicalAddress().ToString()
                If qMac <> "" Then Return qMac
            End If
        Next oNic
        Return ""
    End Function

    Public Function b_WebFtpDwl(qRemoteDirUrl As String, qUser As String, qPwd As String, qLocalDir As String, qFile As String, Optional ByRef nErr As Integer = 0, Optional ByRef qErr As String = "") As Boolean
        'qRemoteDirUrl & qFile → qLocalDir & qFile　リモートに無し：nErr=5
        Try
            ' The file name is appended directly, so qRemoteDirUrl must end with a slash; the same
            ' holds for qLocalDir below.
            Dim oUri As New Uri(qRemoteDirUrl & qFile)
            ' file: URIs are checked up front, so a missing local source reports nErr 5, the same
            ' code the FTP and HTTP branches use for not found.
            If oUri.IsFile AndAlso Not IO.File.Exists(oUri.LocalPath) Then
                nErr = 5 : qErr = "ファイルが見つかりません。（" & qFile & "）"
                Return False
            End If
            Using oWeb As New Net.WebClient
                oWeb.Credentials = New Net.NetworkCredential(qUser, qPwd)
                ' WebClient picks the protocol from the URI scheme, and the same credentials are
                ' given for FTP and HTTP alike.
                oWeb.DownloadFile(oUri, qLocalDir & qFile)
            End Using
            Return True
        Catch ex As Net.WebException
            nErr = -1 : qErr = ex.Message
            ' FTP 550 and HTTP 404 both map to 5. Any other FTP or HTTP status is returned as its
            ' numeric code, e.g. HTTP 403 gives 403, and a failure without a response, such as a
            ' connection error, stays -1.
            If TypeOf ex.Response Is Net.FtpWebResponse Then
                nErr = CInt(DirectCast(ex.Response, Net.FtpWebResponse).StatusCode)
                If nErr = Net.FtpStatusCode.ActionNotTakenFileUnavailable Then nErr = 5
            ElseIf TypeOf ex.Response Is Net.HttpWebResponse Then
                nErr = CInt(DirectCast(ex.Response, Net.HttpWebResponse).StatusCode)
                If nErr = Net.HttpStatusCode.NotFound Then nErr = 5
            End If
            Return False
        Catch ex As Exception
            nErr = -1 : qErr = ex.Message
            Return False
        End Try
    End Function

#End Region

#Region "使用回数・有効期限"

    ''' <summary>
    ''' Both values are stored encoded in mode 2 under qAppId\qSec. Example: a stored date equal to
    ''' today and a stored count of "3" give nUseDteS 4; a different date, a missing key or a value
    ''' that fails to decode gives 1.
    ''' </summary>
    Public Sub a_UseDte(qAppId As String, qSec As String, qKeyDate As String, qKeyCnt As String, ByRef qUseDte As String, ByRef nUseDteS As Integer)
        '無料版 本日の起動回数：同日なら＋1、日が変われば1。すぐ書き戻す
        Dim qDat As String = ""
        Dim qTdy As String = q_Dte(-1, False, 11)
        Dim bFail As Boolean
        ' The read results are discarded; a failed read leaves qDat as "", which decodes to "" and
        ' is treated as a missing value.
        b0Dmy = b_Reg(1, qAppId, qSec, qKeyDate, qDat)
        Dim qDte As String = q_PwdDec(2, qDat, bFail)
        b0Dmy = b_Reg(1, qAppId, qSec, qKeyCnt, qDat)
        ' Dates are compared as yyyy/MM/dd strings from q_Dte, so the stored value must have been
        ' written by this routine.
        If qDte = qTdy Then
            nUseDteS = n_Cchg(q_PwdDec(2, qDat, bFail)) + 1
        Else
            nUseDteS = 1
        End If
        qUseDte = qTdy
        ' Both keys are rewritten on every call, even when the reads failed, so the next call sees
        ' today's date and this count.
        b0Dmy = b_Reg(2, qAppId, qSec, qKeyDate, q_PwdEnc(2, qUseDte, bFail))
        b0Dmy = b_Reg(2, qAppId, qSec, qKeyCnt, q_PwdEnc(2, nUseDteS.ToString, bFail))
    End Sub

    Public Sub a_LmtDsp(nLmtDate As Integer, nDays As Integer)
        '有効期限 nDays 日前から お知らせ（止めない）
        Dim dLmt As Date
        ' The limit is an eight-digit yyyymmdd integer; one that does not parse shows nothing.
        If Not Date.TryParseExact(nLmtDate.ToString("00000000"), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dLmt) Then Exit Sub
        ' Both dates fall at midnight, so Days is the exact whole-day difference.
        Dim nRst As Integer = (dLmt - Today).Days
        ' The notice shows for 0 through nDays inclusive. Example: nDays 30 and a limit 10 days
        ' ahead shows 10 remaining days; on the limit day it shows 0, and once the limit has
        ' passed nothing is shown.
        If nRst < 0 OrElse nRst > nDays Then Exit Sub
        MessageBoxResult = ErrorDialog.n_MsgBox(1, "有効期限が近づいています。" & vbCrLf & vbCrLf & "有効期限：" & q_Dte(nLmtDate, False, 11) & "（あと " & nRst & " 日）", "■ 有効期限 ■", 30, True)
    End Sub

#End Region

End Module
