''' <summary>
''' On load, makes the rpvShaot report viewer fill the form and allows external images before
''' rendering its local report.
''' </summary>
Public Class frmDochPrint
    Private Sub frmDochPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me.rpvShaot
            .Visible = True
            .Dock = DockStyle.Fill
            ' Set before RefreshReport so external images are allowed when this render runs.
            .LocalReport.EnableExternalImages = True
            .RefreshReport()
        End With
    End Sub
End Class
