''' <summary>
''' Tests the self-timer countdown in full-screen mode, through the menu item that starts a capture.
''' Both tests set default_mode to 1 before the program starts, so that item runs the countdown. The
''' tests then watch Form1's title and Timer1 from the test thread through Ui.
''' </summary>
Public Class CaptureTests
    <Fact>
    Public Sub FullScreenCaptureCountsDownThenCopiesTheScreen()
        Program.Settings.default_mode = 1
        ' With i at "2", the title counts 2, 1 and 0 and then goes back to the plain title.
        Program.Settings.i = "2"
        Using app As New Program()
            Dim titles As New List(Of String)
            app.Ui(Sub()
                       ' The handler is added on the program's thread before the click, so it
                       ' records every title the countdown sets.
                       AddHandler app.Form1.TextChanged, Sub() titles.Add(app.Form1.Text)
                       app.Form1.撮影開始Item.PerformClick()
                   End Sub)
            ' Polls for at most 60 × 100 ms, about 6 seconds, until Timer1 stops, which marks the
            ' end of the capture.
            For n = 1 To 60
                app.Wait(100)
                If Not app.Ui(Function() app.Form1.Timer1.Enabled) Then Exit For
            Next
            app.Ui(Sub()
                       Assert.Equal(New String() {"Ma Screen Shoter【2秒前】", "Ma Screen Shoter【1秒前】", "Ma Screen Shoter【0秒前】", "Ma Screen Shoter"}, titles.ToArray())
                       Assert.Same(app.Form1.bmp, app.Form1.Pic.Image)
                       Assert.Equal(Screen.PrimaryScreen.Bounds.Size, app.Form1.bmp.Size)
                       ' A copied pixel is opaque; the new bitmap was all transparent.
                       Assert.Equal(255, app.Form1.bmp.GetPixel(0, 0).A)
                       Assert.True(app.Form1.名前を付けて保存ToolStripMenuItem1.Enabled)
                       ' After the capture, i holds the configured seconds again, ready for the
                       ' next countdown.
                       Assert.Equal(Program.Settings.セルフタイマー秒数, Program.Settings.i)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeCancelsTheCountdown()
        Program.Settings.default_mode = 1
        Using app As New Program()
            app.Ui(Sub() app.Form1.撮影開始Item.PerformClick())
            ' The title must have changed by now; 1300 ms leaves time for the countdown to start.
            app.Wait(1300)
            app.Ui(Sub()
                       Assert.NotEqual(app.Form1.def_title, app.Form1.Text)
                       ' Keys arrive as a WM_KEYDOWN at the control that holds the focus.
                       Program.Raise(app.Form1.ActiveControl, "WndProc", Message.Create(app.Form1.ActiveControl.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero))
                       ' Escape stops the timer, restores i and the title, and lets a capture be
                       ' started again.
                       Assert.False(app.Form1.Timer1.Enabled)
                       Assert.Equal(Program.Settings.セルフタイマー秒数, Program.Settings.i)
                       Assert.Equal(app.Form1.def_title, app.Form1.Text)
                       Assert.True(app.Form1.撮影開始Item.Enabled)
                   End Sub)
        End Using
    End Sub
End Class
