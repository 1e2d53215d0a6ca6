<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the example forms as the program joins them, with the DWM stand-in of stubs/ behind the
''' library, and reads the glass from what each form paints: black where DWM would show glass.
''' </summary>
Public Class GlassEffectTests
    Implements IDisposable

    ''' <summary>
    ''' The same message number the library's watcher compares against in its WndProc;
    ''' CompositionChanged sends it to a form.
    ''' </summary>
    Private Const WM_DWMCOMPOSITIONCHANGED As Integer = &H31E

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with the setting on unless
    ''' it overrides it, as the off-from-start test does.
    ''' </summary>
    Public Sub New()
        Environment.SetEnvironmentVariable("DWM_COMPOSITION", "on")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a snapshot first, because closing a form removes it from
        ' Application.OpenForms while the loop runs.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub TheProgramStartsOnForm1WhichOpensTheOtherExamplesAndEndsWhenForm1Closes()
        ' The application class is created by its type name so that Run goes through the project's
        ' own startup and picks the first form itself.
        Dim app As ApplicationServices.WindowsFormsApplicationBase =
            Activator.CreateInstance(GetType(Form1).Assembly.GetType("rtaTitlesGlassEffect.My.MyApplication"))
        Dim opened As String() = Nothing
        Dim ticks As Integer = 0
        ' The timer ticks inside Run's message loop. The first tick that finds Form1 visible
        ' records the sorted names of all open forms and closes Form1, which should end Run. After
        ' more than 100 ticks (about 10 seconds) Dispose closes everything instead, so Run returns
        ' and the assertions fail rather than hang.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ticks += 1
                                       Dim main As Form1 = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                       If main IsNot Nothing AndAlso main.Visible AndAlso opened Is Nothing Then
                                           opened = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name).OrderBy(Function(n) n).ToArray()
                                           main.Close()
                                       ElseIf ticks > 100 Then
                                           Dispose()
                                       End If
                                   End Sub
            timer.Start()
            app.Run(New String() {})
        End Using
        Assert.Equal({"Form1", "Form2", "Form3", "Form4"}, opened)
        Assert.Empty(Application.OpenForms.OfType(Of Form1)())
    End Sub

    <Fact>
    Public Sub EachFormShowsItsOwnGlassWithItsTitleAndPictureDrawnOnIt()
        Dim main As Form1 = ShowForm1()
        ' Each form is probed at a point inside its client area; Form1 expects only a 90-pixel top
        ' edge of glass.
        AssertGlass(main, 500, 227, {90, 0, 0, 0}, True)
        AssertGlass(Opened(Of Form2)(), 145, 137, {90, 10, 10, 80}, True)
        AssertGlass(Opened(Of Form3)(), 300, 137, {40, 40, 40, 40}, True)
        AssertGlass(Opened(Of Form4)(), 350, 137, {60, 0, 0, 0}, True)
    End Sub

    <Fact>
    Public Sub EachSliderMovesItsGlassEdgeAndShowsItsValueWhileTheTitleAndPictureStay()
        Dim main As Form1 = ShowForm1()
        Dim expected As Integer() = {90, 0, 0, 0}
        Dim edges As String() = {"Top", "Bottom", "Left", "Right"}
        Dim values As Integer() = {50, 20, 30, 40}
        For i As Integer = 0 To 3
            Slide(main, edges(i), values(i))
            ' The expected edges build up across the loop: after the last slide they are {50, 20,
            ' 30, 40}, so each check also confirms that the earlier sliders kept their edges.
            expected(i) = values(i)
            AssertGlass(main, 500, 227, expected, True)
            Assert.Equal(values(i).ToString(), main.Controls("lbl" & edges(i)).Text)
        Next
    End Sub

    <Fact>
    Public Sub TurningCompositionOffAndOnAgainTakesTheGlassAwayAndBringsItBack()
        Dim main As Form1 = ShowForm1()
        Dim form2 As Form2 = Opened(Of Form2)()
        Slide(main, "Top", 50)
        Slide(main, "Left", 25)

        Assert.Equal("The glass effect has been disabled on this system", CompositionChanged(main, "off"))
        ' Each form's own window must get the message for its glass to change, so Form2 is sent
        ' one too; its return value is not checked.
        CompositionChanged(form2, "off")
        ' Composition off makes the library clear its shown margins, so its Paint handler returns
        ' before filling anything: every edge reads 0 and neither the hidden title nor the picture
        ' is drawn.
        AssertGlass(main, 500, 227, {0, 0, 0, 0}, False)
        AssertGlass(form2, 145, 137, {0, 0, 0, 0}, False)

        Assert.Equal("The glass effect has been enabled on this system", CompositionChanged(main, "on"))
        CompositionChanged(form2, "on")
        AssertGlass(main, 500, 227, {90, 0, 25, 0}, True)
        AssertGlass(form2, 145, 137, {90, 10, 10, 80}, True)
    End Sub

    <Fact>
    Public Sub WithCompositionOffFromTheStartNoFormShowsGlassAndTheSlidersStillWork()
        ' This is set before any form loads, so GlassEnabled is False in ShowEffect, which returns
        ' before extending the frame or hiding the title and picture.
        Environment.SetEnvironmentVariable("DWM_COMPOSITION", "off")
        Dim main As Form1 = ShowForm1()
        Slide(main, "Bottom", 20)
        Assert.Equal("20", main.Controls("lblBottom").Text)
        For Each f As Form In Application.OpenForms
            ' Any probe point works here because every edge is expected to be 0.
            AssertGlass(f, 1, 1, {0, 0, 0, 0}, False)
        Next
    End Sub

    <Fact>
    Public Sub Form2sClosePictureClosesIt()
        ShowForm1()
        Dim form2 As Form2 = Opened(Of Form2)()
        ' Raise reaches the protected OnClick, which raises Click just as a real click would.
        Raise(form2.Controls("PictureBox2"), "OnClick", EventArgs.Empty)
        Assert.True(form2.IsDisposed)
    End Sub

    Private Shared Function ShowForm1() As Form1
        Dim main As New Form1
        main.Show()
        ' DoEvents lets the Load handlers and any pending paints run before the form is returned.
        Application.DoEvents()
        Return main
    End Function

    Private Shared Function Opened(Of T As Form)() As T
        ' Single throws unless exactly one form of that type is open, which relies on Dispose
        ' closing the forms left by earlier tests.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Private Shared Function Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs) As Object
        ' The method is found by name among non-public instance members and called with the event
        ' args as its single argument.
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Function

    Private Shared Sub Slide(ByVal main As Form1, ByVal edge As String, ByVal value As Integer)
        Dim slider As TrackBar = main.Controls("trk" & edge)
        ' Setting Value does not raise Scroll, so OnScroll is invoked to run what a user's drag
        ' would run.
        slider.Value = value
        Raise(slider, "OnScroll", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Flips the stand-in's composition setting and sends the form the message DWM would; returns
    ''' what the message box that this brings up said, if one came.
    ''' </summary>
    Private Shared Function CompositionChanged(ByVal f As Form, ByVal setting As String) As String
        Environment.SetEnvironmentVariable("DWM_COMPOSITION", setting)
        Dim said As String = Nothing
        ' A message box blocks until it is closed. The timer keeps ticking in the box's own loop,
        ' reads the box's text from its private field and closes it; if no box appears, said stays
        ' Nothing.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.GetType().Name = "MessageBoxForm").ToArray()
                                           said = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            Dim m As Message = Message.Create(f.Handle, WM_DWMCOMPOSITIONCHANGED, IntPtr.Zero, IntPtr.Zero)
            ' The message goes through the toolkit's internal SendMessage, so the window
            ' procedure, including the watcher's NativeWindow, handles it before the call returns.
            GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("SendMessage", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public,
                Nothing, {GetType(Message).MakeByRefType()}, Nothing).Invoke(Nothing, {m})
        End Using
        ' Lets the Invalidate calls that the composition change caused repaint before the test
        ' reads the result.
        Application.DoEvents()
        Return said
    End Function

    ''' <summary>
    ''' Checks the glass edges (top, bottom, left, right) counted in from the form's sides along the
    ''' lines through (x, y), and whether the title and the picture are drawn.
    ''' </summary>
    Private Shared Sub AssertGlass(ByVal f As Form, ByVal x As Integer, ByVal y As Integer, ByVal edges As Integer(), ByVal drawn As Boolean)
        Using painted As New Bitmap(f.ClientSize.Width, f.ClientSize.Height)
            Using g As Graphics = Graphics.FromImage(painted)
                g.Clear(f.BackColor)
                ' OnPaint raises Paint, so the library's handler draws its black bars, picture and
                ' title into this bitmap over the form's back colour.
                Raise(f, "OnPaint", New PaintEventArgs(g, f.ClientRectangle))
            End Using
            Dim w As Integer = painted.Width, h As Integer = painted.Height
            ' The runs count black pixels down from the top and up from the bottom along column x,
            ' then in from the left and right along row y. For Form3 probed at (300, 137) with
            ' 40-pixel bars, each run stops after 40 pixels.
            Assert.Equal(edges, {BlackRun(painted, x, 0, 0, 1), BlackRun(painted, x, h - 1, 0, -1), BlackRun(painted, 0, y, 1, 0), BlackRun(painted, w - 1, y, -1, 0)})
            For Each name As String In {"lblTitle", "PictureBox1"}
                ' White anywhere inside a control's bounds counts as drawn; the title's glow is
                ' white, and the picture check relies on its image holding white pixels.
                If f.Controls(name) IsNot Nothing Then Assert.Equal(drawn, HasWhite(painted, f.Controls(name).Bounds))
            Next
        End Using
    End Sub

    Private Shared Function BlackRun(ByVal painted As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal dx As Integer, ByVal dy As Integer) As Integer
        Dim n As Integer = 0
        ' Only an exact ARGB match continues a run, so a near-black pixel ends it.
        While x >= 0 AndAlso y >= 0 AndAlso x < painted.Width AndAlso y < painted.Height AndAlso painted.GetPixel(x, y).ToArgb() = Color.Black.ToArgb()
            n += 1
            x += dx
            y += dy
        End While
        Return n
    End Function

    Private Shared Function HasWhite(ByVal painted As Bitmap, ByVal area As Rectangle) As Boolean
        ' Clipping to the bitmap keeps GetPixel inside its range for controls that reach past the
        ' client area.
        area.Intersect(New Rectangle(Point.Empty, painted.Size))
        For x As Integer = area.Left To area.Right - 1
            For y As Integer = area.Top To area.Bottom - 1
                If painted.GetPixel(x, y).ToArgb() = Color.White.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function
End Class
