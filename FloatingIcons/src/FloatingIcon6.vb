Public Class FloatingIcon6
    ''' <summary>
    ''' Index into FrameCoordinates and the sheet writes; each icon class must use its own value.
    ''' </summary>
    Private Const z2Knd = 6
    Private o2MouPoint As New Point

    Private Sub mfx_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call aMfx_Prp()         'Set form property
    End Sub

    Private Sub mfx_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then  'Mouse press
            o2MouPoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub mfx_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then  'Mouse press
            ' The offset from the grab point keeps the cursor on the same spot of the icon; grab
            ' at (5,8), event at (12,8) moves Left by 7.
            Me.Left = Me.Left + (e.X - o2MouPoint.X)
            Me.Top = Me.Top + (e.Y - o2MouPoint.Y)
        End If
    End Sub

    Private Sub mfx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Call aMfx_SetCoo()
    End Sub

    Private Sub mfx_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Shown follows Load, so the loaded position is clamped and saved even before any drag.
        Call aMfx_SetCoo()
    End Sub

    Private Sub aMfx_Prp()
        Me.Width = 24 : Me.Height = 24
        Me.BackColor = ClickHelpers.GetMacroFrameBackColor(PatternPersistence.o1Set.nCboMfxBak)    'Back color
        Me.TopMost = True                                       'Always on top
        Me.Left = ClickHelpers.FrameCoordinates(z2Knd).nCooX : Me.Top = ClickHelpers.FrameCoordinates(z2Knd).nCooY     'Icon coordinates
        Call ClickHelpers.ApplyMfxOpacity(Me)                               'Set opacity
    End Sub

    Private Sub aMfx_SetCoo()
        ' Clamp before storing so memory and sheet hold the same values; a drop at Left -30 is
        ' stored as 1.
        If Me.Left < 1 Then Me.Left = 1
        If Me.Top < 1 Then Me.Top = 1
        ClickHelpers.FrameCoordinates(z2Knd).nCooX = Me.Left : ClickHelpers.FrameCoordinates(z2Knd).nCooY = Me.Top          'Icon coordinates
        With ClickHelpers.SpreadLinkState
            Call SpreadHelper.aXss_SetTxt(.SpreadAax, .nCooLft, z2Knd, ClickHelpers.FrameCoordinates(z2Knd).nCooX.ToString)
            Call SpreadHelper.aXss_SetTxt(.SpreadAax, .nCooTop, z2Knd, ClickHelpers.FrameCoordinates(z2Knd).nCooY.ToString)
        End With
    End Sub
End Class
