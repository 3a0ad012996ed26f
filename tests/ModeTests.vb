''' <summary>
''' Tests how the capture mode is switched and remembered, and how the skin setting picks the menu
''' renderer. AssertShowsMode checks everything that shows the mode: the field, both check marks and
''' both labels.
''' </summary>
Public Class ModeTests
    <Fact>
    Public Sub ModeMenuItemsSwitchAndRememberTheMode()
        ' The program starts in mode 1, so the first click is a real change.
        Program.Settings.default_mode = 1
        Using app As New Program()
            app.Ui(Sub()
                       app.Form1.矩形範囲モードToolStripMenuItem.PerformClick()
                       AssertShowsMode(app.Form1, 2, "矩形範囲")
                       ' A click on a mode item also stores the mode in default_mode, so the next
                       ' start uses it.
                       Assert.Equal(2, Program.Settings.default_mode)

                       app.Form1.画面全体モードToolStripMenuItem.PerformClick()
                       AssertShowsMode(app.Form1, 1, "画面全体")
                       Assert.Equal(1, Program.Settings.default_mode)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MonochromeSkinSetsTheRendererAndTheStandardOneLeavesIt()
        Dim standard As New ToolStripSystemRenderer()
        ToolStripManager.Renderer = standard
        Program.Settings.use_skin = "[標準]"
        Using app As New Program()
            ' With the standard skin, Form1 keeps the renderer that was already set (the same
            ' object).
            Assert.Same(standard, ToolStripManager.Renderer)
        End Using
        Program.Settings.use_skin = "モノクロ"
        Try
            Using app As New Program()
                Dim renderer = Assert.IsType(Of ToolStripProfessionalRenderer)(ToolStripManager.Renderer)
                ' The monochrome skin installs a professional renderer that uses the Monochro
                ' color table.
                Assert.IsType(Of Global.mss1.ColorTables.Monochro)(renderer.ColorTable)
            End Using
        Finally
            Program.Settings.use_skin = "[標準]"
        End Try
    End Sub

    ''' <summary>Checks that the form is in the given mode and that its menu check marks and both mode labels show it.</summary>
    Friend Shared Sub AssertShowsMode(ByVal form As Global.mss1.Form1, ByVal mode As Integer, ByVal name As String)
        ' all_or_choice is 1 for full screen and 2 for a region, as the callers' mode and name
        ' pairs show.
        Assert.Equal(mode, form.all_or_choice)
        ' Exactly one of the two mode items is checked.
        Assert.Equal(mode = 1, form.画面全体モードToolStripMenuItem.Checked)
        Assert.Equal(mode = 2, form.矩形範囲モードToolStripMenuItem.Checked)
        Assert.Equal("モード: " & name, form.ToolStripLabel1.Text)
        Assert.Equal("モード: " & name, form.Context_modeLabel.Text)
    End Sub
End Class
