Imports rtaGlassEffectsLib
Public Class Form4
    Private WithEvents Glass As New rtaGlassEffect
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'only a thick top bar, as a glass title bar
        Glass.TopBarSize = 60
        ' The other three bar sizes keep their default of 0, so only the top 60 pixels of the
        ' client area are painted black for glass.
        If rtaGlassEffect.GlassEnabled Then
            Glass.ShowEffect(Me, lblTitle)
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the bar when composition comes back on.
    ''' </summary>
    Private Sub Glass_GlassEffectEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectEnabled
        Glass.ShowEffect(Me, lblTitle)
    End Sub
End Class
