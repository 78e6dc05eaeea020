''' <summary>
''' Talks to remote web and FTP storage. The shared o0Sky and o0SksA values hold the base addresses
''' and logins, filled by the aSky_Set routines, and every address passes through qSky_Url so the
''' MCB6_SITE environment variable can redirect known prefixes to a local folder as file URIs. Reads
''' go through bSky_Dwl and bSky_GetTxt, writes through bSky_Upl and bSky_PutTxt, and aSky_Err
''' reduces any failure to code 1, or 5 for a missing file. Built on these are account loading from
''' .sku files, the allowed-PC list in .skv files, password change, a speed test, appended log files
''' and backup uploads. Results reach callers through o0App fields and the shared q0Msg, q0Ttl and
''' MessageBoxResult values used with ErrorDialog.
''' </summary>
Module CloudService
    '=========================================================
    '　モジュール名：CloudService
    '　処理　　　　：弊社クラウド（Web／FTP）通信　アカウント・使用許可・パスワード・ログ・バックアップ
    '=========================================================
    ' 環境変数 MCB6_SITE にフォルダーを指定すると、弊社サイトのアドレスをそのフォルダー（file://）に置き換える。

    Public Structure SkyStr
        Public qFtpRot As String        'FTPルート
        Public qFtpEvrAco As String     'FTPアカウントフォルダー
        Public qFtpEvrLog As String     'FTPログフォルダー
        Public qFtpSkyAco As String     'FTPアカウントフォルダー（code）
        Public qFtpSkyLog As String     'FTPログフォルダー（code）
        Public qFtpLgi As String        'FTPログイン
        Public qFtpPwd As String        'FTP暗証キー
        Public qUrlRot As String        'HTTPルート（お知らせ・メンテナンス）
        Public qUrlEvrAco As String     'HTTPアカウントフォルダー
        Public qUrlSkyAco As String     'HTTPアカウントフォルダー（code）
    End Structure

    Public Structure SksStr             'バックアップサーバー
        Public qFtpEvrBak As String     'FTPバックアップフォルダー
        Public qFtpLgi As String
        Public qFtpPwd As String
    End Structure

    ''' <summary>
    ''' Filled by aSky_SetBas with every address already mapped through qSky_Url. Its login pair is
    ''' also used for FTP downloads in bSky_Dwl.
    ''' </summary>
    Public o0Sky As SkyStr
    ''' <summary>
    ''' Indexed by server number in aSky_SetEch and bSky_UplFilEch, so it must already be allocated
    ''' to cover that number before either runs.
    ''' </summary>
    Public o0SksA() As SksStr

    ''' <summary>
    ''' Applied as the Timeout of every request, including the folder-creation request in bSky_Upl.
    ''' </summary>
    Private Const z1Tmo As Integer = 15000      '通信タイムアウト（ミリ秒）

    '/*=========================================================================================*/
    Public Sub aSky_SetBas(qFtpRot As String, qFtpEvrAco As String, qFtpEvrLog As String, qFtpSkyAco As String, qFtpSkyLog As String, qFtpLgi As String, qFtpPwd As String, qUrlRot As String, qUrlEvrAco As String, qUrlSkyAco As String, qFilHdr As String, q12 As String, b13 As Boolean)

        ' Address fields are mapped at store time, and bSky_Dwl and bSky_Upl map them again for
        ' each request.
        With o0Sky
            .qFtpRot = qSky_Url(qFtpRot)
            .qFtpEvrAco = qSky_Url(qFtpEvrAco)
            .qFtpEvrLog = qSky_Url(qFtpEvrLog)
            .qFtpSkyAco = qSky_Url(qFtpSkyAco)
            .qFtpSkyLog = qSky_Url(qFtpSkyLog)
            .qFtpLgi = qFtpLgi
            .qFtpPwd = qFtpPwd
            .qUrlRot = qSky_Url(qUrlRot)
            .qUrlEvrAco = qSky_Url(qUrlEvrAco)
            .qUrlSkyAco = qSky_Url(qUrlSkyAco)
        End With

    End Sub

    ''' <summary>
    ''' Copies identity and mail settings into o0App. The PC name and MAC address stored here are
    ''' what nSky_XpmRow matches and what each log line records.
    ''' </summary>
    Public Sub aSky_SetApp(b1 As Boolean, qFilDat As String, n3 As Integer, n4 As Integer, qApp As String, qVer As String, qPwdMdb As String, qMyPc As String, qMacAdr As String, qAdrFrom As String, qNmeFrom As String, qSvrSmtp As String, qSvrPrt As String, qCreUsr As String, qCrePwd As String, mUseS As Long)

        With o0App
            .qFilDat = qFilDat
            .qApp = qApp
            .qVer = qVer
            .qPwdMdb = qPwdMdb
            .qMyPc = qMyPc                'ＰＣ名
            .qMacAdr = qMacAdr            'ＰＣのＭＡＣアドレス
            .qAdrFrom = qAdrFrom
            .qNmeFrom = qNmeFrom
            .qSvrSmtp = qSvrSmtp
            .qSvrPrt = qSvrPrt
            .qCreUsr = qCreUsr
            .qCrePwd = qCrePwd
        End With

    End Sub

    ''' <summary>
    ''' Stores one backup server's folder and login at index nSvr.
    ''' </summary>
    Public Sub aSky_SetEch(nSvr As Integer, q2 As String, qFtpEvrBak As String, q4 As String, qFtpLgi As String, qFtpPwd As String)

        With o0SksA(nSvr)
            .qFtpEvrBak = qSky_Url(qFtpEvrBak)
            .qFtpLgi = qFtpLgi
            .qFtpPwd = qFtpPwd
        End With

    End Sub

    '/*=========================================================================================*/
    Public Function qSky_Url(qUrl As String) As String     '弊社アドレス → MCB6_SITE フォルダー（file://）

        ' The variable is read on every call, so changing it while the program runs affects later
        ' requests.
        Dim qSit As String = Environment.GetEnvironmentVariable("MCB6_SITE")

        ' An unset variable yields Nothing, which compares equal to "" in VB, so unset and empty
        ' both mean no override.
        If qSit = "" Then Return qUrl

        ' Each entry is a prefix and a local subfolder separated by a bar. Entries are tried in
        ' order with a case-insensitive StartsWith, and the first match wins. An address that
        ' matches none is returned unchanged.
        For Each qMap As String In {"https://www.vendor.example/|www/", "https://www.zenvovio.example/|www/", "https://www.shop.example/|www/", "https://shop.example/|www/",
                                    "https://www.vendor-net.example/mcb6/|net/mcb6/", "ftp://ftp.vendor-net.example/site/public_html/mcb6/|net/mcb6/"}
            Dim qPfx() As String = qMap.Split("|"c)
            If qUrl.StartsWith(qPfx(0), StringComparison.OrdinalIgnoreCase) Then
                Return New Uri(IO.Path.Combine(IO.Path.GetFullPath(qSit), qPfx(1) & qUrl.Substring(qPfx(0).Length))).AbsoluteUri
            End If
        Next

        Return qUrl

    End Function

    Public Function bSky_GetTxt(qUrl As String, ByRef qTxt As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean    'テキスト取得（UTF-8／Shift_JIS）

        Dim bytDat() As Byte = Nothing

        ' A failed download leaves qTxt untouched and passes the error code and text through.
        If Not bSky_Dwl(qUrl, bytDat, nRetErr, qRetErr) Then Return False

        Try
            ' The strict decoder throws on invalid bytes instead of substituting them, which is
            ' what makes the Shift_JIS fallback reachable.
            qTxt = New Text.UTF8Encoding(False, True).GetString(bytDat)
        Catch ex As Text.DecoderFallbackException
            qTxt = Text.Encoding.GetEncoding("shift_jis").GetString(bytDat)
        End Try
        ' Removes a leading byte-order mark and normalises line endings to CRLF. CRLF is first
        ' turned into LF so the second replace doesn't double it: "a<CR><LF>b<LF>" becomes
        ' "a<CRLF>b<CRLF>". Callers that split on CRLF depend on this.
        qTxt = qTxt.TrimStart(ChrW(&HFEFF)).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)

        Return True

    End Function

    Friend Function bSky_Dwl(qUrl As String, ByRef bytDat() As Byte, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean     'ダウンロード

        ' Resetting the outputs first means a success always reports code 0 and empty text.
        nRetErr = 0
        qRetErr = ""
        Try
            ' Mapping again here lets callers pass raw or already mapped addresses. A mapped file
            ' URI matches no prefix and is passed through unchanged.
            Dim oReq As Net.WebRequest = Net.WebRequest.Create(qSky_Url(qUrl))
            oReq.Timeout = z1Tmo
            ' Credentials are attached only for FTP. HTTP and file requests go without them.
            If oReq.RequestUri.Scheme = Uri.UriSchemeFtp Then oReq.Credentials = New Net.NetworkCredential(o0Sky.qFtpLgi, o0Sky.qFtpPwd)
            ' The whole body is buffered in memory before being returned as an array.
            Using oRes As Net.WebResponse = oReq.GetResponse(), oStm As IO.Stream = oRes.GetResponseStream(), oMem As New IO.MemoryStream
                oStm.CopyTo(oMem)
                bytDat = oMem.ToArray
            End Using
            Return True
        Catch ex As Exception
            aSky_Err(ex, nRetErr, qRetErr)
            Return False
        End Try

    End Function

    Private Function bSky_Upl(qUrl As String, qLgi As String, qPwd As String, bytDat() As Byte, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean      'アップロード（フォルダー作成含む）

        nRetErr = 0
        qRetErr = ""
        Try
            ' The target folder is prepared first. For file URIs, CreateDirectory also creates any
            ' missing parents and does nothing if the folder exists. For FTP, a MakeDirectory
            ' request is sent for the containing folder.
            Dim oUri As New Uri(qSky_Url(qUrl))
            Select Case oUri.Scheme
                Case Uri.UriSchemeFile
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(oUri.LocalPath))
                Case Uri.UriSchemeFtp
                    Try
                        ' Resolving "./" against the file URI gives the folder that contains the
                        ' file, and only that one level is requested. A WebException, such as for
                        ' an existing folder, is swallowed and the upload goes ahead.
                        Dim oMkd As Net.WebRequest = Net.WebRequest.Create(New Uri(oUri, "./"))
                        oMkd.Method = Net.WebRequestMethods.Ftp.MakeDirectory
                        oMkd.Timeout = z1Tmo
                        oMkd.Credentials = New Net.NetworkCredential(qLgi, qPwd)
                        oMkd.GetResponse().Close()
                    Catch ex As Net.WebException      '既存フォルダー
                    End Try
            End Select

            Dim oReq As Net.WebRequest = Net.WebRequest.Create(oUri)
            oReq.Timeout = z1Tmo
            If oUri.Scheme = Uri.UriSchemeFtp Then
                oReq.Credentials = New Net.NetworkCredential(qLgi, qPwd)
                oReq.Method = Net.WebRequestMethods.Ftp.UploadFile
            Else
                ' Non-FTP schemes use PUT. For a file URI, the framework's file request writes the
                ' body to the local path.
                oReq.Method = "PUT"
            End If
            Using oStm As IO.Stream = oReq.GetRequestStream()
                oStm.Write(bytDat, 0, bytDat.Length)
            End Using
            ' Fetching the response after the body has been written is what completes the request
            ' and surfaces server errors.
            oReq.GetResponse().Close()
            Return True
        Catch ex As Exception
            aSky_Err(ex, nRetErr, qRetErr)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sets code 1 and the message, then walks the inner-exception chain. Any level that is a
    ''' missing file or folder, an FTP file-unavailable status (550) or an HTTP 404 raises the code
    ''' to 5. bSky_LogAdd treats 5 as a log that doesn't exist yet.
    ''' </summary>
    Private Sub aSky_Err(ex As Exception, ByRef nRetErr As Integer, ByRef qRetErr As String)     'エラー番号（5：ファイルなし）

        nRetErr = 1
        qRetErr = ex.Message
        Dim oExc As Exception = ex
        Do While oExc IsNot Nothing
            If TypeOf oExc Is IO.FileNotFoundException OrElse TypeOf oExc Is IO.DirectoryNotFoundException Then nRetErr = 5
            If TypeOf oExc Is Net.WebException Then
                Dim oRes As Net.WebResponse = DirectCast(oExc, Net.WebException).Response
                If TypeOf oRes Is Net.FtpWebResponse AndAlso DirectCast(oRes, Net.FtpWebResponse).StatusCode = Net.FtpStatusCode.ActionNotTakenFileUnavailable Then nRetErr = 5
                If TypeOf oRes Is Net.HttpWebResponse AndAlso DirectCast(oRes, Net.HttpWebResponse).StatusCode = Net.HttpStatusCode.NotFound Then nRetErr = 5
            End If
            oExc = oExc.InnerException
        Loop

    End Sub

    ''' <summary>
    ''' Text is written as UTF-8 without a byte-order mark, using the main FTP login. Backup uploads
    ''' call bSky_Upl directly with their own login.
    ''' </summary>
    Private Function bSky_PutTxt(qUrl As String, qTxt As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean

        bSky_PutTxt = bSky_Upl(qUrl, o0Sky.qFtpLgi, o0Sky.qFtpPwd, New Text.UTF8Encoding(False).GetBytes(qTxt), nRetErr, qRetErr)

    End Function

    ''' <summary>
    ''' nKndPrd 2 selects the second set of account folders, and any other value selects the first.
    ''' bFtp picks the FTP address, which callers use for writes, or the HTTP address, which they
    ''' use for reads.
    ''' </summary>
    Private Function qSky_Aco(bFtp As Boolean) As String      'アカウントフォルダー（2:code）

        If o0App.nKndPrd = 2 Then
            qSky_Aco = If(bFtp, o0Sky.qFtpSkyAco, o0Sky.qUrlSkyAco)
        Else
            qSky_Aco = If(bFtp, o0Sky.qFtpEvrAco, o0Sky.qUrlEvrAco)
        End If

    End Function

    '/*=========================================================================================*/
    Public Function bSky_GetXus3(qUrl As String, q2 As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean     'アカウント（.sku）取得

        ' The customer number is the text after the last slash, with the extension cut at the last
        ' dot. Example: ".../A123.sku" gives "A123".
        Dim qNbx As String = qUrl.Substring(qUrl.LastIndexOf("/"c) + 1)         'お客様番号（<nbx>.sku）
        Dim qSku As String = ""

        If qNbx.Contains(".") Then qNbx = qNbx.Substring(0, qNbx.LastIndexOf("."c))
        ' An empty number returns code 5 without any request, the same code a missing file gives.
        If qNbx = "" Then               'お客様番号なし：通信しない
            nRetErr = 5
            qRetErr = "お客様番号がありません"
            Return False
        End If

        If Not bSky_GetTxt(qUrl, qSku, nRetErr, qRetErr) Then Return False

        ' Defaults are applied only after a successful download, so a failure leaves the previous
        ' account values in place. nKndPrd is not reset and keeps its old value unless the file
        ' has a prd line.
        With o0App
            .qNbx = qNbx
            .qPwd = ""
            .nLmt = 0
            .nIstS = 1
            .nSvrNbr = 1
            .qPay = ""
            .qCst = ""
            .qEdi = ""
            .qUsrNme = ""
            .qUsrMal = ""
            .qMesDtx = ""
            ' Lines are key=value pairs. Keys are trimmed, values are kept as is, unknown keys are
            ' ignored, and a repeated key keeps its last value. ist and svr replace their default
            ' of 1 only when the value is positive.
            For Each qLin As String In qSku.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim nPos As Integer = qLin.IndexOf("="c)
                ' nPos < 1 skips lines with no = and lines that start with =, because a key can't
                ' be empty.
                If nPos < 1 Then Continue For
                Dim qVal As String = qLin.Substring(nPos + 1)
                Select Case qLin.Substring(0, nPos).Trim
                    Case "pwd" : .qPwd = qVal
                    Case "lmt" : .nLmt = n_Cchg(qVal)
                    Case "ist" : If n_Cchg(qVal) > 0 Then .nIstS = n_Cchg(qVal)
                    Case "prd" : .nKndPrd = n_Cchg(qVal)
                    Case "svr" : If n_Cchg(qVal) > 0 Then .nSvrNbr = n_Cchg(qVal)
                    Case "pay" : .qPay = qVal
                    Case "cst" : .qCst = qVal
                    Case "edi" : .qEdi = qVal
                    Case "nme" : .qUsrNme = qVal
                    Case "mal" : .qUsrMal = qVal
                    Case "mes" : .qMesDtx = qVal
                End Select
            Next
        End With

        Return True

    End Function

    ''' <summary>
    ''' The downloaded list is cached as raw text without being parsed.
    ''' </summary>
    Public Function bSky_GetSkv(qUrl As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean      '使用許可PC一覧（.skv）取得

        Dim qSkv As String = ""

        If Not bSky_GetTxt(qUrl, qSkv, nRetErr, qRetErr) Then Return False
        o0App.qClpXpm = qSkv

        Return True

    End Function

    ''' <summary>
    ''' The date is built from the decimal digits of nLmt, so 0 or a malformed value returns False.
    ''' The limit day itself still counts, since it is compared with today's date and no time.
    ''' </summary>
    Public Function bSky_Lmt(nLmt As Integer) As Boolean         '有効期限（yyyymmdd）内

        Dim dLmt As Date

        If Not Date.TryParseExact(nLmt.ToString, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dLmt) Then Return False

        Return (dLmt >= Today)

    End Function

    '/*=========================================================================================*/
    Private Function nSky_XpmRow(qXpm As String, ByRef nCnt As Integer) As Integer     'このPCの行（0：なし）、nCnt：許可PC数

        ' Each line holds a PC name and a MAC address, optionally followed by a registration time,
        ' separated by tabs.
        Dim qLin() As String = qXpm.Split({vbCrLf}, StringSplitOptions.None)

        nSky_XpmRow = 0
        nCnt = 0
        For nLix As Integer = 0 To qLin.Length - 1
            ' Appending a tab guarantees qCol(1) exists even when a line has only a name.
            Dim qCol() As String = (qLin(nLix) & vbTab).Split(ControlChars.Tab)
            ' Lines with an empty first column, including blank lines, are neither counted nor
            ' matched.
            If qCol(0) = "" Then Continue For
            nCnt += 1
            ' The row number is 1-based over all lines, blank ones included, and only the first
            ' case-insensitive match of both name and MAC is kept. Example: "A<TAB>M1", "",
            ' "B<TAB>M2" with this PC as B/M2 gives row 3 and a count of 2.
            If nSky_XpmRow = 0 AndAlso String.Equals(qCol(0), o0App.qMyPc, StringComparison.OrdinalIgnoreCase) _
               AndAlso String.Equals(qCol(1), o0App.qMacAdr, StringComparison.OrdinalIgnoreCase) Then nSky_XpmRow = nLix + 1
        Next

    End Function

    ''' <summary>
    ''' Refreshes the cached list when the download succeeds, otherwise checks the previously cached
    ''' o0App.qClpXpm. If this PC is missing, a warning replaces the status text and the button
    ''' turns yellow. Otherwise the original text is restored.
    ''' </summary>
    Public Sub aSky_XpmEasy(frm As Form, sts As StatusStrip, lbl As ToolStripStatusLabel, btn As Button, qAppNme As String)    '使用許可PC簡易確認

        Dim qOrg As String = lbl.Text
        Dim qSkv As String = ""
        Dim nCnt As Integer

        frm.Cursor = Cursors.WaitCursor
        lbl.Text = "　使用許可PCを確認中です・・・"
        ' The refresh repaints the status strip before the blocking download starts.
        sts.Refresh()

        With o0App
            ' Download errors are ignored here, and the literals only fill the ByRef parameters.
            If bSky_GetTxt(qSky_Aco(False) & .qNbx & ".skv", qSkv, 0, "") Then .qClpXpm = qSkv
            .nAdmRow = nSky_XpmRow(.qClpXpm, nCnt)
            If .nAdmRow > 0 Then
                lbl.Text = qOrg
            Else
                lbl.Text = "　このPCは、" & qAppNme & "の使用許可PCではありません。［使用許可］で設定してください。"
                btn.BackColor = Color.Yellow
            End If
        End With

        frm.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Downloads the current list, and stops if this PC is already listed or the non-blank entries
    ''' have reached nIstS. After confirmation it appends name, MAC and a q_Dte timestamp, then
    ''' uploads the whole list back.
    ''' </summary>
    Public Sub aSky_Xpm()       '使用許可PCに登録

        Dim qSkv As String = ""
        Dim nErr As Integer = 0, qErr As String = ""
        Dim nCnt As Integer

        q0Ttl = "■ 使用許可 ■"
        With o0App
            If Not bSky_GetTxt(qSky_Aco(False) & .qNbx & ".skv", qSkv, nErr, qErr) Then
                q0Msg = "クラウド接続で、エラー（" & nErr.ToString & "）がありました" & vbCrLf & vbCrLf & qErr
                MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)
                Exit Sub
            End If
            .qClpXpm = qSkv
            .nAdmRow = nSky_XpmRow(qSkv, nCnt)

            If .nAdmRow > 0 Then
                q0Msg = "このPC（" & .qMyPc & "）は、すでに使用許可PCです。"
                MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)
                Exit Sub
            End If
            ' Example: with nIstS 2 and two listed PCs the routine stops here. With one listed PC
            ' it continues and shows 1／2 in the confirmation.
            If nCnt >= .nIstS Then
                q0Msg = "使用許可PC数が、ライセンス数（" & .nIstS.ToString & "台）に達しています。" & vbCrLf & vbCrLf & "お手数をおかけいたしますが、弊社までご連絡いただけますでしょうか。"
                MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 120, True)
                Exit Sub
            End If
            q0Msg = "このPC（" & .qMyPc & "）を、使用許可PCに設定します。" & vbCrLf & vbCrLf & "（使用許可PC：" & nCnt.ToString & "／" & .nIstS.ToString & "台）" & vbCrLf & vbCrLf & "設定してよろしいですか？"
            If ErrorDialog.n_MsgBox(2, q0Msg, q0Ttl, 30, True) <> vbOK Then Exit Sub

            ' Ensures the new entry starts on its own line when the stored list lacks a trailing
            ' CRLF.
            If qSkv <> "" AndAlso Not qSkv.EndsWith(vbCrLf) Then qSkv &= vbCrLf
            qSkv &= .qMyPc & vbTab & .qMacAdr & vbTab & q_Dte(-1, False, 11) & vbCrLf
            ' The list is read through the HTTP account folder and written through the FTP one, as
            ' chosen by qSky_Aco.
            If Not bSky_PutTxt(qSky_Aco(True) & .qNbx & ".skv", qSkv, nErr, qErr) Then
                q0Msg = "クラウド接続で、エラー（" & nErr.ToString & "）がありました" & vbCrLf & vbCrLf & qErr
                MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)
                Exit Sub
            End If
            ' The cache and row are recomputed from the uploaded text, so later checks see this PC
            ' without another download.
            .qClpXpm = qSkv
            .nAdmRow = nSky_XpmRow(qSkv, nCnt)
        End With

        q0Msg = "このPCを、使用許可PCに設定しました。"
        MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)

    End Sub

    ''' <summary>
    ''' The result depends only on whether nSky_XpmRow finds this PC's name and MAC in qXpm.
    ''' </summary>
    Public Function bSky_Adm(qXpm As String, nAdmRow As Integer) As Boolean     '使用許可PCか

        Dim nCnt As Integer

        bSky_Adm = (nSky_XpmRow(qXpm, nCnt) > 0)

    End Function

    ''' <summary>
    ''' Rewrites the account file by keeping every line except those starting with pwd= and
    ''' appending one new pwd= line. Local values change only after the upload succeeds.
    ''' </summary>
    Public Sub aSky_Xpw()       'パスワード変更

        Dim qNew As String
        Dim qSku As String = "", qOut As String = ""
        Dim nErr As Integer = 0, qErr As String = ""

        q0Ttl = "■ パスワード変更 ■"
        qNew = PasswordDialog.q_Pwd("新しいパスワードを入力してください。", q0Ttl, "", False)
        ' An empty first entry ends the routine without any message or change.
        If qNew = "" Then Exit Sub
        If PasswordDialog.q_Pwd("確認のため、新しいパスワードをもう一度入力してください。", q0Ttl, "", False) <> qNew Then
            q0Msg = "新しいパスワードが一致しません。" & vbCrLf & vbCrLf & "パスワードは変更していません。"
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 30, True)
            Exit Sub
        End If

        With o0App
            ' A failure in either the download or the upload falls through to the shared error
            ' message below, carrying the code from the step that failed.
            If bSky_GetTxt(qSky_Aco(False) & .qNbx & ".sku", qSku, nErr, qErr) Then
                For Each qLin As String In qSku.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                    If Not qLin.StartsWith("pwd=") Then qOut &= qLin & vbCrLf
                Next
                qOut &= "pwd=" & qNew & vbCrLf
                If bSky_PutTxt(qSky_Aco(True) & .qNbx & ".sku", qOut, nErr, qErr) Then
                    .qPwd = qNew
                    ' The remembered password is replaced only when one was already stored.
                    If .qPwdMry <> "" Then .qPwdMry = qNew      '記憶パスワードも更新
                    aZza_RegSet()
                    q0Msg = "パスワードを変更しました。"
                    MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)
                    Exit Sub
                End If
            End If
        End With

        q0Msg = "クラウド接続で、エラー（" & nErr.ToString & "）がありました" & vbCrLf & vbCrLf & qErr & vbCrLf & vbCrLf & "パスワードは変更していません。"
        MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)

    End Sub

    ''' <summary>
    ''' Uploads zero bytes over FTP, then downloads the same relative path over HTTP, timing each
    ''' step. Using qAppId and the MAC address in the file name gives each PC its own test file.
    ''' </summary>
    Public Sub aSky_Spd(qAppId As String)       '通信速度確認（256KB アップロード・ダウンロード）

        ' An upper bound of 262143 gives 262144 bytes, the 256 KB shown in the result.
        Dim bytDat(262143) As Byte
        Dim bytRet() As Byte = Nothing
        Dim qFil As String = "spd/" & qAppId & o0App.qMacAdr & ".tmp"
        Dim oSwt As New Diagnostics.Stopwatch
        Dim jUpl As Double, jDwl As Double
        Dim nErr As Integer = 0, qErr As String = ""

        q0Ttl = "■ 通信速度確認 ■"
        Cursor.Current = Cursors.WaitCursor

        oSwt.Start()
        If bSky_Upl(o0Sky.qFtpRot & qFil, o0Sky.qFtpLgi, o0Sky.qFtpPwd, bytDat, nErr, qErr) Then
            jUpl = oSwt.Elapsed.TotalSeconds
            oSwt.Restart()
            ' The download reads the same relative path under the HTTP root, so both roots must
            ' refer to the same storage.
            If bSky_Dwl(o0Sky.qUrlRot & qFil, bytRet, nErr, qErr) Then
                jDwl = oSwt.Elapsed.TotalSeconds
                Cursor.Current = Cursors.Default
                q0Msg = "弊社クラウドサーバーとの通信速度（256KB）" & vbCrLf & vbCrLf &
                        "アップロード：" & q_SkySpd(jUpl) & vbCrLf &
                        "ダウンロード：" & q_SkySpd(jDwl)
                MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 0, True)
                Exit Sub
            End If
        End If

        Cursor.Current = Cursors.Default
        q0Msg = "クラウド接続で、エラー（" & nErr.ToString & "）がありました" & vbCrLf & vbCrLf & qErr
        MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)

    End Sub

    ''' <summary>
    ''' Converts elapsed seconds to KB per second, and the 0.001 floor prevents division by zero.
    ''' Example: 0.5 seconds gives "512 KB/秒（500 ミリ秒）".
    ''' </summary>
    Private Function q_SkySpd(jSec As Double) As String

        q_SkySpd = (256 / Math.Max(jSec, 0.001)).ToString("#,##0") & " KB/秒（" & (jSec * 1000).ToString("#,##0") & " ミリ秒）"

    End Function

    '/*=========================================================================================*/
    Private Function bSky_LogAdd(qLin As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean     'ログ追記（<nbx または PC名>.log）

        Dim qLog As String = ""
        Dim qUrl As String

        With o0App
            ' The log file is named after the customer number, or after the PC name when there is
            ' none. The folder follows nKndPrd in the same way as qSky_Aco.
            qUrl = If(.nKndPrd = 2, o0Sky.qFtpSkyLog, o0Sky.qFtpEvrLog) & If(.qNbx <> "", .qNbx, .qMyPc) & ".log"
            ' Each entry is one comma-separated line: timestamp, message, customer number, PC name
            ' and MAC address.
            qLin = Now.ToString("yyyy/MM/dd HH:mm:ss") & ", " & qLin & ", " & .qNbx & ", " & .qMyPc & ", " & .qMacAdr & vbCrLf
        End With

        ' The log is read through its FTP address. A missing file (code 5) leaves qLog empty so a
        ' new log starts, and any other failure aborts. The whole log is then rewritten with the
        ' new line appended.
        If Not bSky_GetTxt(qUrl, qLog, nRetErr, qRetErr) AndAlso nRetErr <> 5 Then Return False

        Return bSky_PutTxt(qUrl, qLog & qLin, nRetErr, qRetErr)

    End Function

    ''' <summary>
    ''' The entry text is use&lt;nKnd&gt; followed by the version.
    ''' </summary>
    Public Function bSky_UseSttEnd2(nKnd As Integer, qVer As String, qNbx As String, n4 As Integer, n5 As Integer, qXpm As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean   '使用ログ

        bSky_UseSttEnd2 = bSky_LogAdd("use" & nKnd.ToString & ", " & qVer, nRetErr, qRetErr)

    End Function

    Public Function bSky_AcsUpl2(qAppId As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean    'アクセスログ

        ' The usage count mUseS appears in parentheses after the version.
        bSky_AcsUpl2 = bSky_LogAdd("acs, " & qAppId & " " & o0App.qVer & " (" & o0App.mUseS.ToString & ")", nRetErr, qRetErr)

    End Function

    ''' <summary>
    ''' Uploads one local file as qRemoteDir &amp; qFile. An empty backup folder for that server
    ''' gives code 2 without any request, and a local read failure gives code 1. Every failure is
    ''' reported here, so callers need only the result.
    ''' </summary>
    Public Function bSky_UplFilEch(nSvr As Integer, qRemoteDir As String, qLocalDir As String, qFile As String, ByRef nRetErr As Integer, ByRef qRetErr As String) As Boolean    'バックアップアップロード

        bSky_UplFilEch = False
        If o0SksA(nSvr).qFtpEvrBak = "" Then
            nRetErr = 2
            qRetErr = "バックアップサーバー（" & nSvr.ToString & "）がありません"
        Else
            Try
                ' The local file is read fully into memory before the upload starts.
                bSky_UplFilEch = bSky_Upl(qRemoteDir & qFile, o0SksA(nSvr).qFtpLgi, o0SksA(nSvr).qFtpPwd, IO.File.ReadAllBytes(qLocalDir & qFile), nRetErr, qRetErr)
            Catch ex As Exception
                nRetErr = 1
                qRetErr = ex.Message
            End Try
        End If

        If Not bSky_UplFilEch Then
            q0Msg = "クラウドへのバックアップで、エラー（" & nRetErr.ToString & "）がありました" & vbCrLf & vbCrLf & qRetErr
            q0Ttl = "■ クラウドエラー ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)
        End If

    End Function

End Module
