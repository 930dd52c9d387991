Imports System.Drawing.Printing

Public Class Form1
    Private Const shiftX As Integer = 20
    Private Const shiftY As Integer = 20
    Private Const sizeX As Integer = 300
    Private Const sizeY As Integer = 300

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ts As ToolStrip = ToolStrip1
        ' Add the control to the ToolBar. The third line makes the 
        ' ToolStrip behave like docked at top.
        printPreviewDialog1.Controls.Add(ts)
        ' The toolstrip takes the size of the dialog's own toolbar (index 1 on .NET Framework, 0
        ' under Mono, beside the PrintPreviewControl). That toolbar is hidden further down, so the
        ' toolstrip stands in its place.
        Dim bar As Control = printPreviewDialog1.Controls(If(TypeOf printPreviewDialog1.Controls(0) Is PrintPreviewControl, 1, 0))
        ts.Width = bar.Width
        ts.Height = bar.Height
        ts.Top = 0
        ts.Left = 0
        ts.Visible = True


        ' Set the Document property to the PrintDocument for which the 
        ' PrintPage event has been handled. To display the dialog, 
        ' either this property or the printPreviewControl1.Document 
        ' property must be set 
        printPreviewDialog1.Document = printDocument1


        ' Set other properties that control the PrintPreviewDialog.
        printPreviewDialog1.ClientSize = New _
       Size(400, 600)
        printPreviewDialog1.UseAntiAlias = True
        printPreviewDialog1.WindowState = FormWindowState.Maximized
        bar.Visible = False
        ' Call the ShowDialog method. This will trigger the document's 
        ' PrintPage event.
        printPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        TextBox1.Text = Year(Now).ToString
        ' Defaults to the last sheet count, 6.
        ComboBox3.SelectedIndex = ComboBox3.Items.Count - 1
        ColorDialog1.Color = Color.White
        ' The SelectedIndex and Text assignments above already redraw through TextChanged. This
        ' call repaints with the white fill just set.
        DrawImg()
        ComboBox1.Select()
    End Sub

    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged
        DrawImg()
    End Sub

    Private Sub ComboBox2_TextChanged(sender As Object, e As EventArgs) Handles ComboBox2.TextChanged
        DrawImg()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        DrawImg()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Sub DrawImg()
        Dim bm As New Bitmap(400, 400)
        Dim format As StringFormat
        Dim f1, f2, f3 As Font
        Dim g As Graphics = Graphics.FromImage(bm)
        Dim b As New SolidBrush(ColorDialog1.Color)
        g.FillEllipse(b, shiftX, shiftY, sizeX, sizeY)
        g.DrawEllipse(Pens.Black, shiftX, shiftY, sizeX, sizeY)
        f1 = New Font("Times New Roman", 24, FontStyle.Bold)
        f2 = New Font("Times New Roman", 22, FontStyle.Bold Or FontStyle.Italic)
        f3 = New Font("Times New Roman", 22, FontStyle.Bold)
        format = New StringFormat()
        format.Alignment = StringAlignment.Center
        ' x 170 is the circle centre, shiftX plus half of sizeX (20 + 150). The middle rectangle
        ' runs from 30 to 310 and is centred there too, so its text wraps within it.
        g.DrawString(ComboBox1.Text, f1, Brushes.Black, 170, 70, format)
        Dim rectF1 As New RectangleF(30, 140, 280, 100)
        g.DrawString(ComboBox2.Text, f2, Brushes.Black, rectF1, format)
        g.DrawString(TextBox1.Text, f3, Brushes.Black, 170, 260, format)
        g.Dispose() : b.Dispose() : f1.Dispose() : f2.Dispose() : f3.Dispose() : format.Dispose()

        Dim old As Image = Me.BackgroundImage
        Me.BackgroundImage = bm
        If old IsNot Nothing Then old.Dispose()
    End Sub

    Private Sub printDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles printDocument1.PrintPage
        ' Вписываем изображение в нарисованную этикетку
        For j As Integer = 0 To CInt(ComboBox3.Text) / 2 - 1
            ' Two labels go on each row, so ComboBox3's 2, 4 or 6 gives 1 to 3 rows. For "6" the
            ' rows start at y 30, 400 and 770, and the columns at x 50 and 420, a step of 370.
            For i As Integer = 0 To 1
                ' Prints the form's BackgroundImage, so the sheet shows whatever DrawImg last
                ' produced.
                e.Graphics.DrawImage(BackgroundImage, (i * 370) + 50, (j * 370) + 30)
            Next
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim fill As Color = ColorDialog1.Color
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            ' Cancel keeps the fill. Mono's dialog holds a colour picked in it even then, and takes a
            ' colour back only when it differs from the one it last took: Empty makes that black.
            ColorDialog1.Color = Color.Empty
            ColorDialog1.Color = fill
        End If
        Button1.Select()
        DrawImg()
    End Sub

    Private Sub ПечатьToolStripButton_MouseDown(sender As Object, e As EventArgs) Handles ПечатьToolStripButton.MouseDown
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Printing uses the printer picked in the dialog.
            printDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Mono's preview leaves its own controller on the document: print to the printer instead.
            printDocument1.PrintController = New StandardPrintController()
            printDocument1.Print()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://labels-home.example/")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
