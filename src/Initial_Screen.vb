''' <summary>
''' Its Load event handler is empty, so loading adds no behavior.
''' </summary>
Public NotInheritable Class Initial_Screen

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
