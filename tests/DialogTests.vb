''' <summary>
''' Tests the dialogs opened from Form1's menu. A modal dialog's ShowDialog blocks the program's
''' thread until the dialog closes, so these tests open it with Post. They then find it with
''' WaitForForm and drive it through Ui, which runs inside the dialog's own loop. Settings these
''' tests change are put back in Finally, so later tests start from the defaults.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub SettingsDialogWritesOnOkAndKeepsOnCancel()
        ' Reset gives the defaults that the first checks expect: 5 seconds, the "[標準]" skin and a
        ' red line.
        Program.Settings.Reset()
        Using app As New Program()
            Try
                app.Post(AddressOf app.Form1.設定SToolStripMenuItem.PerformClick)
                Dim dialog = app.WaitForForm(Of Global.mss1.setting)()
                app.Ui(Sub()
                           Assert.Equal(5D, dialog.秒数NumericUpDown.Value)
                           Assert.Equal("[標準]", dialog.スキンComboBox.SelectedItem)
                           Assert.Equal(Color.Red, dialog.色Button.BackColor)
                           dialog.秒数NumericUpDown.Value = 7
                           dialog.スキンComboBox.SelectedItem = "モノクロ"
                           dialog.色Button.BackColor = Color.Blue
                           dialog.太さNumericUpDown.Value = 4
                           dialog.通知アイコンCheckBox.Checked = True
                           dialog.OK_Button.PerformClick()
                       End Sub)
                ' Lets the dialog close and its writes to My.Settings finish before they are read
                ' from this thread.
                app.Wait(300)
                Assert.Equal("7", Program.Settings.セルフタイマー秒数)
                ' Form1's countdown value i follows the new number of seconds as soon as OK is
                ' pressed.
                Assert.Equal("7", Program.Settings.i)
                Assert.Equal("モノクロ", Program.Settings.use_skin)
                Assert.Equal(Color.Blue, Program.Settings.矩形線_color)
                Assert.Equal(4, Program.Settings.矩形線_pixel)
                Assert.True(Program.Settings.通知アイコン)

                app.Post(AddressOf app.Form1.設定SToolStripMenuItem.PerformClick)
                ' The same default instance is shown again, and its VisibleChanged handler reloads
                ' the saved 7.
                dialog = app.WaitForForm(Of Global.mss1.setting)()
                app.Ui(Sub()
                           Assert.Equal(7D, dialog.秒数NumericUpDown.Value)
                           dialog.秒数NumericUpDown.Value = 9
                           dialog.通知アイコンCheckBox.Checked = False
                           dialog.Cancel_Button.PerformClick()
                       End Sub)
                app.Wait(300)
                ' After Cancel, the 9 and the cleared check box are dropped and the saved values
                ' stay.
                Assert.Equal("7", Program.Settings.セルフタイマー秒数)
                Assert.True(Program.Settings.通知アイコン)
            Finally
                Program.Settings.Reset()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheVersion()
        Using app As New Program()
            app.Post(AddressOf app.Form1.バージョン情報ToolStripMenuItem1.PerformClick)
            Dim about = app.WaitForForm(Of Global.mss1.AboutBox1)()
            app.Ui(Sub()
                       Assert.Contains(GetType(Global.mss1.Form1).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
                       about.OKButton.PerformClick()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DonationDialogTakesTheSkinAndCloses()
        Using app As New Program()
            ' A system renderer is set first, so the type check below proves that Form2 replaced
            ' it.
            ToolStripManager.Renderer = New ToolStripSystemRenderer()
            Program.Settings.use_skin = "モノクロ"
            Try
                ' Form2 is opened through its default instance; it reads use_skin and applies the
                ' monochrome color table.
                app.Post(Sub() Global.mss1.My.MyProject.Forms.Form2.ShowDialog())
                Dim donation = app.WaitForForm(Of Global.mss1.Form2)()
                Assert.IsType(Of Global.mss1.ColorTables.Monochro)(Assert.IsType(Of ToolStripProfessionalRenderer)(ToolStripManager.Renderer).ColorTable)
                app.Ui(Sub() donation.Button2.PerformClick())
                app.Wait(300)
                ' Button2 closes the donation dialog, so it is no longer visible.
                Assert.False(app.Ui(Function() donation.Visible))
            Finally
                Program.Settings.use_skin = "[標準]"
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub OnlineHelpHandsTheHelpPageToTheSystem()
        ' Debian's Mono 6.8 can't open a URL, so handing the page over fails with its error.
        Using app As New Program()
            ' Invoke can pass the exception along wrapped, so the check below takes the inner one
            ' when there is one.
            Dim thrown = Assert.ThrowsAny(Of Exception)(Sub() app.Ui(Sub() app.Form1.オンラインヘルプHToolStripMenuItem.PerformClick()))
            Assert.IsType(Of ComponentModel.Win32Exception)(If(thrown.InnerException, thrown))
        End Using
    End Sub
End Class
