' Runs a small form whose first button opens a fixed web page in the default browser, or shows a
' message when no network is available. Its second button closes the form. On load it applies the
' skin named in user settings.
Imports System.Net.NetworkInformation.NetworkInterface

Public Class Form2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' GetIsNetworkAvailable comes from the imported NetworkInterface type.
        If GetIsNetworkAvailable() Then
            Process.Start("https://service.webmoney.jp/wtw/0000000")
        Else
            MsgBox("インターネットに接続してください。")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only two names are matched. The first skin leaves the current renderer unchanged, and
        ' any other value also falls through.
        Select Case My.Settings.use_skin
            Case "[標準]"
            Case "モノクロ"
                ' ToolStripManager.Renderer is process-wide, so this grayscale renderer also
                ' applies to tool strips on other forms that take their renderer from the manager.
                ToolStripManager.Renderer = New ToolStripProfessionalRenderer(New ColorTables.Monochro())
        End Select
    End Sub
End Class
