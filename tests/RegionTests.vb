Imports System.Drawing.Imaging

''' <summary>
''' Tests region capture. DragOverTheScreen starts a capture in mode 2, which opens choice_window
''' over the frozen screen. It then raises mouse events on its PictureBox1 and posts Enter, because
''' Enter can open a modal save dialog or message box. Each test then answers that window and checks
''' the result.
''' </summary>
Public Class RegionTests
    ''' <summary>Starts a region capture and drags over the frozen screen from one point to another.</summary>
    Private Shared Function DragOverTheScreen(ByVal app As Program, ByVal fromPoint As Point, ByVal toPoint As Point) As Global.mss1.choice_window
        ' With default_mode 2, starting a capture opens the selection window instead of the
        ' countdown.
        app.Ui(Sub() app.Form1.撮影開始Item.PerformClick())
        Dim selection = app.WaitForForm(Of Global.mss1.choice_window)()
        app.Ui(Sub()
                   Program.Raise(selection.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fromPoint.X, fromPoint.Y, 0))
                   ' The move through the midpoint comes before the final one, so the drag passes
                   ' through a middle point as a real one would.
                   Program.Raise(selection.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, (fromPoint.X + toPoint.X) \ 2, (fromPoint.Y + toPoint.Y) \ 2, 0))
                   Program.Raise(selection.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, toPoint.X, toPoint.Y, 0))
               End Sub)
        ' With Ctrl still down, as Mono reports the keys after Ctrl+Space started the capture.
        app.Post(Sub() Program.Raise(selection, "OnKeyDown", New KeyEventArgs(Keys.Enter Or Keys.Control)))
        Return selection
    End Function

    <Fact>
    Public Sub EnterCropsTheDraggedAreaAndSavesIt()
        Program.Settings.default_mode = 2
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".gif")
        Using app As New Program()
            ' The drag goes up and to the left, from (100,80) to (40,30). The saved image is
            ' |100−40| × |80−30| = 60 × 50, so the area is found whichever way the drag goes.
            DragOverTheScreen(app, New Point(100, 80), New Point(40, 30))
            ' The fourth filter, given with a .gif path, saves a GIF, as the RawFormat check
            ' shows.
            app.AnswerSaveDialog(path, 4)
            app.Wait(300)
            Using saved As New Bitmap(path)
                Assert.Equal(ImageFormat.Gif.Guid, saved.RawFormat.Guid)
                Assert.Equal(New Size(60, 50), saved.Size)
            End Using
            app.Ui(Sub()
                       Assert.True(app.Form1.撮影開始Item.Enabled)
                       ' After saving, Form1 is back in the normal state with capture enabled.
                       Assert.Equal(FormWindowState.Normal, app.Form1.WindowState)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ARangeUnderThreePixelsShowsAMessageAndKeepsTheSelection()
        Program.Settings.default_mode = 2
        Using app As New Program()
            ' (10,10) to (11,40) is only 1 px wide, so Enter shows the 3-px message instead of
            ' cropping.
            Dim selection = DragOverTheScreen(app, New Point(10, 10), New Point(11, 40))
            Assert.Equal("指定する範囲はX,Y共に3px以上にしてください", app.AnswerMessage(DialogResult.OK))
            app.Wait(300)
            app.Ui(Sub()
                       ' After the message the selection stays open, and Escape then closes and
                       ' disposes it.
                       Assert.True(selection.Visible)
                       Program.Raise(selection, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                       Assert.True(selection.IsDisposed)
                       Assert.True(app.Form1.撮影開始Item.Enabled)
                   End Sub)
        End Using
    End Sub
End Class
