Imports rtaGlassEffectsLib
Public Class Form3
    Private WithEvents Glass As New rtaGlassEffect
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'a frame of glass of the same width on every side
        Glass.TopBarSize = 40
        Glass.BottomBarSize = 40
        Glass.LeftBarSize = 40
        Glass.RightBarSize = 40
        ' ShowEffect already returns at once when composition is off, so this check only skips the
        ' call; the handler below brings the 40-pixel frame and title back when composition
        ' returns.
        If rtaGlassEffect.GlassEnabled Then
            Glass.ShowEffect(Me, lblTitle)
        End If
    End Sub

    Private Sub Glass_GlassEffectEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectEnabled
        Glass.ShowEffect(Me, lblTitle)
    End Sub
End Class
