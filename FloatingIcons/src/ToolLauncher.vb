' Routes a short string key to one tool action: opening a modal dialog, showing or hiding one of
' sixteen long-lived floating forms, or starting an external tool process. LaunchTool is the only
' public entry point, and each case hands off to a private helper. A key with no matching case
' does nothing. The sixteen slot forms are created once with the module and reused, so their state
' survives between calls. Most dialogs are built fresh and disposed after each use, while AapForm,
' AarForm and AasForm are supplied from outside and kept between uses.
Option Strict Off
Option Explicit On

Module ToolLauncher
    '*-----------------------------------------------------------------------------
    '* 定義
    '*-----------------------------------------------------------------------------
    Public ToggleFormSlot01 As New FloatingIcon1
    Public ToggleFormSlot02 As New FloatingIcon2
    Public ToggleFormSlot03 As New FloatingIcon3
    Public ToggleFormSlot04 As New FloatingIcon4
    Public ToggleFormSlot05 As New FloatingIcon5
    Public ToggleFormSlot06 As New FloatingIcon6
    Public ToggleFormSlot07 As New FloatingIcon7
    Public ToggleFormSlot08 As New FloatingIcon8
    Public ToggleFormSlot09 As New FloatingIcon09
    Public ToggleFormSlot10 As New FloatingIcon10
    Public ToggleFormSlot11 As New FloatingIcon11
    Public ToggleFormSlot12 As New FloatingIcon12
    Public ToggleFormSlot13 As New FloatingIcon13
    Public ToggleFormSlot14 As New FloatingIcon14
    Public ToggleFormSlot15 As New FloatingIcon15
    ''' <summary>
    ''' Slot 16 holds a different form type from slots 1 to 15, but it is toggled the same way, by
    ''' passing nKnd 16 with key "mfx".
    ''' </summary>
    Public ToggleFormSlot16 As New FloatingWidget
    ''' <summary>
    ''' These three forms are not created in this module. A caller must assign each one before
    ''' launching its key ("aap1", "aar1" or "aas1"), otherwise the With block in the matching
    ''' helper works on Nothing and fails when it sets Cursor.
    ''' </summary>
    Public AapForm As System.Windows.Forms.Form
    Public AarForm As System.Windows.Forms.Form
    Public AasForm As System.Windows.Forms.Form
    ''' <summary>
    ''' Compares qKnd with each literal key. nKnd and bShow are read only for "mfx", and every other
    ''' key ignores them. Dialog keys block until the dialog closes because their helpers call
    ''' ShowDialog, while "mfx", "ExeClk" and "ExeTme" return straight away. Example:
    ''' LaunchTool("ver1") opens a new AboutForm modally, and LaunchTool("mfx", 5, True) shows
    ''' ToggleFormSlot05.
    ''' </summary>
    Public Sub LaunchTool(ByVal qKnd As String, Optional ByVal nKnd As Integer = 0, Optional ByVal bShow As Boolean = False)
        '*************************
        Select Case qKnd           '
            '*************************
        Case "aap1"
            aZzb_Aap1()
            '*************************
        Case "aar1"
            aZzb_Aar1()
            '*************************
        Case "aas1"
            aZzb_Aas1()
            '*************************
        Case "coo1"
            aZzb_Coo1()
            '*************************
        Case "fre1"
            aZzb_Fre1()
            '*************************
        Case "fst1"
            aZzb_Fst1()
            '*************************
        Case "fst2"
            aZzb_Fst2()
            '*************************
        Case "kye1"
            aZzb_Kye1()
            '*************************
        Case "kye2"
            aZzb_Kye2()
            '*************************
        Case "mfx"
            ' Both optional arguments matter here. LaunchTool("mfx", 5) hides slot 5 because bShow
            ' defaults to False, and a call that leaves nKnd at its default of 0 matches no slot
            ' in aZzb_Mfx and changes nothing.
            aZzb_Mfx(nKnd, bShow)
            '*************************
        Case "mve1"
            aZzb_Mve1()
            '*************************
        Case "rnd1"
            aZzb_Rnd1()
            '*************************
        Case "set1"
            aZzb_Set1()
            '*************************
        Case "ver1"
            aZzb_Ver1()

            '*************************
        Case "ExeClk"
            aZzb_ExeClk()
            '*************************
        Case "ExeTme"
            aZzb_ExeTme()
            '*************************
        End Select                 '
        '*************************
    End Sub
    ''' <summary>
    ''' Unlike the dialog helpers further down, this one neither creates nor disposes the form. The
    ''' same AapForm instance, with whatever it holds, is shown again on the next "aap1" call.
    ''' </summary>
    Private Sub aZzb_Aap1()
        With AapForm
            ' The cursor is set before ShowDialog because that call does not return until the
            ' dialog closes, so an assignment placed after it would have no effect while the
            ' dialog is open.
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Same pattern as aZzb_Aap1, using the externally assigned AarForm. It must not be disposed
    ''' elsewhere between calls, or the next ShowDialog fails.
    ''' </summary>
    Private Sub aZzb_Aar1()
        With AarForm
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Same pattern as aZzb_Aap1, using the externally assigned AasForm.
    ''' </summary>
    Private Sub aZzb_Aas1()
        With AasForm
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            .ShowDialog()
        End With
    End Sub
    Private Sub aZzb_Coo1()
        ' A new instance on every call means no field values carry over from an earlier opening of
        ' this dialog.
        Dim dialog As CoordinateEditForm = New CoordinateEditForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        ' Windows Forms does not dispose a form shown with ShowDialog when it closes, only hides
        ' it. This explicit Dispose releases each short-lived instance once the modal call
        ' returns.
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Fre1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for FreeEditionForm.
        Dim dialog As FreeEditionForm = New FreeEditionForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Fst1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for StartupForm.
        Dim dialog As StartupForm = New StartupForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Fst2()
        ' Same create, show and dispose sequence as aZzb_Coo1, for InitialMenuForm.
        Dim dialog As InitialMenuForm = New InitialMenuForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Kye1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for KeyPressForm.
        Dim dialog As KeyPressForm = New KeyPressForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Kye2()
        ' Same create, show and dispose sequence as aZzb_Coo1, for KeyAssignForm.
        Dim dialog As KeyAssignForm = New KeyAssignForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    ''' <summary>
    ''' Chooses a slot by nKnd, where 1 to 16 map to ToggleFormSlot01 to ToggleFormSlot16, and shows
    ''' or hides it according to bShow. Any other nKnd, including 0 or a negative value, matches no
    ''' case and returns without touching a form.
    ''' </summary>
    Private Sub aZzb_Mfx(ByVal nKnd As Integer, ByVal bShow As Boolean)
        ' These constants have no As clause, so each takes the Boolean type of its value. The
        ' inner Case arms on True and False therefore cover every possible bShow.
        Const sKnd_y = True
        Const sKnd_n = False
        '*************************
        Select Case nKnd
            '*************************
        Case 1
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot01
                    ' Show is modeless, so control returns to the caller straight away and the
                    ' floating form stays open beside the rest of the application.
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot01
                    ' Hide keeps the instance and its state in memory, so the next Show brings
                    ' back the same form instead of a new one.
                    .Hide()
                End With
                '*************************
            End Select
            '**************
        Case 2
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                ' Each numbered case repeats slot 1's pattern with its own slot field. A new slot
                ' needs its own field, its own case here, and no change to LaunchTool.
                With ToggleFormSlot02
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot02
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 3
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot03
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot03
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 4
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot04
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot04
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 5
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot05
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot05
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 6
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot06
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot06
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 7
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot07
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot07
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 8
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot08
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot08
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 9
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot09
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot09
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 10
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot10
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot10
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 11
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot11
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot11
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 12
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot12
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot12
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 13
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot13
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot13
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 14
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot14
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot14
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 15
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                With ToggleFormSlot15
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot15
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        Case 16
            '*************************
            Select Case bShow
                '*************************
            Case sKnd_y
                ' Slot 16 is toggled exactly like the numbered FloatingIcon slots, even though its
                ' type differs.
                With ToggleFormSlot16
                    .Show()
                End With
                '*************************
            Case sKnd_n
                With ToggleFormSlot16
                    .Hide()
                End With
                '*************************
            End Select
            '*************************
        End Select
        '*************************
    End Sub
    Private Sub aZzb_Mve1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for CursorMoveForm.
        Dim dialog As CursorMoveForm = New CursorMoveForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Rnd1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for RandomClickForm.
        Dim dialog As RandomClickForm = New RandomClickForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Set1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for SetDialog.
        Dim dialog As SetDialog = New SetDialog()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub
    Private Sub aZzb_Ver1()
        ' Same create, show and dispose sequence as aZzb_Coo1, for AboutForm.
        Dim dialog As AboutForm = New AboutForm()
        dialog.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dialog.ShowDialog()
        dialog.Dispose()
    End Sub

    '*-----------------------------------------------------------------------------
    '* クリックテスト
    '*-----------------------------------------------------------------------------
    Private Sub aZzb_ExeClk()
        ' Starts the click-test tool as a separate process and does not wait for it. The argument
        ' z1AppId is passed on its command line.
        '*************************
        Try                        '
            '*************************
            ' The file name is appended directly to the q_AppPth(True) result, so that result must
            ' already end with a path separator. A missing executable or a refused start throws
            ' here and is handled below.
            System.Diagnostics.Process.Start(CommonUtil.q_AppPth(True) + ClickExeName, z1AppId)
            '*************************
        Catch ex As System.Exception
            '*************************
            CommonUtil.q0Msg = "「クリックテスト」ツール起動で、エラーが発生しました。" + vbCrLf + vbCrLf +
                          "エラー（" + Err.Number.ToString + "）：" + Err.Description
            ' Inside a Catch block the VB Err object reflects the caught exception, so Err.Number
            ' and Err.Description above describe this failure. q0Msg and q0Ttl are shared
            ' CommonUtil fields, so each error overwrites whatever they held before.
            CommonUtil.q0Ttl = "■ 「クリックテスト」エラー ■"
            ' The error dialog's return value is stored in the shared CommonUtil.MessageBoxResult
            ' field. This helper does not read it and makes no second attempt to start the
            ' process.
            CommonUtil.MessageBoxResult = My.Forms.ErrorDialog.n_MsgBox(4, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
            '*************************
        End Try                    '
        '*************************
    End Sub
    '*-----------------------------------------------------------------------------
    '* 時刻同期
    '*-----------------------------------------------------------------------------
    Private Sub aZzb_ExeTme()
        ' Same flow as aZzb_ExeClk, for the time-sync tool. Only the executable name and the
        ' message text differ.
        '*************************
        Try                        '
            '*************************
            System.Diagnostics.Process.Start(CommonUtil.q_AppPth(True) + TimeExeName, z1AppId)
            '*************************
        Catch ex As System.Exception
            '*************************
            CommonUtil.q0Msg = "「時刻同期」ツール起動で、エラーが発生しました。" + vbCrLf + vbCrLf +
                          "エラー（" + Err.Number.ToString + "）：" + Err.Description
            ' As in aZzb_ExeClk, the title and message go through the same shared CommonUtil
            ' fields and overwrite any earlier values.
            CommonUtil.q0Ttl = "■ 「時刻同期」エラー ■"
            ' As in aZzb_ExeClk, the dialog result is stored for other code, and nothing here acts
            ' on it.
            CommonUtil.MessageBoxResult = My.Forms.ErrorDialog.n_MsgBox(4, CommonUtil.q0Msg, CommonUtil.q0Ttl, 30, True)
            '*************************
        End Try                    '
        '*************************
    End Sub
End Module
