''' <summary>
''' Tests the tray side of the program: starting a countdown from the tray menu, and the
''' notification icon. The icon appears on minimising only when 通知アイコン is on, and a left click
''' restores the window. The minimising tests run a real window manager, because the state change
''' has to be reported back to the window.
''' </summary>
Public Class TrayTests
    <Fact>
    Public Sub TrayMenuStartsTheCountdownInFullScreenMode()
        Program.Settings.default_mode = 1
        Using app As New Program()
            app.Ui(Sub()
                       app.Form1.撮影開始ToolStripMenuItem.PerformClick()
                       Assert.True(app.Form1.Timer1.Enabled)
                       ' Cancelling stops the countdown before Dispose closes the program.
                       app.Form1.撮影のキャンセルToolStripMenuItem.PerformClick()
                   End Sub)
        End Using
    End Sub

    ''' <summary>Minimises the window through a window manager, which reports the new state back.</summary>
    Private Shared Sub Minimise(ByVal app As Program)
        app.Ui(Sub() app.Form1.WindowState = FormWindowState.Minimized)
        ' Polls for at most 30 × 100 ms until the window manager has reported the minimised state.
        For n = 1 To 30
            app.Wait(100)
            If app.Ui(Function() app.Form1.WindowState = FormWindowState.Minimized) Then Exit For
        Next
    End Sub

    <Fact>
    Public Sub MinimisingShowsTheIconOnlyWithTheTraySettingAndALeftClickRestores()
        Using windowManager = Process.Start("openbox")
            Try
                ' Gives openbox a second to start before any window is minimised.
                Threading.Thread.Sleep(1000)
                Program.Settings.通知アイコン = True
                Using app As New Program()
                    Minimise(app)
                    app.Ui(Sub()
                               Assert.True(app.Form1.通知アイコン.Visible)
                               ' While the icon shows, the window leaves the taskbar; the click
                               ' below reverses both and restores the window.
                               Assert.False(app.Form1.ShowInTaskbar)
                               Program.Raise(app.Form1.通知アイコン, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                               Assert.False(app.Form1.通知アイコン.Visible)
                               Assert.True(app.Form1.ShowInTaskbar)
                               Assert.Equal(FormWindowState.Normal, app.Form1.WindowState)
                           End Sub)
                End Using
                Program.Settings.通知アイコン = False
                Using app As New Program()
                    Minimise(app)
                    ' With the setting off, minimising leaves the icon hidden.
                    app.Ui(Sub() Assert.False(app.Form1.通知アイコン.Visible))
                End Using
            Finally
                Program.Settings.通知アイコン = False
                ' The window manager is killed even if an assertion failed, so no openbox process
                ' is left running.
                windowManager.Kill()
            End Try
        End Using
    End Sub
End Class
