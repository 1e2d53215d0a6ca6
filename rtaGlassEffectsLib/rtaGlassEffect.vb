''' <summary>
''' Extends a form's glass frame into its client area and draws a title and a picture on that glass.
''' </summary>
Public Class rtaGlassEffect
    Private Const WM_DWMCOMPOSITIONCHANGED As Integer = &H31E

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure MARGINS
        Public Left, Right, Top, Bottom As Integer
    End Structure

    <DllImport("dwmapi.dll")> _
    Private Shared Function DwmIsCompositionEnabled(ByRef enabled As Boolean) As Integer
    End Function

    <DllImport("dwmapi.dll")> _
    Private Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef margins As MARGINS) As Integer
    End Function

    Public Event GlassEffectEnabled As EventHandler
    Public Event GlassEffectDisabled As EventHandler

    Public Property TopBarSize As Integer
    Public Property BottomBarSize As Integer
    Public Property LeftBarSize As Integer
    Public Property RightBarSize As Integer

    Private WithEvents GlassForm As Form
    Private GlassTitle As Label
    Private GlassPicture As PictureBox
    Private Watcher As CompositionWatcher
    'the margins DWM was last given, Nothing while no glass is shown
    Private Shown As MARGINS?

    ''' <summary>
    ''' Whether desktop composition is on; False where there is no DWM at all.
    ''' </summary>
    Public Shared ReadOnly Property GlassEnabled As Boolean
        Get
            Dim enabled As Boolean
            Try
                Return DwmIsCompositionEnabled(enabled) = 0 AndAlso enabled
            Catch ex As DllNotFoundException
                Return False
            Catch ex As EntryPointNotFoundException
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Extends the glass by the four bar sizes and draws the title and picture on it, in place of
    ''' the controls. Called with the form alone, it keeps the title and picture given before.
    ''' </summary>
    Public Sub ShowEffect(ByVal form As Form, Optional ByVal title As Label = Nothing, Optional ByVal picture As PictureBox = Nothing)
        If Not GlassEnabled Then Return
        If form IsNot GlassForm Then
            GlassForm = form
            Watcher = New CompositionWatcher(Me, form.Handle)
        End If
        If title IsNot Nothing Then
            GlassTitle = title
            title.Visible = False
        End If
        If picture IsNot Nothing Then
            GlassPicture = picture
            picture.Visible = False
        End If
        Dim margins As New MARGINS With {.Left = LeftBarSize, .Right = RightBarSize, .Top = TopBarSize, .Bottom = BottomBarSize}
        DwmExtendFrameIntoClientArea(form.Handle, margins)
        Shown = margins
        form.Invalidate()
    End Sub

    'DWM shows glass where the client area is black
    Private Sub GlassForm_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles GlassForm.Paint
        If Not Shown.HasValue Then Return
        Dim m As MARGINS = Shown.Value
        Dim g As Graphics = e.Graphics
        Dim size As Size = GlassForm.ClientSize
        g.FillRectangle(Brushes.Black, 0, 0, size.Width, m.Top)
        g.FillRectangle(Brushes.Black, 0, size.Height - m.Bottom, size.Width, m.Bottom)
        g.FillRectangle(Brushes.Black, 0, 0, m.Left, size.Height)
        g.FillRectangle(Brushes.Black, size.Width - m.Right, 0, m.Right, size.Height)
        If GlassPicture IsNot Nothing AndAlso GlassPicture.Image IsNot Nothing Then
            g.DrawImage(GlassPicture.Image, GlassPicture.Bounds)
        End If
        If GlassTitle IsNot Nothing Then
            'a white glow keeps the text readable on glass
            For dx As Integer = -2 To 2
                For dy As Integer = -2 To 2
                    g.DrawString(GlassTitle.Text, GlassTitle.Font, Brushes.White, GlassTitle.Left + dx, GlassTitle.Top + dy)
                Next
            Next
            Using brush As New SolidBrush(GlassTitle.ForeColor)
                g.DrawString(GlassTitle.Text, GlassTitle.Font, brush, GlassTitle.Left, GlassTitle.Top)
            End Using
        End If
    End Sub

    Private Sub OnCompositionChanged()
        If GlassEnabled Then
            RaiseEvent GlassEffectEnabled(Me, EventArgs.Empty)
        Else
            Shown = Nothing
            GlassForm.Invalidate()
            RaiseEvent GlassEffectDisabled(Me, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Watches the form's window for DWM turning composition off or on.
    ''' </summary>
    Private Class CompositionWatcher
        Inherits NativeWindow
        Private ReadOnly Owner As rtaGlassEffect

        Public Sub New(ByVal owner As rtaGlassEffect, ByVal handle As IntPtr)
            Me.Owner = owner
            AssignHandle(handle)
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = WM_DWMCOMPOSITIONCHANGED Then Owner.OnCompositionChanged()
        End Sub
    End Class
End Class
