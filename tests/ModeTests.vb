Public Class ModeTests
    <Fact>
    Public Sub ModeMenuItemsSwitchAndRememberTheMode()
        Program.Settings.default_mode = 1
        Using app As New Program()
            app.Ui(Sub()
                       app.Form1.矩形範囲モードToolStripMenuItem.PerformClick()
                       Assert.Equal(2, app.Form1.all_or_choice)
                       Assert.True(app.Form1.矩形範囲モードToolStripMenuItem.Checked)
                       Assert.False(app.Form1.画面全体モードToolStripMenuItem.Checked)
                       Assert.Equal("モード: 矩形範囲", app.Form1.ToolStripLabel1.Text)
                       Assert.Equal("モード: 矩形範囲", app.Form1.Context_modeLabel.Text)
                       Assert.Equal(2, Program.Settings.default_mode)

                       app.Form1.画面全体モードToolStripMenuItem.PerformClick()
                       Assert.Equal(1, app.Form1.all_or_choice)
                       Assert.True(app.Form1.画面全体モードToolStripMenuItem.Checked)
                       Assert.False(app.Form1.矩形範囲モードToolStripMenuItem.Checked)
                       Assert.Equal("モード: 画面全体", app.Form1.ToolStripLabel1.Text)
                       Assert.Equal("モード: 画面全体", app.Form1.Context_modeLabel.Text)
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
            Assert.Same(standard, ToolStripManager.Renderer)
        End Using
        Program.Settings.use_skin = "モノクロ"
        Try
            Using app As New Program()
                Dim renderer = Assert.IsType(Of ToolStripProfessionalRenderer)(ToolStripManager.Renderer)
                Assert.IsType(Of Global.mss1.ColorTables.Monochro)(renderer.ColorTable)
            End Using
        Finally
            Program.Settings.use_skin = "[標準]"
        End Try
    End Sub
End Class
