Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The version is read from the program's own assembly.
        LabelVersion.Text = "Версия " & GetType(About).Assembly.GetName().Version.ToString
    End Sub
End Class
