' Copies the primary screen into one shared bitmap in one of two ways: after a self-timer
' countdown for the whole screen, or right away before showing a second form for picking a
' rectangle. The form can then save the image, open help, and compare its own version with a
' number read from a server. The capture mode lives in all_or_choice and changes only through the
' two mode handlers. 撮影開始_Click sends a capture either to 全体撮影, which starts Timer1's countdown,
' or to 矩形撮影, which starts the one-shot Timer2. The countdown value is My.Settings.i. Finishing,
' cancelling, closing and confirming settings all reset it to the configured seconds, and menu and
' toolbar items are switched in pairs so that start, cancel and save match the current stage.
Imports System.Net.NetworkInformation
Imports System.Net
Imports System.IO

Public Class Form1
    Public def_title = "Ma Screen Shoter"
    ''' <summary>
    ''' Sized once, when the form is created, to the primary screen only. Every capture reuses this
    ''' object, so after a capture Pic.Image is this same bitmap and the next capture draws into it.
    ''' </summary>
    Public bmp As New Bitmap( _
Screen.PrimaryScreen.Bounds.Width, _
Screen.PrimaryScreen.Bounds.Height)
    ''' <summary>
    ''' 1 sends a capture down the countdown path in 撮影開始_Click, and any other value takes the
    ''' rectangle path. Only the two mode handlers change it.
    ''' </summary>
    Public all_or_choice = 1

    '全体撮影用
    Sub 全体撮影()
        撮影のキャンセルToolStripMenuItem.Enabled = True
        ' Cancel is enabled only while a countdown can run. Timer1_Tick and 撮影のキャンセル_Click turn
        ' these two items off again.
        ToolStripButton2.Enabled = True

        撮影開始Item.Enabled = False
        ToolStripButton1.Enabled = False
        設定SToolStripMenuItem.Enabled = False
        ヘルプHToolStripMenuItem1.Enabled = False

        ' Timer1_Tick counts down from My.Settings.i, so that value must already hold the
        ' configured seconds.
        Timer1.Enabled = True
    End Sub

    '矩形撮影
    Sub 矩形撮影()
        撮影開始Item.Enabled = False
        ToolStripButton1.Enabled = False
        設定SToolStripMenuItem.Enabled = False
        ヘルプHToolStripMenuItem1.Enabled = False

        ' The window is minimized and hidden before Timer2 fires, which keeps it out of the screen
        ' copy taken in Timer2_Tick.
        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
        Timer2.Enabled = True
    End Sub

    '名前を付けて保存
    Sub 名前を付けて保存()
        Dim sfdl = New SaveFileDialog With {
            .RestoreDirectory = True,
            .OverwritePrompt = True,
            .Filter = "PNG(*.png)|*.png|JPEG(*.jpg;*.jpeg)|*.jpg|ビットマップ(*.bmp;*.dib)|*.bmp|GIF(*.gif)|*.gif"}

        If sfdl.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'ファイルストリームの作成
            Dim fs As Stream = sfdl.OpenFile()
            ' FilterIndex is 1-based and follows the order of the Filter string. The format
            ' therefore comes from the selected filter, not from the extension the user typed.
            Select Case sfdl.FilterIndex
                Case 1
                    ' Pic.Image is set only when a countdown capture ends. That is also the only
                    ' place the save items are enabled.
                    Pic.Image.Save(fs, Imaging.ImageFormat.Png)
                Case 2
                    Pic.Image.Save(fs, Imaging.ImageFormat.Jpeg)
                Case 3
                    Pic.Image.Save(fs, Imaging.ImageFormat.Bmp)
                Case 4
                    Pic.Image.Save(fs, Imaging.ImageFormat.Gif)
            End Select
            fs.Dispose()
        End If
    End Sub

    '設定
    Private Sub 設定()
        Dim result As Windows.Forms.DialogResult
        result = setting.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Copies the newly confirmed seconds into the running counter, so the next countdown
            ' starts from them.
            My.Settings.i = My.Settings.セルフタイマー秒数
        ElseIf setting.DialogResult = Windows.Forms.DialogResult.Cancel Then
            '数値を戻す場合
        End If
    End Sub

    'オンラインヘルプ
    Sub オンラインヘルプ()
        If NetworkInterface.GetIsNetworkAvailable() Then
            '接続済み
            System.Diagnostics.Process.Start("http://software.example/help/scrsho.html")
        Else
            '接続されていない
            MsgBox("インターネットに接続してください。")
        End If
    End Sub

    Sub バージョン情報()
        AboutBox1.ShowDialog() ' フォームを表示
    End Sub

    'ロード時
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'デフォルトモード設定
        Select Case My.Settings.default_mode
            ' Calling the handlers with Nothing reuses their check marks and labels, and they
            ' write the same value back to default_mode. Any value other than 1 or 2 leaves
            ' all_or_choice at 1 with neither item checked.
            Case 1
                画面全体モード_Click(Nothing, Nothing)
            Case 2
                矩形範囲モード_Click(Nothing, Nothing)
        End Select

        Select Case My.Settings.use_skin
            Case "[標準]"
            Case "モノクロ"
                ' ToolStripManager.Renderer is global, so the colour table applies to every tool
                ' strip in the application. The "[標準]" case keeps the default renderer.
                ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New mss1.ColorTables.Monochro())
        End Select
    End Sub

    '入力検知
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape cancels only during the countdown. The rectangle path's Timer2 is not checked
        ' here.
        If Timer1.Enabled = True Then
            If e.KeyData = Keys.Escape Then
                撮影のキャンセル_Click(Nothing, Nothing)
                Return
            End If
        End If
    End Sub

    '閉じる時
    Public Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stores the configured start value, not whatever value a countdown interrupted by closing
        ' left behind.
        My.Settings.i = My.Settings.セルフタイマー秒数
        ' Mono leaves the form undisposed at exit, and a tray icon still shown is then removed by
        ' its finalizer after the display connection is gone, which hangs or crashes the exit.
        通知アイコン.Dispose()
    End Sub

    'スクリーンショット撮る用タイマー
    Public Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Example with 3 seconds: the title shows 3, 2, 1, 0 on four ticks while i goes 2, 1, 0,
        ' -1. The window minimizes at 1, leaves the taskbar at 0 and captures at -1. With a start
        ' of 0, the first tick goes straight to -1 and captures without the minimize step.
        Me.Text = def_title & "【" & My.Settings.i & "秒前" & "】"
        My.Settings.i = My.Settings.i - 1
        If My.Settings.i = 1 Then
            ファイルFToolStripMenuItem1.Enabled = False
            ヘルプHToolStripMenuItem1.Enabled = False
            Me.WindowState = FormWindowState.Minimized
        End If
        If My.Settings.i = 0 Then
            Me.ShowInTaskbar = False
        End If
        If My.Settings.i = -1 Then
            Timer1.Enabled = False
            Dim g As Graphics = Graphics.FromImage(bmp)
            ' Copies from the screen origin for the bitmap's size, which covers only the primary
            ' screen area.
            g.CopyFromScreen(New Point(0, 0), New Point(0, 0), bmp.Size)
            g.Dispose()
            Pic.Image = bmp
            Me.ShowInTaskbar = True
            Me.Text = def_title
            ' After a capture the window is maximized to show the result. A cancelled countdown
            ' restores it to Normal instead.
            Me.WindowState = FormWindowState.Maximized
            ' Resets so that the next start counts down from the configured value again.
            My.Settings.i = My.Settings.セルフタイマー秒数

            撮影開始Item.Enabled = True
            ToolStripButton1.Enabled = True
            撮影のキャンセルToolStripMenuItem.Enabled = False
            ToolStripButton2.Enabled = False
            名前を付けて保存ToolStripMenuItem1.Enabled = True
            ToolStripButton3.Enabled = True
            設定SToolStripMenuItem.Enabled = True
            ファイルFToolStripMenuItem1.Enabled = True
            ヘルプHToolStripMenuItem1.Enabled = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
        ' Disabled first, so the timer fires only once per rectangle capture.
        Timer2.Enabled = False

        Dim g As Graphics = Graphics.FromImage(bmp)
        g.CopyFromScreen(New Point(0, 0), New Point(0, 0), bmp.Size)
        g.Dispose()

        ' Shown modally once bmp already holds the full-screen copy. Pic.Image is not changed
        ' here.
        choice_window.ShowDialog()
    End Sub

    Private Sub 撮影開始_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 撮影開始Item.Click, 撮影開始ToolStripMenuItem.Click
        If all_or_choice = 1 Then
            全体撮影()
        Else
            矩形撮影()
        End If
    End Sub

    Private Sub 撮影のキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 撮影のキャンセルToolStripMenuItem.Click
        Timer1.Enabled = False
        Me.ShowInTaskbar = True
        Me.Text = def_title
        ' Undoes the minimize and hide that the countdown may already have done, whichever tick it
        ' was cancelled on.
        Me.WindowState = FormWindowState.Normal
        My.Settings.i = My.Settings.セルフタイマー秒数

        撮影開始Item.Enabled = True
        ToolStripButton1.Enabled = True
        撮影のキャンセルToolStripMenuItem.Enabled = False
        ToolStripButton2.Enabled = False
        設定SToolStripMenuItem.Enabled = True
        ヘルプHToolStripMenuItem1.Enabled = True
    End Sub

    Private Sub バージョン情報ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem1.Click
        バージョン情報()
    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub 画面全体モード_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画面全体モードToolStripMenuItem.Click
        all_or_choice = 1
        画面全体モードToolStripMenuItem.Checked = True
        矩形範囲モードToolStripMenuItem.Checked = False
        ToolStripLabel1.Text = "モード: 画面全体"
        Context_modeLabel.Text = "モード: 画面全体"
        ' Saved so that Form1_Load picks the same mode on the next start.
        My.Settings.default_mode = 1

    End Sub

    Private Sub 矩形範囲モード_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 矩形範囲モードToolStripMenuItem.Click
        all_or_choice = 2
        画面全体モードToolStripMenuItem.Checked = False
        矩形範囲モードToolStripMenuItem.Checked = True
        ToolStripLabel1.Text = "モード: 矩形範囲"
        Context_modeLabel.Text = "モード: 矩形範囲"
        My.Settings.default_mode = 2
    End Sub

    Private Sub 設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定SToolStripMenuItem.Click
        設定()
    End Sub

    Private Sub 最新版のチェック_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最新版のチェックNToolStripMenuItem.Click
        If NetworkInterface.GetIsNetworkAvailable() Then
            'データのダウンロード
            ' A server that can't be reached or answers with an error status leaves version empty.
            Dim version As String = ""
            Try
                Dim webSiteDB = New WebClient()
                Dim stream = webSiteDB.OpenRead("http://software.example/version.txt")
                ' The reply is decoded as EUC-JP. Only WebException is caught, so other failures
                ' while reading are not handled here.
                Dim sr = New StreamReader(stream, System.Text.Encoding.GetEncoding("euc-jp"))
                version = sr.ReadToEnd
                sr.Close()
                stream.Close()
            Catch ex As WebException
            End Try

            'データの比較
            Dim versionInfo As FileVersionInfo
            versionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
            Console.WriteLine("SoftwareVersion:{0}.{1}.{2}.{3}", versionInfo.FileMajorPart, versionInfo.FileMinorPart, versionInfo.FileBuildPart, versionInfo.FilePrivatePart)
            Dim versionCal As Integer = versionInfo.FileMajorPart * 1000 + versionInfo.FileMinorPart * 100 + versionInfo.FileBuildPart * 10 + versionInfo.FilePrivatePart
            Console.WriteLine("-----")
            Console.WriteLine("CliantVersion:{0}", versionCal.ToString)
            Console.WriteLine("ServerResponse:{0}", version)
            ' The server text is converted to a number here, so the file must hold only the packed
            ' number in the same form, e.g. 1234. The last branch runs when the server number is
            ' lower than the local one, or when the reply is empty or not a number.
            If IsNumeric(version) AndAlso version > versionCal Then
                ' Reached when the server number is greater than the local packed number, with
                ' both treated as numbers.
                MessageBox.Show("最新版「ver," & version & "」があります", "通知", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim result As DialogResult = MessageBox.Show("ダウンロードサイトを開きますか？", _
                                                              "確認", _
                                                              MessageBoxButtons.YesNo, _
                                                              MessageBoxIcon.Information, _
                                                              MessageBoxDefaultButton.Button1)
                If result = Windows.Forms.DialogResult.Yes Then
                    System.Diagnostics.Process.Start("http://software.example/download/index.html")
                End If
            ElseIf IsNumeric(version) AndAlso version = versionCal Then
                'バージョンが一致
                MsgBox("最新版です")
            Else
                'エラーが発生
                MessageBox.Show( _
                "エラーが発生しました。最新版とのバージョンの比較ができません。" & vbCr & vbLf & _
                "原因として以下の様な事が考えられます。" & vbCr & vbLf & _
                "・最新バージョンDBが存在しない。" & _
                "または、開けない。" & vbCr & vbLf & _
                "・現在のバージョンが最新バージョンの表記を超えている。" & vbCr & vbLf & _
                "作者に報告してください。" _
                , "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            'ネットに接続されていない場合
            MsgBox("インターネットに接続してください。")
        End If
    End Sub

    Private Sub オンラインヘルプ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オンラインヘルプHToolStripMenuItem.Click
        オンラインヘルプ()
    End Sub

    Private Sub 寄付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 寄付ToolStripMenuItem.Click
        ' Uses the default instance of Form2 and blocks until it closes.
        Form2.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        撮影開始_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        撮影のキャンセル_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        名前を付けて保存_Click(Nothing, Nothing)
    End Sub

    Private Sub 名前を付けて保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前を付けて保存ToolStripMenuItem1.Click
        名前を付けて保存()
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The tray icon takes the place of the taskbar button only when the 通知アイコン setting is on.
        ' The countdown's own minimize also comes through here.
        If My.Settings.通知アイコン = True Then
            '最小化
            If Me.WindowState = FormWindowState.Minimized Then
                Me.ShowInTaskbar = False
                通知アイコン.Visible = True
            End If
        End If
    End Sub

    Private Sub 通知アイコン_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 通知アイコン.MouseUp
        ' Only a left-button release restores the window. Other buttons are left to whatever the
        ' icon has attached.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.ShowInTaskbar = True
            通知アイコン.Visible = False
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub 終了QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了QToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        ' Same restore steps as a left click on the tray icon.
        Me.ShowInTaskbar = True
        通知アイコン.Visible = False
        Me.WindowState = FormWindowState.Normal
    End Sub

End Class
