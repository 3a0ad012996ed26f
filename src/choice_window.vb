''' <summary>
''' Lets the user drag a rectangle over the image held in Form1.bmp, then crop that region and save
''' it to a file. MouseDown records where the drag starts. MouseMove updates the end point, turns
''' the two points into a top-left corner plus width and height kept in the temp fields, and redraws
''' a dashed outline. Enter crops with those fields, offers a save dialog, then re-enables Form1's
''' menus and restores it before closing. Escape restores Form1 the same way without cropping.
''' MouseMove reads sPos, so a drag has to begin with MouseDown on the picture.
''' </summary>
Public Class choice_window
    '撮影範囲決定に使う変数
    Private sPos As MouseEventArgs, ePos As MouseEventArgs
    ''' <summary>
    ''' Holds the selection as a top-left corner and a size that is never negative. For example,
    ''' dragging from (100,50) to (40,80) gives temp_sx=40, temp_width=60, temp_sy=50 and
    ''' temp_height=30.
    ''' </summary>
    Private temp_sx As Integer = 0
    Private temp_sy As Integer = 0
    Private temp_width As Integer = 0
    Private temp_height As Integer = 0

    Private Sub choice_window_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PictureBox1.Image = Form1.bmp
        Activate()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ePos = e
            Dim grp As Drawing.Graphics = Me.PictureBox1.CreateGraphics()
            Dim pen As New Drawing.Pen(My.Settings.矩形線_color, My.Settings.矩形線_pixel)
            pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
            ' Repaints the picture to erase the previous outline, because drawing from
            ' CreateGraphics is not kept. Without this, each move would leave a trail of
            ' rectangles.
            Me.PictureBox1.Refresh()
            ' A drag to the left or upward makes the difference negative. The end point then
            ' becomes the corner, and the width or height comes from the reversed subtraction.
            If (ePos.X - sPos.X) < 0 Then
                temp_sx = ePos.X
                temp_width = sPos.X - ePos.X
            Else
                temp_sx = sPos.X
                temp_width = ePos.X - sPos.X
            End If

            If (ePos.Y - sPos.Y) < 0 Then
                temp_sy = ePos.Y
                temp_height = sPos.Y - ePos.Y
            Else
                temp_sy = sPos.Y
                temp_height = ePos.Y - sPos.Y
            End If

            ' Enter crops with these temp values, which follow the pointer.
            grp.DrawRectangle(pen, temp_sx, temp_sy, temp_width, temp_height)
            grp.Dispose()
            pen.Dispose()
        End If
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sPos = e
            ePos = e
        End If
    End Sub

    Private Sub choice_window_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyCode, not KeyData: under Mono, Ctrl of the Ctrl+Space that started the capture can still
        ' count as held, since its release reached no window of the program.
        If e.KeyCode = Keys.Enter Then
            ' The absolute differences equal temp_width and temp_height, so passing this check
            ' keeps both sizes at least 3. This keeps the Bitmap size positive. A failed check
            ' leaves the window open so the user can drag again.
            If sPos IsNot Nothing AndAlso ePos IsNot Nothing AndAlso (Math.Abs(ePos.X - sPos.X) >= 3 And Math.Abs(ePos.Y - sPos.Y) >= 3) Then '範囲が±3未満に狭かったら、取り消し
                Dim tempBmp As New Bitmap(temp_width, temp_height)
                Dim g As Graphics = Graphics.FromImage(tempBmp)
                Dim rect_base As New Rectangle(temp_sx, temp_sy, temp_width, temp_height)
                Dim rect_temp As New Rectangle(0, 0, rect_base.Width, rect_base.Height)
                ' Copies the selected source rectangle into the new bitmap at the origin. Both
                ' rectangles have the same size, so the pixels are not scaled.
                g.DrawImage(PictureBox1.Image, rect_temp, rect_base, Drawing.GraphicsUnit.Pixel) '切り取り
                g.Dispose()
                PictureBox1.Image = tempBmp
                Me.Visible = False
                Form1.ShowInTaskbar = True

                Dim saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.Title = "スクリーンショットの保存 - Ma Screen Shoter"
                saveFileDialog1.RestoreDirectory = True
                saveFileDialog1.OverwritePrompt = True
                saveFileDialog1.Filter = "PNG(*.png)|*.png|JPEG(*.jpg;*.jpeg)|*.jpg|ビットマップ(*.bmp;*.dib)|*.bmp|GIF(*.gif)|*.gif"
                saveFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' FilterIndex is 1-based and follows the order of the Filter entries. The
                    ' format comes only from the chosen filter, not from the extension typed in
                    ' the name. If the dialog is cancelled, nothing is saved, but Form1 is still
                    ' restored below.
                    Select Case saveFileDialog1.FilterIndex
                        Case 1
                            tempBmp.Save(saveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
                        Case 2
                            tempBmp.Save(saveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                        Case 3
                            tempBmp.Save(saveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                        Case 4
                            tempBmp.Save(saveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                    End Select
                End If

                ' Restores Form1's menu items and window state, the same as the Escape branch,
                ' before this window closes.
                Form1.撮影開始Item.Enabled = True
                Form1.ToolStripButton1.Enabled = True
                Form1.設定SToolStripMenuItem.Enabled = True
                Form1.ヘルプHToolStripMenuItem1.Enabled = True
                Form1.WindowState = FormWindowState.Normal
                Me.Close()
                Me.Dispose()
            Else
                MessageBox.Show("指定する範囲はX,Y共に3px以上にしてください")
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            ' Discards any selection and returns control to Form1 without saving anything.
            Form1.撮影開始Item.Enabled = True
            Form1.ToolStripButton1.Enabled = True
            Form1.設定SToolStripMenuItem.Enabled = True
            Form1.ヘルプHToolStripMenuItem1.Enabled = True
            Form1.ShowInTaskbar = True
            Form1.WindowState = FormWindowState.Normal
            Me.Close()
            Me.Dispose()
        End If
    End Sub

End Class
