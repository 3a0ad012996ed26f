Public Class setting
    ' The dialog is reused through its default instance, so the current values are read each time
    ' it is shown, not only on the first Load.
    Private Sub setting_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            秒数NumericUpDown.Value = CDec(My.Settings.セルフタイマー秒数)
            スキンComboBox.SelectedItem = My.Settings.use_skin
            色Button.BackColor = My.Settings.矩形線_color
            太さNumericUpDown.Value = My.Settings.矩形線_pixel
            通知アイコンCheckBox.Checked = My.Settings.通知アイコン
        End If
    End Sub

    Private Sub 色Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 色Button.Click
        ColorDialog1.Color = 色Button.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            色Button.BackColor = ColorDialog1.Color
        End If
    End Sub

    ' Only OK writes; Cancel closes with My.Settings untouched.
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.セルフタイマー秒数 = CStr(秒数NumericUpDown.Value)
        My.Settings.use_skin = CStr(スキンComboBox.SelectedItem)
        My.Settings.矩形線_color = 色Button.BackColor
        My.Settings.矩形線_pixel = CInt(太さNumericUpDown.Value)
        My.Settings.通知アイコン = 通知アイコンCheckBox.Checked
    End Sub
End Class
