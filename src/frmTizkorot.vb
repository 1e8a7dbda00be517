' Shows reminders from tblTizkoret in a grid, filtered either by their done flag or by search
' text, and lets the user tick the done flag or add a new reminder. All database work shares one
' OleDb connection. Each operation opens the connection when it is closed and closes it when done.
' LoadTizkorot rebuilds the grid after every filter change, search keystroke and save. Ticking a
' grid checkbox reaches the database only when the edit ends, which is when CellEndEdit runs its
' UPDATE.
Imports System.Data.OleDb
Public Class frmTizkorot
    Private con As New OleDbConnection()
    Private ds As New DataSet 'מייצר היררכיה וירטואלית של מידע
    Private da As New OleDbDataAdapter 'מימוש שאילתת SQL כנגד גורם חיצוני ומעוף
    Private sql As String
    Private incDec As Integer
    Private MaxRows As Integer

    Private dsSV As New DataSet
    Private daSV As New OleDbDataAdapter
    Private sqlSV As String
    Private incDecSV As Integer
    Private MaxRowsSV As Integer

    ''' <summary>
    ''' The adapter fills the "TizkoretList" table, which is the grid's data source.
    ''' </summary>
    Private dsTZ As New DataSet
    Private daTZ As New OleDbDataAdapter
    Private sqlTZ As String
    Private incDecTZ As Integer
    Private MaxRowsTZ As Integer

    Private TizkoretIdChoose As Integer
    ''' <summary>
    ''' Chooses the grid filter: 1 shows done reminders, 2 shows ones not done and 3 shows all of
    ''' them. Load starts it at 2.
    ''' </summary>
    Private ButzaIndex As Byte

    Private Sub frmTizkorot_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource


        ButzaIndex = 2
        LoadTizkorot()
        ' Checking the option raises its CheckedChanged handler when the state actually changes,
        ' which reloads the grid with the same index 2.
        optLoButza.Checked = True

        Call NakeTofes()
        ' When Matzav is 1 or 2 the save button is hidden, so no reminder can be added from this
        ' form.
        If Matzav = 1 Or Matzav = 2 Then
            btnSaveTizkoret.Visible = False
        Else
            btnSaveTizkoret.Visible = True
        End If

    End Sub

    Private Sub LoadTizkorot()
        If con.State = ConnectionState.Closed Then con.Open()

        ' Clearing first stops a reload from appending a second copy of the rows.
        dsTZ.Clear()

        Select Case ButzaIndex
            Case 1
                sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE Butza = True ORDER BY TDate DESC,TTime DESC"

            Case 2
                sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE Butza = False ORDER BY TDate DESC,TTime DESC"

            Case 3
                sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret ORDER BY TDate DESC,TTime DESC"


        End Select


        If String.IsNullOrEmpty(txtSearch.Text) Then
            sqlTZ = sqlTZ
        Else
            ' A non-empty search replaces the status query, so the search runs over all reminders
            ' whatever option is checked.
            sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE ((TDate  LIKE ?) OR (TTime  LIKE ?) OR (Tizkoret  LIKE ?))ORDER BY TDate DESC,TTime DESC"
        End If

        daTZ = New OleDbDataAdapter(sqlTZ, con)
        ' OleDb binds the ? placeholders by position in the order the parameters are added, so the
        ' names are ignored. For example, searching "abc" binds "%abc%" to each of the three
        ' placeholders.
        If Not String.IsNullOrEmpty(txtSearch.Text) Then
            daTZ.SelectCommand.Parameters.AddWithValue("@p1", "%" & txtSearch.Text & "%")
            daTZ.SelectCommand.Parameters.AddWithValue("@p2", "%" & txtSearch.Text & "%")
            daTZ.SelectCommand.Parameters.AddWithValue("@p3", "%" & txtSearch.Text & "%")
        End If
        daTZ.Fill(dsTZ, "TizkoretList")

        With dtgTizkoret
            .DataSource = dsTZ.Tables("TizkoretList")
            .Columns(0).HeaderText = "קוד תזכורת"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "תאריך"
            .Columns(1).Width = 70
            .Columns(1).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(1).ReadOnly = True
            .Columns(2).HeaderText = "שעה"
            .Columns(2).Width = 40
            .Columns(2).DefaultCellStyle.Format = "t"
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "בוצע"
            .Columns(3).Width = 40
            .Columns(3).ReadOnly = False
            .Columns(4).HeaderText = "תזכורת"
            ' The three fixed columns take 70+40+40 = 150, and the rest leaves a margin. For
            ' example, a 600-wide grid gives this column 380.
            .Columns(4).Width = .Width - 220
            .Columns(4).ReadOnly = True
        End With


        con.Close()
    End Sub

    Private Sub dtgTizkoret_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgTizkoret.CellContentClick
        txtGetOutFromGrid.Text = "ccc"
        ' Moving focus off the grid ends the checkbox edit, which raises CellEndEdit and writes
        ' the new value.
        btnSaveTizkoret.Focus()
        txtGetOutFromGrid.Text = "ccc4"
    End Sub

    Private Sub dtgTizkoret_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgTizkoret.CellEndEdit
        If con.State = ConnectionState.Closed Then con.Open()

        Dim curRow As Integer = dtgTizkoret.CurrentRow.Index

        Dim TizkoretId As Integer = CInt(dtgTizkoret(0, curRow).Value)
        Dim Butza As Boolean = CBool(dtgTizkoret(3, curRow).Value)

        ' A zero id is skipped and nothing is written.
        If TizkoretId = 0 Then
        Else

            ' The Boolean concatenates as True or False, which Access SQL reads as literals. For
            ' example, id 7 when ticked gives "UPDATE tblTizkoret SET Butza = True WHERE
            ' TizkoretId = 7".
            sql = "UPDATE tblTizkoret SET Butza = " & Butza & " WHERE TizkoretId = " & TizkoretId
            Dim cm As New OleDbCommand
            With cm
                .CommandText = sql
                .Connection = con
                .ExecuteNonQuery()
            End With
            con.Close()
        End If
    End Sub

    Private Sub dtgTizkoret_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgTizkoret.CellEnter
        Dim curRow As Integer = dtgTizkoret.CurrentRow.Index
        ' If the cell value is Nothing, the error is ignored and TizkoretIdChoose keeps its
        ' previous value.
        On Error Resume Next

        TizkoretIdChoose = dtgTizkoret(0, curRow).Value.ToString

    End Sub

    ''' <summary>
    ''' Radio buttons also raise CheckedChanged when they become unchecked, so each switch can
    ''' reload the grid more than once.
    ''' </summary>
    Private Sub optButza_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optButza.CheckedChanged
        ButzaIndex = 1
        LoadTizkorot()
    End Sub

    Private Sub optLoButza_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optLoButza.CheckedChanged
        ButzaIndex = 2
        LoadTizkorot()
    End Sub

    Private Sub optHakol_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optHakol.CheckedChanged
        ButzaIndex = 3
        LoadTizkorot()
    End Sub

    Private Sub txtTizkoret_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTizkoret.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the reminder text saves it, the same as clicking the button.
            btnSaveTizkoret_Click(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' Resets the entry fields to the current date and time and clears the text, ready for the next
    ''' reminder.
    ''' </summary>
    Private Sub NakeTofes()
        txtTDate.Value = Today.Date
        txtTTime.Text = Format(Now, "HH:mm")
        txtTizkoret.Text = ""

        txtTizkoret.Focus()
    End Sub


    Private Sub txtTizkoret_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTizkoret.KeyPress
    End Sub

    Private Sub txtTizkoret_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTizkoret.TextChanged

    End Sub

    Private Sub txtSearch_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSearch.TextChanged
        ' The grid is queried again on every keystroke.
        LoadTizkorot()
    End Sub

    Private Sub btnSaveTizkoret_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveTizkoret.Click
        If con.State = ConnectionState.Closed Then con.Open()

        dsSV.Clear()
        ' The whole table is filled only so the command builder can derive an INSERT from its
        ' schema. Update then sends only the added row.
        sqlSV = "SELECT *FROM tblTizkoret"
        daSV = New OleDbDataAdapter(sqlSV, con)
        daSV.Fill(dsSV, "NewTizkoret")
        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(daSV)

        Dim NewRow As DataRow = dsSV.Tables("NewTizkoret").NewRow

        With NewRow
            .Item("TDate") = txtTDate.Text
            .Item("TTime") = txtTTime.Text
            .Item("Tizkoret") = txtTizkoret.Text

        End With

        dsSV.Tables("NewTizkoret").Rows.Add(NewRow)
        ' Only TDate, TTime and Tizkoret are set, so Butza takes whatever value the new row holds.
        daSV.Update(dsSV, "NewTizkoret")
        con.Close()

        Call NakeTofes()
        LoadTizkorot()
        ' Appends an entry to the shared Peilut log, with the timestamp joined straight after the
        ' text.
        Peilut = Peilut + "הוסיף משימה לביצוע" & Now & ControlChars.NewLine

    End Sub

    Private Sub btnSaveTizkoret_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSaveTizkoret.MouseLeave
        ' The hover images are borrowed from buttons on frmSearch: blue normally and green under
        ' the mouse.
        btnSaveTizkoret.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnSaveTizkoret.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnSaveTizkoret_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSaveTizkoret.MouseMove
        btnSaveTizkoret.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        btnSaveTizkoret.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub


End Class
