Imports System.Data.OleDb

''' <summary>
''' The calls with the subscriber chosen in the search window (ManuyIdChoose), newest first, and a new call.
''' </summary>
Public Class frmSichot
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtgSichot As New DataGridView With {.Dock = DockStyle.Top, .Height = 300, .ReadOnly = True, .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents txtSdate As New DateTimePicker With {.Location = New Point(20, 320), .Width = 100, .Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy"}
    Friend WithEvents txtStime As New TextBox With {.Location = New Point(130, 320), .Width = 60}
    Friend WithEvents txtSicha As New TextBox With {.Location = New Point(20, 350), .Size = New Size(500, 80), .Multiline = True}
    Friend WithEvents btnSave As New Button With {.Text = "הוסף שיחה", .Location = New Point(20, 440), .Size = New Size(150, 35)}

    ''' <summary>
    ''' These objects live as long as the form. LoadSichot replaces the adapter on every load, and
    ''' btnSave_Click builds its insert from the adapter that LoadSichot made last.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String

    Public Sub New()
        Me.Controls.AddRange({dtgSichot, txtSdate, txtStime, txtSicha, btnSave})
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.BackgroundImage = My.Resources.light_pink_flowers_background_5
    End Sub

    Private Sub frmSichot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string must be set before LoadSichot fills. The title reads the
        ' subscriber's name from frmSearch's label, so the search window has to be open with a
        ' subscriber chosen.
        con.ConnectionString = DbProvider & DbSource
        Me.Text = "שיחות עם " & frmSearch.lblShemManuy.Text
        NakeTofes()
        LoadSichot()
    End Sub

    Private Sub LoadSichot()
        ' Clear removes the rows but keeps the Sichot table and its columns, so the same five
        ' columns are set up again below.
        ds.Clear()
        ' The "?" is bound by position to the one parameter added below. Sorting on date and then
        ' time, both descending, puts the newest call first.
        sql = "SELECT SichaId,ManuyId,Sdate,Stime,Sicha FROM tblSichot WHERE ManuyId = ? ORDER BY Sdate DESC,Stime DESC"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
        da.Fill(ds, "Sichot")
        With dtgSichot
            .DataSource = ds.Tables("Sichot")
            ' The columns follow the SELECT list, so columns 0 and 1 are the two ids, which stay
            ' hidden.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "תאריך"
            .Columns(2).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(3).HeaderText = "שעה"
            .Columns(3).DefaultCellStyle.Format = "HH:mm"
            .Columns(4).HeaderText = "שיחה"
        End With
    End Sub

    Private Sub NakeTofes()
        txtSdate.Value = Today.Date
        ' "HH:mm" gives 24-hour time, for example 14:05, the same pattern the grid uses for the
        ' time column.
        txtStime.Text = Format(Now, "HH:mm")
        txtSicha.Text = ""
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtSicha.Text = "" Then
            MsgBox("יש לכתוב את תוכן השיחה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            Exit Sub
        End If
        ' The builder derives an INSERT from the adapter's SELECT, so it must exist before
        ' da.Update runs. The empty check above rejects only "", so text made only of spaces
        ' passes.
        Dim cb As New OleDbCommandBuilder(da)
        Dim NewRow As DataRow = ds.Tables("Sichot").NewRow
        NewRow("ManuyId") = ManuyIdChoose
        ' Sdate takes the picker's dd/MM/yyyy text rather than its Value. Stime takes whatever was
        ' typed, with no check.
        NewRow("Sdate") = txtSdate.Text
        NewRow("Stime") = txtStime.Text
        NewRow("Sicha") = txtSicha.Text
        ds.Tables("Sichot").Rows.Add(NewRow)
        da.Update(ds, "Sichot")
        NakeTofes()
        ' Reloading from the database shows the new call in its sorted place, together with the
        ' SichaId the database gave it.
        LoadSichot()
    End Sub
End Class
