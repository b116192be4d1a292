''' <summary>
''' Fills the about box's title bar and labels from the application's assembly information when it
''' loads, and closes the box when OK is pressed.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Me.lb_title.Text = My.Application.Info.Title
        Me.lb_version.Text = "Version " & My.Application.Info.Version.ToString
        Me.lb_copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
