''' <summary>
''' Fills the about dialog's caption and labels from the application's assembly info when it loads,
''' with Turkish wording around the title and version; OK just closes it.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title & " hakkında"
        Me.LabelTitle.Text = My.Application.Info.Title
        Me.LabelVersion.Text = "Sürüm " & My.Application.Info.Version.ToString
        Me.LabelDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
