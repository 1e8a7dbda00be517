Imports System.Data.OleDb

''' <summary>
''' The details of the subscriber chosen in the search window that it does not show, read only. The
''' identifying ones (last name, address, phone, e-mail) are hidden while ManuyZihuy is off.
''' </summary>
Public Class frmManuyExtra
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One read-only, scrollable text box fills the form and holds every detail as a single block
    ''' of lines.
    ''' </summary>
    Friend WithEvents txtPratim As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Font = New Font("Arial", 12)}

    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String

    Public Sub New()
        Me.Controls.Add(txtPratim)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    End Sub

    Private Sub frmManuyExtra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        ' The title reuses the name that the subscriber grid's CellEnter handler put in
        ' frmSearch.lblShemManuy.
        Me.Text = "פרטים נוספים של " & frmSearch.lblShemManuy.Text
        ' Without clearing, a second Fill into the same named table would append another row.
        ds.Clear()
        sql = "SELECT Fname,Lname,Address,City,Ezor,Tel,Email,Eisuk,Offi,Hobbies,AboutYou FROM tblManuy WHERE ManuyId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
        da.Fill(ds, "ManuyExtra")
        ' Rows(0) requires a tblManuy row for ManuyIdChoose. With none, the exception leaves this
        ' handler.
        Dim r As DataRow = ds.Tables("ManuyExtra").Rows(0)
        ' VB's & treats a DBNull field as empty text, so an empty column gives just its label.
        Dim Pratim As String = "שם: " & r("Fname") & vbNewLine
        ' The fields keep a fixed order. With ManuyZihuy off, only the identifying lines drop out.
        If ManuyZihuy = True Then
            Pratim &= "שם משפחה: " & r("Lname") & vbNewLine
            Pratim &= "כתובת: " & r("Address") & vbNewLine
        End If
        Pratim &= "עיר: " & r("City") & vbNewLine
        Pratim &= "אזור: " & r("Ezor") & vbNewLine
        If ManuyZihuy = True Then
            Pratim &= "טלפון: " & r("Tel") & vbNewLine
            Pratim &= "אי-מייל: " & r("Email") & vbNewLine
        End If
        Pratim &= "עיסוק: " & r("Eisuk") & vbNewLine
        Pratim &= "אופי: " & r("Offi") & vbNewLine
        Pratim &= "תחביבים: " & r("Hobbies") & vbNewLine
        ' The last line has no trailing newline.
        Pratim &= "על עצמי: " & r("AboutYou")
        txtPratim.Text = Pratim
    End Sub
End Class
