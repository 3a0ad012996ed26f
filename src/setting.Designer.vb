<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.秒数NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.スキンComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.色Button = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.太さNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.通知アイコンCheckBox = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.秒数NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.太さNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "セルフタイマー(秒)"
        '
        '秒数NumericUpDown
        '
        Me.秒数NumericUpDown.Location = New System.Drawing.Point(130, 12)
        Me.秒数NumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.秒数NumericUpDown.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.秒数NumericUpDown.Name = "秒数NumericUpDown"
        Me.秒数NumericUpDown.Size = New System.Drawing.Size(60, 19)
        Me.秒数NumericUpDown.TabIndex = 0
        Me.秒数NumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "スキン"
        '
        'スキンComboBox
        '
        Me.スキンComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.スキンComboBox.Items.AddRange(New Object() {"[標準]", "モノクロ"})
        Me.スキンComboBox.Location = New System.Drawing.Point(130, 40)
        Me.スキンComboBox.Name = "スキンComboBox"
        Me.スキンComboBox.Size = New System.Drawing.Size(120, 20)
        Me.スキンComboBox.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "矩形線の色"
        '
        '色Button
        '
        Me.色Button.Location = New System.Drawing.Point(130, 66)
        Me.色Button.Name = "色Button"
        Me.色Button.Size = New System.Drawing.Size(60, 23)
        Me.色Button.TabIndex = 2
        Me.色Button.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "矩形線の太さ(px)"
        '
        '太さNumericUpDown
        '
        Me.太さNumericUpDown.Location = New System.Drawing.Point(130, 96)
        Me.太さNumericUpDown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.太さNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.太さNumericUpDown.Name = "太さNumericUpDown"
        Me.太さNumericUpDown.Size = New System.Drawing.Size(60, 19)
        Me.太さNumericUpDown.TabIndex = 3
        Me.太さNumericUpDown.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        '通知アイコンCheckBox
        '
        Me.通知アイコンCheckBox.AutoSize = True
        Me.通知アイコンCheckBox.Location = New System.Drawing.Point(14, 126)
        Me.通知アイコンCheckBox.Name = "通知アイコンCheckBox"
        Me.通知アイコンCheckBox.TabIndex = 4
        Me.通知アイコンCheckBox.Text = "最小化時に通知アイコンを表示する"
        Me.通知アイコンCheckBox.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(94, 156)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(175, 156)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'setting
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(262, 191)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.秒数NumericUpDown)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.スキンComboBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.色Button)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.太さNumericUpDown)
        Me.Controls.Add(Me.通知アイコンCheckBox)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "setting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定"
        CType(Me.秒数NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.太さNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 秒数NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents スキンComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 色Button As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 太さNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents 通知アイコンCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
