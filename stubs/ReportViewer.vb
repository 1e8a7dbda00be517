' Stand-in for Microsoft.Reporting.WinForms (Report Viewer), which no package served here provides.
' It holds only the members that frmDochPrint calls; it renders nothing (a report renderer is not rebuilt).
Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean
    End Class

    Public Class ReportViewer
        Inherits System.Windows.Forms.Control
        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub RefreshReport()
        End Sub
    End Class

End Namespace
