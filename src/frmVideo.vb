''' <summary>
''' On load, stops its browser control and navigates it to the shared VideoNativ address.
''' </summary>
Public Class frmVideo

    Private Sub frmVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        wbrInternet.Stop()
        wbrInternet.Navigate(VideoNativ)

    End Sub

End Class
