''' <summary>
''' Shows a grid of numeric-keypad and keyboard keys and records the key the user clicks in the
''' shared ClickHelpers.KeyState, then closes. Load styles the form and grid through aKye_Prp, and
''' Shown positions the form and gives focus to the close button. A click on a grid cell button is
''' turned into one-based column and row numbers, which aKye_BtnKye maps to a display text and a
''' Windows virtual-key code. The clear button stores an empty assignment instead, and the close
''' button leaves KeyState as it was.
''' </summary>
Public Class KeyAssignForm
    Private Const z2FrmTtl As String = "キー割り当て"
    Private Const z2FrmMsg As String = "　割り当てるキーをクリックしてください。"

    Private Sub KeyAssignForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CommonUtil.a_FrmHid(Me, True)

        ' Setup runs in Load, before the form is first shown, so the title, pattern label and grid
        ' styling are in place by the time Shown positions the form.
        Call aKye_Prp()
    End Sub

    Private Sub KeyAssignForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Positioning waits for Shown, after Load has finished preparing the form and its grid.
        Call CommonUtil.a_FrmCtr(Me, False)
        ' Focus goes to the close button rather than the grid, so pressing Enter right away closes
        ' the form without assigning a key.
        BtnClo1.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub KeySpread_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles KeySpread.ButtonClicked
        With e
            ' Spread reports zero-based Column and Row, but the mapping in aKye_BtnKye is
            ' one-based, so both are shifted by one; a button at column index 5, row index 0
            ' becomes column 6, row 1, the [A] key.
            Call aKye_BtnKye(.Column + 1, .Row + 1)
        End With
    End Sub

    Private Sub BtnClo1_Click(sender As Object, e As EventArgs) Handles BtnClo1.Click
        ' Closing here writes nothing to KeyState, so IsEntered and the stored key keep the values
        ' they had when the form opened.
        Call Me.Close()
    End Sub

    Private Sub BtnCls1_Click(sender As Object, e As EventArgs) Handles BtnCls1.Click
        Call aKye_Cls()
    End Sub

    ''' <summary>
    ''' Maps a one-based grid position to a key label and virtual-key code, stores both in
    ''' ClickHelpers.KeyState and closes the form. Columns 1 and 2 hold the numeric keypad and
    ''' columns 6 to 9 the main keyboard, with one key per row.
    ''' </summary>
    Private Sub aKye_BtnKye(nCol As Integer, nRow As Integer)

        With ClickHelpers.KeyState
            ' IsEntered is set before the lookup, so it becomes True even when the position
            ' matches no case; for columns 3 to 5, or row 11 of column 1, ContentText and KeyCode
            ' keep their earlier values.
            .IsEntered = True

            ' Columns 1 to 5 form the keypad group and every other column falls to the keyboard
            ' group; within each group only the listed columns assign a key.
            Select Case nCol
                Case 1 To 5
                    Select Case nCol
                        Case 1          'テンキーの1列目
                            ' Keypad digit codes run from &H60 for 0 to &H69 for 9, so rows 1 to 9
                            ' map to digits 1 to 9 and row 10 holds 0; for example, row 3 gives
                            ' &H63.
                            Select Case nRow
                                Case 1
                                    .ContentText = "テンキーの[1]"
                                    .KeyCode = &H61
                                Case 2
                                    .ContentText = "テンキーの[2]"
                                    .KeyCode = &H62
                                Case 3
                                    .ContentText = "テンキーの[3]"
                                    .KeyCode = &H63
                                Case 4
                                    .ContentText = "テンキーの[4]"
                                    .KeyCode = &H64
                                Case 5
                                    .ContentText = "テンキーの[5]"
                                    .KeyCode = &H65
                                Case 6
                                    .ContentText = "テンキーの[6]"
                                    .KeyCode = &H66
                                Case 7
                                    .ContentText = "テンキーの[7]"
                                    .KeyCode = &H67
                                Case 8
                                    .ContentText = "テンキーの[8]"
                                    .KeyCode = &H68
                                Case 9
                                    .ContentText = "テンキーの[9]"
                                    .KeyCode = &H69
                                Case 10
                                    .ContentText = "テンキーの[0]"
                                    .KeyCode = &H60
                            End Select
                        Case 2          'テンキーの2列目
                            ' The operator rows follow display order, not code order, so row 1 is
                            ' [+] with &H6B while row 3 is [*] with &H6A.
                            Select Case nRow
                                Case 1
                                    .ContentText = "テンキーの[+]"
                                    .KeyCode = &H6B
                                Case 2
                                    .ContentText = "テンキーの[-]"
                                    .KeyCode = &H6D
                                Case 3
                                    .ContentText = "テンキーの[*]"
                                    .KeyCode = &H6A
                                Case 4
                                    .ContentText = "テンキーの[/]"
                                    .KeyCode = &H6F
                            End Select
                    End Select

                Case Else
                    Select Case nCol
                        Case 6          'キーボードの1列目
                            ' Letter codes equal the ASCII codes of the uppercase letters, so
                            ' column 6 row r gives &H40 + r (row 4 is D at &H44), and column 7
                            ' continues with &H4D + r.
                            Select Case nRow
                                Case 1
                                    .ContentText = "キーボードの[A]"
                                    .KeyCode = &H41
                                Case 2
                                    .ContentText = "キーボードの[B]"
                                    .KeyCode = &H42
                                Case 3
                                    .ContentText = "キーボードの[C]"
                                    .KeyCode = &H43
                                Case 4
                                    .ContentText = "キーボードの[D]"
                                    .KeyCode = &H44
                                Case 5
                                    .ContentText = "キーボードの[E]"
                                    .KeyCode = &H45
                                Case 6
                                    .ContentText = "キーボードの[F]"
                                    .KeyCode = &H46
                                Case 7
                                    .ContentText = "キーボードの[G]"
                                    .KeyCode = &H47
                                Case 8
                                    .ContentText = "キーボードの[H]"
                                    .KeyCode = &H48
                                Case 9
                                    .ContentText = "キーボードの[I]"
                                    .KeyCode = &H49
                                Case 10
                                    .ContentText = "キーボードの[J]"
                                    .KeyCode = &H4A
                                Case 11
                                    .ContentText = "キーボードの[K]"
                                    .KeyCode = &H4B
                                Case 12
                                    .ContentText = "キーボードの[L]"
                                    .KeyCode = &H4C
                                Case 13
                                    .ContentText = "キーボードの[M]"
                                    .KeyCode = &H4D
                            End Select
                        Case 7          'キーボードの2列目
                            Select Case nRow
                                Case 1
                                    .ContentText = "キーボードの[N]"
                                    .KeyCode = &H4E
                                Case 2
                                    .ContentText = "キーボードの[O]"
                                    .KeyCode = &H4F
                                Case 3
                                    .ContentText = "キーボードの[P]"
                                    .KeyCode = &H50
                                Case 4
                                    .ContentText = "キーボードの[Q]"
                                    .KeyCode = &H51
                                Case 5
                                    .ContentText = "キーボードの[R]"
                                    .KeyCode = &H52
                                Case 6
                                    .ContentText = "キーボードの[S]"
                                    .KeyCode = &H53
                                Case 7
                                    .ContentText = "キーボードの[T]"
                                    .KeyCode = &H54
                                Case 8
                                    .ContentText = "キーボードの[U]"
                                    .KeyCode = &H55
                                Case 9
                                    .ContentText = "キーボードの[V]"
                                    .KeyCode = &H56
                                Case 10
                                    .ContentText = "キーボードの[W]"
                                    .KeyCode = &H57
                                Case 11
                                    .ContentText = "キーボードの[X]"
                                    .KeyCode = &H58
                                Case 12
                                    .ContentText = "キーボードの[Y]"
                                    .KeyCode = &H59
                                Case 13
                                    .ContentText = "キーボードの[Z]"
                                    .KeyCode = &H5A
                            End Select
                        Case 8          'キーボードの3列目
                            ' Top-row digits use their ASCII codes &H30 to &H39, with 0 placed in
                            ' row 10 as in the keypad column.
                            Select Case nRow
                                Case 1
                                    .ContentText = "キーボードの[1]"
                                    .KeyCode = &H31
                                Case 2
                                    .ContentText = "キーボードの[2]"
                                    .KeyCode = &H32
                                Case 3
                                    .ContentText = "キーボードの[3]"
                                    .KeyCode = &H33
                                Case 4
                                    .ContentText = "キーボードの[4]"
                                    .KeyCode = &H34
                                Case 5
                                    .ContentText = "キーボードの[5]"
                                    .KeyCode = &H35
                                Case 6
                                    .ContentText = "キーボードの[6]"
                                    .KeyCode = &H36
                                Case 7
                                    .ContentText = "キーボードの[7]"
                                    .KeyCode = &H37
                                Case 8
                                    .ContentText = "キーボードの[8]"
                                    .KeyCode = &H38
                                Case 9
                                    .ContentText = "キーボードの[9]"
                                    .KeyCode = &H39
                                Case 10
                                    .ContentText = "キーボードの[0]"
                                    .KeyCode = &H30
                            End Select
                        Case 9          'キーボードの4列目
                            ' Apart from the space bar in row 8 (&H20), these rows use
                            ' layout-dependent OEM virtual-key codes, so each label names the key
                            ' as printed on the layout the labels assume.
                            Select Case nRow
                                Case 1
                                    .ContentText = "キーボードの[@]"
                                    .KeyCode = &HC0
                                Case 2
                                    .ContentText = "キーボードの[[]"
                                    .KeyCode = &HDB
                                Case 3
                                    .ContentText = "キーボードの[]]"
                                    .KeyCode = &HDD
                                Case 4
                                    .ContentText = "キーボードの[;]"
                                    .KeyCode = &HBB
                                Case 5
                                    .ContentText = "キーボードの[:]"
                                    .KeyCode = &HBA
                                Case 6
                                    .ContentText = "キーボードの[,]"
                                    .KeyCode = &HBC
                                Case 7
                                    .ContentText = "キーボードの[.]"
                                    .KeyCode = &HBE
                                Case 8
                                    .ContentText = "キーボードの[空白]"
                                    .KeyCode = &H20
                                Case 9
                                    .ContentText = "キーボードの[/]"
                                    .KeyCode = &HBF
                                Case 10
                                    .ContentText = "キーボードの[＼]"
                                    .KeyCode = &HE2
                            End Select
                    End Select

            End Select
        End With

        ' The form closes after every grid button click, including clicks that matched no key.
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Stores an empty assignment, an empty label with KeyCode 0, and still sets IsEntered to True,
    ''' so clearing counts as a choice, unlike closing with BtnClo1.
    ''' </summary>
    Private Sub aKye_Cls()

        With ClickHelpers.KeyState
            .IsEntered = True
            .ContentText = ""
            .KeyCode = 0
        End With

        Call Me.Close()
    End Sub

    Private Sub aKye_Prp()

        ' The title and instruction constants are passed to ApplyFormStyle together with
        ' StatusLabel.
        Call ClickHelpers.ApplyFormStyle(Me, StatusLabel, z2FrmTtl, z2FrmMsg)

        ' The pattern number is appended as text, so a PatternIndex of 2 shows as パターン－2.
        PatternLabel.Text = "パターン－" & ClickHelpers.KeyState.PatternIndex

        Call SpreadHelper.aXss_Ini(KeySpread, 1, True, True, True, False, False, False, False, True, True)

        Call ClickHelpers.ApplySpreadColors(KeySpread, 1, 1)

        ' TopMost keeps the form above ordinary windows while the user picks a key.
        Me.TopMost = True
    End Sub
End Class
