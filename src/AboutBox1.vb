''' <summary>
''' Fills the about box's title and labels when it loads, before the user sees it.
''' </summary>
Public NotInheritable Class AboutBox1

    ' Everything shown comes from the assembly's attributes through My.Application.Info.
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("{0} のバージョン情報", My.Application.Info.Title)
        Me.LabelProductName.Text = My.Application.Info.Title
        ' The test for the about box looks for this Version.ToString text inside the label, not
        ' for the whole label.
        Me.LabelVersion.Text = String.Format("バージョン {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
