''' <summary>
''' Tests the program's start and end: it must start in the saved mode, and closing it must end
''' Application.Run and save the settings.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartsInTheSavedMode()
        ' Set before Program starts, so Form1 reads it when it loads.
        Program.Settings.default_mode = 2
        Using app As New Program()
            app.Ui(Sub() ModeTests.AssertShowsMode(app.Form1, 2, "矩形範囲"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingEndsTheProgramAndSavesTheSettings()
        Program.Settings.default_mode = 1
        Using app As New Program()
            app.Ui(Sub()
                       app.Form1.矩形範囲モードToolStripMenuItem.PerformClick()
                       ' i is changed here, so the check after Reload shows it is reset to the
                       ' seconds setting, not kept at "1".
                       Program.Settings.i = "1"
                       app.Form1.閉じるToolStripMenuItem1.PerformClick()
                   End Sub)
            ' The close menu item ends My.Application's Run, which is what WaitForEnd waits for.
            Assert.True(app.WaitForEnd())
        End Using
        ' Reload reads what the program saved on exit, including the mode chosen just before
        ' closing.
        Program.Settings.Reload()
        Assert.Equal(2, Program.Settings.default_mode)
        Assert.Equal(Program.Settings.セルフタイマー秒数, Program.Settings.i)
    End Sub
End Class
