Imports rtaGlassEffectsLib
Public Class Form2
    Private WithEvents Glass As New rtaGlassEffect
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'with that form, I will use a thicker top and bottom bars, a smaller left bar and a big right bar
        Glass.TopBarSize = 90
        Glass.BottomBarSize = 10
        Glass.LeftBarSize = 10
        Glass.RightBarSize = 80
        If rtaGlassEffect.GlassEnabled Then
            Glass.ShowEffect(Me, lblTitle, PictureBox1)
        End If
    End Sub

    Private Sub Glass_GlassEffectEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectEnabled
        Glass.ShowEffect(Me, lblTitle, PictureBox1)
    End Sub

    ''' <summary>
    ''' With ControlBox turned off, this picture stands in as the close button.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Close()
    End Sub
End Class
