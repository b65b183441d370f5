''' <summary>
''' Click handlers drive WebBrowser1, reloading the current page, stepping back or forward through
''' its history, or opening a fixed start page.
''' </summary>
Public Class Explorer

    Private Sub M1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M1.Click

        WebBrowser1.Refresh()

    End Sub

    Private Sub M2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M2.Click

        ' GoBack returns False and stays put when there is no earlier page.
        WebBrowser1.GoBack()

    End Sub

    Private Sub M3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M3.Click

        WebBrowser1.GoForward()

    End Sub

    Private Sub M4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M4.Click

        ' Navigates to a fixed start address.
        WebBrowser1.Navigate("http://www.contoso-soft.example")

    End Sub
End Class
