''' <summary>
''' Checks for and installs newer releases, and checks that the running Windows version and build
''' fall within a supported range. b_Upx3 fetches a text manifest from qUrlFol and reads its ver=
''' and file= lines. When the manifest version is newer than qVer8 (judged by bUpx_New), it
''' downloads every listed file into a temp upd folder. Only after all downloads succeed does it
''' swap each file into the application folder. bSrt_WinVer reads the version and build from the
''' registry and compares them with inclusive bounds. Both functions show their dialogs by setting
''' the shared q0Msg and q0Ttl, then storing ErrorDialog.n_MsgBox's answer in MessageBoxResult.
''' </summary>
Module VersionChecker
    '=========================================================
    '　モジュール名：VersionChecker
    '　処理　　　　：最新版の確認・更新、対応Windowsバージョン確認
    '=========================================================

    Public Function b_Upx3(qUrlFol As String, qUpxFil As String, qVer8 As String, qExe As String, qAppNme As String, qMsgAdd As String, bMsg As Boolean) As Boolean
        '更新情報（ver=／file=）に新しいバージョンがあれば、更新して True（呼び出し元は終了）。qVer8 が "" のときは比較しない
        Dim qUpx As String = "", qVer As String = ""
        Dim qFil As New List(Of String)
        Dim bytDat() As Byte = Nothing
        Dim qFol As String = q_AppPth(True)
        Dim qUpd As String = o0App.qFolTmp & "upd\"
        Dim nErr As Integer = 0, qErr As String = ""

        ' False is the result of every early exit; only running to the end sets True.
        b_Upx3 = False

        ' The .old files are those renamed by an earlier update; a failed delete, for example one
        ' still locked, is ignored, so the glob picks it up again on the next call.
        For Each qOld As String In IO.Directory.GetFiles(qFol, "*.old")      '前回更新の旧ファイル削除
            Try
                IO.File.Delete(qOld)
            Catch ex As Exception
            End Try
        Next

        If Not bSky_GetTxt(qUrlFol & qUpxFil, qUpx, nErr, qErr) Then Exit Function
        ' Lines must be CRLF-separated; a later ver= line replaces an earlier one, and each file=
        ' line adds one name, duplicates included.
        For Each qLin As String In qUpx.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            If qLin.StartsWith("ver=") Then qVer = qLin.Substring(4).Trim
            If qLin.StartsWith("file=") Then qFil.Add(qLin.Substring(5).Trim)
        Next
        If qVer = "" OrElse qFil.Count = 0 Then Exit Function
        ' When qVer8 is empty, any manifest with a version and at least one file leads to an
        ' update.
        If qVer8 <> "" AndAlso Not bUpx_New(qVer, qVer8) Then Exit Function

        If bMsg Then
            q0Msg = qAppNme & "の新しいバージョン（" & qVer & "）があります。" & vbCrLf & vbCrLf & "これから更新します。" & qMsgAdd
            q0Ttl = "■ 最新版更新 ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)
        End If

        Try
            a_FolDelMak(qUpd)
            For Each qNme As String In qFil                                 'すべて取得してから置き換える
                ' A failed download throws before any file in qFol has been touched, so a download
                ' error leaves the installed files unchanged.
                If Not bSky_Dwl(qUrlFol & qNme, bytDat, nErr, qErr) Then Throw New Exception(qNme & "：" & qErr)
                IO.File.WriteAllBytes(qUpd & qNme, bytDat)
            Next
            For Each qNme As String In qFil                                 '使用中（qExe 等）は .old に名前変更
                ' The existing file is renamed to name.old rather than overwritten, and the new
                ' copy is then placed under the original name; an exception part-way leaves the
                ' names handled before it already replaced.
                If IO.File.Exists(qFol & qNme) Then IO.File.Move(qFol & qNme, qFol & qNme & ".old")
                IO.File.Copy(qUpd & qNme, qFol & qNme)
            Next
        Catch ex As Exception
            If bMsg Then
                q0Msg = "最新版更新で、エラーがありました。" & vbCrLf & vbCrLf & ex.Message
                q0Ttl = "■ 最新版更新 ■"
                MessageBoxResult = ErrorDialog.n_MsgBox(4, q0Msg, q0Ttl, 120, True)
            End If
            ' After an error the result stays False, so the caller keeps running the installed
            ' version.
            Exit Function
        End Try

        If bMsg Then
            q0Msg = qAppNme & "を バージョン " & qVer & " に更新しました。" & vbCrLf & vbCrLf & "一度終了しますので、お手数ですが 再度起動してください。"
            q0Ttl = "■ 最新版更新 ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(1, q0Msg, q0Ttl, 30, True)
        End If

        b_Upx3 = True

    End Function

    Private Function bUpx_New(qVer As String, qVer8 As String) As Boolean      'qVer が qVer8 より新しい（数字部分を順に比較）

        Dim qNew() As String = qVer.Split("."c)
        Dim qOld() As String = qVer8.Split("."c)

        ' Only the parts both strings have are compared, and Val reads leading digits ("a" gives
        ' 0). Example: "6.1" against "6.0.9" differs at index 1 (1 > 0), so it is newer; "6.0.1"
        ' against "6.0" matches on both shared parts and returns False.
        For nLix As Integer = 0 To Math.Min(qNew.Length, qOld.Length) - 1
            If Val(qNew(nLix)) <> Val(qOld(nLix)) Then Return Val(qNew(nLix)) > Val(qOld(nLix))
        Next

        Return False

    End Function

    Public Function bSrt_WinVer(jVerL As Decimal, jVerH As Decimal, nBldL As Integer, nBldH As Integer, qAppNme As String, qOsx As String, bMsg As Boolean, qUrlQst As String) As Boolean
        '対応Windowsバージョン・ビルド番号の範囲内なら True。Windows 以外（Mono 等）は確認するバージョンがないので True
        Dim jVer As Decimal, nBld As Integer

        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Return True

        Using oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
            ' Major plus minor divided by 10; for example, major 6 and minor 1 give 6.1. When a
            ' registry value is absent, the value from Environment.OSVersion is used instead.
            jVer = CDec(oKey.GetValue("CurrentMajorVersionNumber", Environment.OSVersion.Version.Major)) + CDec(oKey.GetValue("CurrentMinorVersionNumber", Environment.OSVersion.Version.Minor)) / 10D
            nBld = n_Cchg(CStr(oKey.GetValue("CurrentBuildNumber", Environment.OSVersion.Version.Build.ToString)))
        End Using

        ' All four bounds are inclusive, and the version and the build must both be in range.
        If jVer >= jVerL AndAlso jVer <= jVerH AndAlso nBld >= nBldL AndAlso nBld <= nBldH Then Return True

        If bMsg Then
            q0Msg = "このWindows（バージョン " & jVer.ToString & "、ビルド " & nBld.ToString & "）は、" & qAppNme & "の対応外です。" & vbCrLf & vbCrLf &
                    "対応OS：" & qOsx & vbCrLf & vbCrLf &
                    "ご不明な点は、弊社までお問い合わせください。" & vbCrLf & qUrlQst
            q0Ttl = "■ 対応OS ■"
            MessageBoxResult = ErrorDialog.n_MsgBox(3, q0Msg, q0Ttl, 120, True)
        End If

        Return False

    End Function

End Module
