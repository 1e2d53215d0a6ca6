' Opens three other forms on load, then applies a glass effect to this form only when the system
' reports glass as enabled, passing lblTitle and PictureBox1 along. One shared Glass object holds
' the four bar sizes. Each trackbar sets one size, reapplies the effect and shows the value in a
' label. Glass events report when the system turns glass off or on.
Imports rtaGlassEffectsLib
Public Class Form1
    Private WithEvents Glass As New rtaGlassEffect
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frm2 As New Form2 'here I am displaying 3 other forms
        Dim frm3 As New Form3
        Dim frm4 As New Form4
        frm2.Show()
        frm3.Show()
        frm4.Show()
        ' If glass is off at load, no effect is applied until the GlassEffectEnabled handler runs.
        If rtaGlassEffect.GlassEnabled Then 'make sure the effect is enabled
            'the sizes can depend of each form, so go ahead and modify these as you like
            Glass.TopBarSize = 90
            Glass.ShowEffect(Me, lblTitle, PictureBox1)
        End If
    End Sub
    Private Sub trkTop_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkTop.Scroll
        Glass.TopBarSize = trkTop.Value
        ' Reapplying with only the form keeps the sizes set by the other trackbars, since all four
        ' live on the same Glass object.
        Glass.ShowEffect(Me)
        lblTop.Text = trkTop.Value.ToString()
    End Sub
    Private Sub trkBottom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkBottom.Scroll
        Glass.BottomBarSize = trkBottom.Value
        Glass.ShowEffect(Me)
        lblBottom.Text = trkBottom.Value.ToString()
    End Sub
    Private Sub trkRight_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkRight.Scroll
        Glass.RightBarSize = trkRight.Value
        Glass.ShowEffect(Me)
        lblRight.Text = trkRight.Value.ToString()
    End Sub
    Private Sub trkLeft_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkLeft.Scroll
        Glass.LeftBarSize = trkLeft.Value
        Glass.ShowEffect(Me)
        lblLeft.Text = trkLeft.Value.ToString()
    End Sub
    Private Sub Glass_GlassEffectDisabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectDisabled
        MsgBox("The glass effect has been disabled on this system", MsgBoxStyle.Critical)
    End Sub
    Private Sub Glass_GlassEffectEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectEnabled
        ' Resets the top bar to the load-time 90, overwriting any trkTop value, while the other
        ' three sizes stay as last set.
        Glass.TopBarSize = 90
        Glass.ShowEffect(Me, lblTitle, PictureBox1)
        MsgBox("The glass effect has been enabled on this system", MsgBoxStyle.Information)
    End Sub
End Class
