''' <summary>
''' Checks that a setting that was only read keeps its value through Save and Reload, and is not
''' emptied.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub ASettingOnlyReadIsSavedWithItsValue()
        Dim seconds = Program.Settings.セルフタイマー秒数
        Program.Settings.Save()
        Program.Settings.Reload()
        Assert.Equal(seconds, Program.Settings.セルフタイマー秒数)
        Assert.NotEqual("", Program.Settings.セルフタイマー秒数)
    End Sub
End Class
