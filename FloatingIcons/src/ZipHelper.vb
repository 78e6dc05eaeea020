''' <summary>
''' Writes password-protected ZIP archives with DotNetZip and extracts them again. Both functions
''' take 1-based arrays, so element 0 is never read. Both report failure by returning False and
''' copying Err.Number and Err.Description into the optional ByRef arguments.
''' </summary>
Module ZipHelper
    '=========================================================
    '　モジュール名：ZipHelper
    '　処理　　　　：パスワード付き ZIP 圧縮・展開（DotNetZip）
    '=========================================================

    Public Function bXc1_ZipFilPak(nFil As Integer, qFil() As String, qFol As String, qPwd As String, qZipNme As String, qExt As String, Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        'qFol & qFil(1..nFil) → qFol & qZipNme & ".zip"
        Try
            Using oZip As New Ionic.Zip.ZipFile
                oZip.Password = qPwd
                ' WinZip AES-256 entries can only be opened by tools that support that encryption.
                oZip.Encryption = Ionic.Zip.EncryptionAlgorithm.WinZipAes256
                For ii As Integer = 1 To nFil
                    ' Each file is read whole into memory, and the entry is named by qFil(ii) as
                    ' given, so a relative folder part becomes the path inside the archive.
                    oZip.AddEntry(qFil(ii), IO.File.ReadAllBytes(qFol & qFil(ii)))
                Next ii
                oZip.Save(qFol & qZipNme & ".zip")
            End Using
            Return True
        Catch ex As Exception
            nRetErr = Err.Number : qRetErr = Err.Description
            Return False
        End Try
    End Function

    Public Function bXc1_ZipFilExp(nZip As Integer, qZip() As String, qFolOut As String, qPwd As String, Optional ByRef nRetErr As Integer = 0, Optional ByRef qRetErr As String = "") As Boolean
        'qZip(1..nZip)（フルパス）を qFolOut へ展開（上書き）。パスワード違い・破損は False
        Try
            ' The loop stops at the first archive that fails; files extracted from earlier
            ' archives stay in qFolOut.
            For ii As Integer = 1 To nZip
                Using oZip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(qZip(ii))
                    For Each oEnt As Ionic.Zip.ZipEntry In oZip
                        ' Existing files with the same name in qFolOut are replaced without a
                        ' prompt.
                        oEnt.ExtractWithPassword(qFolOut, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently, qPwd)
                    Next oEnt
                End Using
            Next ii
            Return True
        Catch ex As Exception
            nRetErr = Err.Number : qRetErr = Err.Description
            Return False
        End Try
    End Function

End Module
