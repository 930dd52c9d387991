' The tests share one X display and the stand-in printer, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    ' The folder into which stubs/printer.sh has the stand-in printer write its jobs.
    Private Const PrinterFolder As String = "/tmp/labels-printer"
    ' Where each line of text stands on the drawn label (a 400 x 400 image, circle 20 to 320).
    Private Shared ReadOnly TopLine As New Rectangle(70, 70, 200, 40)
    Private Shared ReadOnly MiddleLine As New Rectangle(40, 140, 260, 100)
    Private Shared ReadOnly YearLine As New Rectangle(110, 260, 120, 35)

    Private ReadOnly form As New Form1()
    Private ReadOnly steps As New Queue(Of Action(Of Form))
    Private answered As Form

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Public Sub StartsWithItsDefaults()
        Assert.Equal(0, form.ComboBox1.SelectedIndex)
        Assert.Equal(0, form.ComboBox2.SelectedIndex)
        Assert.Equal(Now.Year.ToString(), form.TextBox1.Text)
        Assert.Equal("6", form.ComboBox3.Text)
        Assert.Equal(Color.White.ToArgb(), Pixel(60, 170))
        Assert.True(HasInk(TopLine) AndAlso HasInk(MiddleLine) AndAlso HasInk(YearLine))
    End Sub

    <Fact>
    Public Sub EditingALineRedrawsTheLabel()
        Dim lines As (Control, Rectangle)() = {(form.ComboBox1, TopLine), (form.ComboBox2, MiddleLine), (form.TextBox1, YearLine)}
        For Each line In lines
            line.Item1.Text = ""
            Dim blank = form.BackgroundImage
            Assert.False(HasInk(line.Item2))
            line.Item1.Text = "Ж"
            Assert.NotSame(blank, form.BackgroundImage)
            Assert.True(HasInk(line.Item2))
        Next
    End Sub

    <Fact>
    Public Sub ChosenColourFillsTheLabelAndCancelKeepsIt()
        form.ColorDialog1.Color = Color.Red
        WithDialogs(AddressOf form.Button3.PerformClick, Press("OK"))
        Assert.Equal(Color.Red.ToArgb(), Pixel(60, 170))
        ' A colour picked in the dialog, as a click on a swatch of Mono's dialog does, then Cancel.
        WithDialogs(AddressOf form.Button3.PerformClick,
            Sub(dialog)
                Raise(Descendants(dialog).First(Function(c) c.GetType().Name = "SmallColorControl"), "OnClick", EventArgs.Empty)
                Press("Cancel")(dialog)
            End Sub)
        Assert.Equal(Color.Red.ToArgb(), Pixel(60, 170))
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SheetHoldsTwoLabelsARowForTheCopiesChosen()
        form.ColorDialog1.Color = Color.Red
        form.DrawImg()
        For rows = 1 To 3
            form.ComboBox3.SelectedIndex = rows - 1
            Dim controller As New PreviewPrintController()
            form.PrintDialog1.Document.PrintController = controller
            form.PrintDialog1.Document.Print()
            Dim page = controller.GetPreviewPageInfo()(0)
            Dim sheet As New Bitmap(page.Image)
            ' Pixels of the sheet per page unit, a hundredth of an inch.
            Dim scale = sheet.Width / page.PhysicalSize.Width
            For j = 0 To rows - 1
                For i = 0 To 1
                    ' A point of the fill, 60 and 170 from the corner of each label's image.
                    Dim fill = sheet.GetPixel(CInt((i * 370 + 110) * scale), CInt((j * 370 + 200) * scale))
                    Assert.Equal(Color.Red.ToArgb(), fill.ToArgb())
                Next
            Next
            Dim paper = sheet.GetPixel(0, sheet.Height - 1)
            For y = CInt((rows * 370 + 30) * scale) To sheet.Height - 1 Step 2
                For x = 0 To sheet.Width - 1 Step 2
                    Assert.Equal(paper, sheet.GetPixel(x, y))
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub PreviewShowsTheSheetUnderTheProgramsToolbar()
        Dim sheetShown, ownBarHidden, stripOnTop As Boolean
        WithDialogs(AddressOf form.Button1.PerformClick,
            Sub(dialog)
                Dim sheet = dialog.Controls.OfType(Of PrintPreviewControl)().Single()
                Dim ownBar = dialog.Controls.Cast(Of Control)().Single(Function(c) c IsNot sheet AndAlso c IsNot form.ToolStrip1)
                sheetShown = sheet.Visible
                ownBarHidden = Not ownBar.Visible
                stripOnTop = form.ToolStrip1.Parent Is dialog AndAlso form.ToolStrip1.Visible AndAlso form.ToolStrip1.Top = 0
                dialog.Close()
            End Sub)
        Assert.True(sheetShown)
        Assert.True(ownBarHidden)
        Assert.True(stripOnTop)
    End Sub

    <Fact>
    Public Sub PrintFromThePreviewSendsOneJobOnOkAndNoneOnCancel()
        For Each answer In {"OK", "Cancel"}
            Dim before = Jobs()
            WithDialogs(AddressOf form.Button1.PerformClick,
                Sub(dialog) Raise(form.ПечатьToolStripButton, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)),
                Press(answer),
                Sub(dialog) dialog.Close())
            Dim expected = before + If(answer = "OK", 1, 0)
            Dim waited = Stopwatch.StartNew()
            Do While Jobs() < expected AndAlso waited.Elapsed.TotalSeconds < 30
                Threading.Thread.Sleep(200)
            Loop
            Threading.Thread.Sleep(1000)
            Assert.Equal(expected, Jobs())
        Next
    End Sub

    ' Shows a modal dialog, giving each step in turn the dialog that is shown when it goes idle.
    Private Sub WithDialogs(show As Action, ParamArray answers As Action(Of Form)())
        answered = form
        For Each answer In answers
            steps.Enqueue(answer)
        Next
        AddHandler Application.Idle, AddressOf NextStep
        ' Its ticks keep the dialogs' message loops going, so that a closed dialog's loop ends.
        Dim ticks As New Timer With {.Interval = 50, .Enabled = True}
        Try
            show()
        Finally
            ticks.Dispose()
            RemoveHandler Application.Idle, AddressOf NextStep
        End Try
    End Sub

    ' Each step waits for a dialog other than the one that the step before it answered.
    Private Sub NextStep(sender As Object, e As EventArgs)
        Dim dialog = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Visible)
        If steps.Count > 0 AndAlso dialog IsNot answered Then
            answered = dialog
            steps.Dequeue()(dialog)
        End If
    End Sub

    ' A step that clicks the dialog's button that bears this text.
    Private Shared Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) DirectCast(Descendants(dialog).First(Function(c) TypeOf c Is Button AndAlso c.Text = text), Button).PerformClick()
    End Function

    Private Shared Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In Descendants(child)
                Yield grandchild
            Next
        Next
    End Function

    ' Raises an event of a control or tool strip item through its protected On... method.
    Private Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Private Shared Function Jobs() As Integer
        Return IO.Directory.GetFiles(PrinterFolder, "job-*.ps").Length
    End Function

    Private Function Pixel(x As Integer, y As Integer) As Integer
        Return DirectCast(form.BackgroundImage, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    ' Whether the drawn label has dark pixels, as its text is, within the area.
    Private Function HasInk(area As Rectangle) As Boolean
        Dim label = DirectCast(form.BackgroundImage, Bitmap)
        For y = area.Top To area.Bottom - 1
            For x = area.Left To area.Right - 1
                If label.GetPixel(x, y).GetBrightness() < 0.3 Then Return True
            Next
        Next
        Return False
    End Function
End Class
