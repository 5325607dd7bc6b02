<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives a fresh layer as the program joins it: events raised on the form, menu items clicked.
''' </summary>
Public Class Form1Tests
    Inherits SketchScreen.Form1

    ''' <summary>
    ''' Forms holds the project's default form instances, so Forms.Notes, Forms.Instructions and
    ''' Forms.control are the same windows the layer's menu items and clicks open, and the tests can
    ''' inspect them.
    ''' </summary>
    Private ReadOnly Forms As SketchScreen.My.MyProject.MyForms = SketchScreen.My.MyProject.Forms

    ''' <summary>
    ''' Startup exists only to reach the protected OnCreateMainForm, so a test can get the main form
    ''' exactly as the program builds it at launch.
    ''' </summary>
    Friend Class Startup
        Inherits SketchScreen.My.MyApplication

        Function CreatedMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' xUnit makes a new instance of the test class for each test, so every test starts with its
    ''' own freshly shown layer.
    ''' </summary>
    Public Sub New()
        Show()
    End Sub

    ''' <summary>
    ''' Other open windows, such as notes and dialogs, are closed before the layer is disposed so
    ''' none carry into the next test; ToArray copies the list first because closing a form changes
    ''' Application.OpenForms during the loop.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(o) o IsNot Me).ToArray()
            f.Close()
        Next
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Drag presses once, then moves right in steps of 10 and never releases; for example, Drag(20,
    ''' 120, 20) moves through x = 20, 30 … 120, which is 11 moves.
    ''' </summary>
    Private Sub Drag(ByVal x1 As Integer, ByVal x2 As Integer, ByVal y As Integer)
        OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, x1, y, 0))
        For x = x1 To x2 Step 10
            OnMouseMove(New MouseEventArgs(MouseButtons.Left, 0, x, y, 0))
        Next
    End Sub

    ''' <summary>
    ''' Ink renders the form into a bitmap and counts a pixel as ink when its red value is below
    ''' 128, so dark strokes read True while White (255) or WhiteSmoke (245) read False.
    ''' </summary>
    Private Function Ink(ByVal x As Integer, ByVal y As Integer) As Boolean
        Using b As New Bitmap(Width, Height)
            DrawToBitmap(b, New Rectangle(0, 0, Width, Height))
            Return b.GetPixel(x, y).R < 128
        End Using
    End Function

    ''' <summary>
    ''' Drawing mode is recognised by its white, half-opaque look; click-through mode is WhiteSmoke
    ''' at full opacity.
    ''' </summary>
    Private Function Drawing() As Boolean
        Return BackColor = Color.White AndAlso Opacity = 0.5
    End Function

    ' Ctrl is read from the live X keyboard, so the key press is real; the pointer gives focus.
    Private Sub CtrlKeyOn(ByVal target As System.Windows.Forms.Control)
        Dim p = target.PointToScreen(New Point(20, 20))
        Process.Start("xdotool", String.Format("mousemove {0} {1} key ctrl+a", p.X, p.Y)).WaitForExit()
        ' The key press arrives through the message queue, so the loop pumps messages until
        ' drawing mode ends or five seconds pass; on timeout it simply returns and the caller's
        ' assertions report it.
        Dim until = Date.Now.AddSeconds(5)
        While Drawing() AndAlso Date.Now < until
            Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub StartsWithTheLayerInClickThroughModeAndTheTrayMenu()
        ' This test uses a separate layer built the way the program starts, so it sees the state
        ' the program has at launch.
        Dim layer = CType(New Startup().CreatedMainForm(), SketchScreen.Form1)
        layer.Show()
        Assert.True(layer.TopMost)
        Assert.Equal(Color.WhiteSmoke, layer.TransparencyKey)
        Assert.Equal(Color.WhiteSmoke, layer.BackColor)
        Assert.Equal(1.0, layer.Opacity)
        Assert.Equal("Sketch Screen", layer.NotifyIcon1.Text)
        Assert.Equal("Hide Pen Text Reset Help About Exit", String.Join(" ",
            layer.ContextMenuStrip1.Items.OfType(Of ToolStripMenuItem)().Select(Function(i) i.Text)))
        layer.Close()
    End Sub

    <Fact>
    Public Sub PenEntersDrawingMode()
        PenToolStripMenuItem.PerformClick()
        Assert.True(Drawing())
    End Sub

    <Fact>
    Public Sub LeftDragDrawsAndEachPressStartsANewStroke()
        ' The strokes lie on rows 20 and 80, so (120, 50) stays blank only if the second press
        ' began a new stroke instead of joining the first stroke's end.
        Drag(20, 120, 20)
        Drag(120, 220, 80)
        Assert.True(Ink(70, 20))
        Assert.True(Ink(170, 80))
        Assert.False(Ink(120, 50))
    End Sub

    <Fact>
    Public Sub CtrlAndAKeyReturnToClickThroughAndAKeyAloneDoesNot()
        PenToolStripMenuItem.PerformClick()
        ' Pressing A without Ctrl must not leave drawing mode.
        OnKeyDown(New KeyEventArgs(Keys.A))
        Assert.True(Drawing())
        CtrlKeyOn(Me)
        Assert.Equal(Color.WhiteSmoke, BackColor)
        Assert.Equal(1.0, Opacity)
    End Sub

    <Fact>
    Public Sub ResetClearsTheStrokesAndLeavesClickThroughMode()
        PenToolStripMenuItem.PerformClick()
        Drag(20, 120, 20)
        ResetToolStripMenuItem.PerformClick()
        Assert.False(Ink(70, 20))
        Assert.Equal(Color.WhiteSmoke, BackColor)
        Assert.Equal(1.0, Opacity)
    End Sub

    <Fact>
    Public Sub HideHidesTheLayerAndShowBringsItBack()
        HideToolStripMenuItem.PerformClick()
        Assert.False(Visible)
        Assert.Equal("Show", HideToolStripMenuItem.Text)
        HideToolStripMenuItem.PerformClick()
        Assert.True(Visible)
        Assert.Equal("Hide", HideToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheLayer()
        ExitSketchScreenToolStripMenuItem.PerformClick()
        Assert.True(IsDisposed)
    End Sub

    <Fact>
    Public Sub TextShowsTheNote()
        TextToolStripMenuItem.PerformClick()
        Assert.True(Forms.Notes.Visible)
    End Sub

    <Fact>
    Public Sub RightClickPutsTheNoteAtTheClickPointOnTopAndLeftPressDoesNot()
        OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, 30, 40, 0))
        Assert.False(Forms.Notes.Visible)
        ' The right press at (120, 80) must become the note's location unchanged.
        OnMouseDown(New MouseEventArgs(MouseButtons.Right, 1, 120, 80, 0))
        Assert.True(Forms.Notes.Visible)
        Assert.True(Forms.Notes.TopMost)
        Assert.Equal(New Point(120, 80), Forms.Notes.Location)
    End Sub

    <Fact>
    Public Sub CtrlAndAKeyTypedInANoteOpenedAgainReturnToClickThrough()
        TextToolStripMenuItem.PerformClick()
        ' Closing and reopening checks that a note opened again still sends Ctrl key presses to
        ' the layer.
        Forms.Notes.Close()
        TextToolStripMenuItem.PerformClick()
        PenToolStripMenuItem.PerformClick()
        CtrlKeyOn(Forms.Notes.RichTextBox1)
        Assert.False(Drawing())
    End Sub

    <Fact>
    Public Sub HelpShowsTheInstructionsModallyAndOKClosesThem()
        Dim shown As String = Nothing
        ' Help shows the dialog modally, so PerformClick blocks; the timer ticks inside that modal
        ' loop, reads the label and presses the accept button.
        Using t As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, Sub()
                                   If Not Forms.Instructions.Modal Then Return
                                   ' Closed here only when OK left it open, so the result is not OK.
                                   If shown IsNot Nothing Then Forms.Instructions.Close() : Return
                                   shown = Forms.Instructions.Label1.Text
                                   CType(Forms.Instructions.AcceptButton, Button).PerformClick()
                               End Sub
            HelpToolStripMenuItem.PerformClick()
        End Using
        Assert.Contains("Ctrl + any key", shown)
        ' The result is still OK, which shows that OK closed the dialog and not the timer's
        ' fallback Close.
        Assert.Equal(DialogResult.OK, Forms.Instructions.DialogResult)
        Assert.False(Forms.Instructions.Visible)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndItsButtonClosesIt()
        AboutSketchScreenToolStripMenuItem.PerformClick()
        Dim about = Forms.control
        Assert.True(about.Visible)
        Assert.Contains(GetType(SketchScreen.Form1).Assembly.GetName().Version.ToString(), about.VersionLabel.Text)
        about.OKButton.PerformClick()
        ' Closing a form shown without ShowDialog disposes it, so IsDisposed confirms that the
        ' button closed the About window.
        Assert.True(about.IsDisposed)
    End Sub
End Class
