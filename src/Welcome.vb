''' <summary>
''' Sets a fixed size and hides WelcomeInfo on Windows versions below 10.
''' </summary>
Public Class Welcome

    Private Sub Welcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = 637
        Height = 369
        If Environment.OSVersion.Version.Major < 10 Then WelcomeInfo.Visible = False
    End Sub

End Class
