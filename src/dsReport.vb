''' <summary>
''' The typed DataSet that frmDochPrint's designer binds: one table, dtData.
''' </summary>
Public Class dsReport
    Inherits DataSet

    Public Sub New()
        DataSetName = "dsReport"
        Tables.Add("dtData")
    End Sub
End Class
