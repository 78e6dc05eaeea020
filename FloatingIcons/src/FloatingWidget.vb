''' <summary>
''' An always-on-top 24 by 24 form that the user drags with the left mouse button. On load it takes
''' its colour, opacity and saved position from shared settings, reading the position from
''' coordinate slot 16. When shown, and after each mouse release, it clamps its position to at least
''' 1,1, saves it back to that slot and writes X and Y as text through SpreadHelper.
''' </summary>
Public Class FloatingWidget
#Region "Const, Var"
  Const z2Knd As Int32 = 16
  ''' <summary>
  ''' Cursor position inside the form at the last left press; MouseMove shifts the form by the
  ''' cursor's offset from it.
  ''' </summary>
  Dim o2MouPoint As New Point
#End Region

#Region "Evt"
  Private Sub mfx_Load(sender As Object, e As EventArgs) Handles Me.Load
    aMfx_Prp()

  End Sub
  Private Sub mfx_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
    If (e.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left Then
      o2MouPoint = New Point(e.X, e.Y)
    End If
  End Sub
  Private Sub mfx_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
    If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
      ' Pressed at (5,5) and now at (9,7): the form moves 4 right and 2 down.
      Me.Left = Me.Left + (e.X - o2MouPoint.X)
      Me.Top = Me.Top + (e.Y - o2MouPoint.Y)
    End If

  End Sub
  Private Sub mfx_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
    aMfx_SetCoo()
  End Sub
  Private Sub mfx_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    aMfx_SetCoo()

  End Sub
#End Region

#Region "A"
  Private Sub aMfx_Prp()
    Me.Width = 24
    Me.Height = 24

    Me.BackColor = ClickHelpers.GetMacroFrameBackColor(PatternPersistence.o1Set.nCboMfxBak)


    Me.TopMost = True
    '------------
    Me.Left = ClickHelpers.FrameCoordinates(z2Knd).nCooX
    Me.Top = ClickHelpers.FrameCoordinates(z2Knd).nCooY

    ClickHelpers.ApplyMfxOpacity(Me)

  End Sub
  Private Sub aMfx_SetCoo()
    ' Clamping before saving keeps the stored coordinates at 1 or more after a drag past the top
    ' or left edge.
    If Me.Left < 1 Then
      Me.Left = 1
    End If
    If Me.Top < 1 Then
      Me.Top = 1
    End If

    ClickHelpers.FrameCoordinates(z2Knd).nCooX = Me.Left
    ClickHelpers.FrameCoordinates(z2Knd).nCooY = Me.Top

    With ClickHelpers.SpreadLinkState
      SpreadHelper.aXss_SetTxt(.SpreadAax, .nCooLft, z2Knd, ClickHelpers.FrameCoordinates(z2Knd).nCooX.ToString)
      SpreadHelper.aXss_SetTxt(.SpreadAax, .nCooTop, z2Knd, ClickHelpers.FrameCoordinates(z2Knd).nCooY.ToString)
    End With

  End Sub
#End Region

End Class
