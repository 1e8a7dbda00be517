' Maintains four tables that each hold an id and a name column (tblMotza, tblSafa, tblHaskala,
' tblGuf) through OleDb on the form's shared connection con. Entering a grid cell copies that
' row's id and name into the form's Choose fields and the matching text box, and the Update and
' Delete handlers act on those fields rather than re-reading the grid. Every button handler first
' refuses the reserved 'לא משנה' text and an empty text box. It then opens con and does its work
' inside Try/Finally, so con is closed on every exit. Deletes are refused while any tblManuy row
' still refers to the chosen id. After each successful change the handler sets YeshShinuy to 1 and
' calls the matching Load routine to refill the grid.
Imports System.Data.OleDb
Partial Public Class frmIndex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renames the chosen tblMotza row. The row is fetched by MotzaIdChoose into dsMT and its Motza
    ''' column is overwritten with txtMotza. An OleDbCommandBuilder then supplies the UPDATE
    ''' statement that daMT.Update sends back.
    ''' </summary>
    Private Sub btnUpdateMotza_Click(sender As Object, e As EventArgs) Handles btnUpdateMotza.Click
        ' Both guards test only the text box contents, not the chosen id. The reserved text is
        ' checked before the empty check.
        If txtMotza.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtMotza.Text) Then
            MsgBox("יש להקליד שם מוצא", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtMotza.Focus()
        Else
            ' Opened outside the Try, so a failure to open skips the Finally. Once open, the
            ' Finally closes it on every path, including exceptions, which then propagate to the
            ' caller because there is no Catch.
            con.Open()
            Try
                ' OleDb binds '?' placeholders by position, so the name given to the parameter
                ' below is only a label.
                sqlMT = "SELECT MotzaId,Motza FROM tblMotza WHERE MotzaId = ?"
                daMT = New OleDbDataAdapter(sqlMT, con)
                daMT.SelectCommand.Parameters.AddWithValue("@MotzaId", MotzaIdChoose)
                daMT.Fill(dsMT, "MotzaIdkun")
                ' The builder must be created before Update is called. It derives the UPDATE from
                ' this SELECT, which needs the key column MotzaId in its column list.
                Dim CmdMT = New OleDbCommandBuilder(daMT)
                ' Rows(0) presumes the fill found a row for MotzaIdChoose. If the table is empty
                ' the indexer throws, and the Finally still closes con.
                dsMT.Tables("MotzaIdkun").Rows(0).Item("Motza") = txtMotza.Text
                daMT.Update(dsMT, "MotzaIdkun")
                ' Closed before LoadMotza runs, so the reload starts with con closed. Closing an
                ' already-closed OleDbConnection does nothing, so the Close in Finally has no
                ' further effect.
                con.Close()
                ' Set to 1 after each successful insert, update or delete in these handlers.
                YeshShinuy = 1 'on
                LoadMotza()
                MsgBox("פרטי מוצא עודכנו בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the chosen tblMotza row only when no tblManuy row refers to MotzaIdChoose and the
    ''' user answers Yes.
    ''' </summary>
    Private Sub btnDeleteMotza_Click(sender As Object, e As EventArgs) Handles btnDeleteMotza.Click
        If txtMotza.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtMotza.Text) Then
            MsgBox("יש להקליד שם מוצא", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtMotza.Focus()
        Else
            ' מבצע בדיקה שהמאפיין אינו בשימוש לפני המחיקה
            con.Open()
            Try
                ' ds and da are shared by the three reference checks. Clearing ds drops rows left
                ' by an earlier check, so the count below reflects only this fill.
                ds.Clear()
                sql = "SELECT MotzaId FROM tblManuy WHERE MotzaId = ?"
                da = New OleDbDataAdapter(sql, con)
                da.SelectCommand.Parameters.AddWithValue("@MotzaId", MotzaIdChoose)
                da.Fill(ds, "MotzaCheck")
                ' Example: two tblManuy rows with this MotzaId give MaxRows = 2, so the delete is
                ' refused. Zero rows leads on to the confirmation prompt.
                MaxRows = ds.Tables("MotzaCheck").Rows.Count    'Make sure the row in the table is more then zero
                If MaxRows > 0 Then
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    con.Close()
                    txtMotza.Focus()
                Else
                    Dim Tashuva As String
                    Dim Mechak As Long
                    Tashuva = ""
                    Tashuva = Tashuva & vbCrLf
                    Tashuva = Tashuva & "פעולה זו תבצע מחיקה של" & vbCrLf
                    ' The prompt names MotzaNameChoose, the selected value, which can differ from
                    ' whatever has been typed into txtMotza.
                    Tashuva = Tashuva & "מוצא: " & MotzaNameChoose & vbCrLf
                    Tashuva = Tashuva & vbCrLf
                    Tashuva = Tashuva & "האם לבצע פעולה זו" & vbCrLf
                    Tashuva = Tashuva & vbCrLf
                    ' MsgBox returns a MsgBoxResult, stored here in a Long and compared with
                    ' vbYes. Any other answer takes the cancel branch.
                    Mechak = MsgBox(Tashuva, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    If Mechak = vbYes Then
                        dsMT.Clear()
                        ' The DELETE is run as the adapter's select command: Fill executes it, no
                        ' result set comes back, and dsMT receives no rows.
                        sqlMT = "DELETE FROM tblMotza WHERE MotzaId = ?"
                        daMT = New OleDbDataAdapter(sqlMT, con)
                        daMT.SelectCommand.Parameters.AddWithValue("@MotzaId", MotzaIdChoose)
                        daMT.Fill(dsMT, "MechakMotza")
                    Else
                        con.Close()
                        MsgBox("פעולת המחיקה בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
                        ' Exit Sub still passes through the Finally, so con is closed a second
                        ' time there.
                        Exit Sub
                    End If
                    con.Close()
                    ' Reached only when the Fill above returned without an exception.
                    MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
                    YeshShinuy = 1 'on
                    LoadMotza()
                End If ' end if bdikat mazcherim bshimush
            Finally
                con.Close()
            End Try
        End If ' end if mchikat myofyan
    End Sub

    ''' <summary>
    ''' Left empty; the selection work is done in dtgSafa_CellEnter.
    ''' </summary>
    Private Sub dtgSafa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSafa.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs whenever a cell gains focus, including keyboard moves. It reads CurrentRow rather than
    ''' e.RowIndex, so the grid must keep the id in column 0 and the name in column 1.
    ''' </summary>
    Private Sub dtgSafa_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgSafa.CellEnter
        Dim i As Integer
        Dim row As Integer
        row = dtgSafa.CurrentRow.Index
        i = 0
        ' Value.ToString stores the id as text. btnUpdateSafa and btnDeleteSafa pass that string
        ' as their query parameter.
        SafaIdChoose = dtgSafa.Item(i, row).Value.ToString
        SafaNameChoose = dtgSafa.Item(i + 1, row).Value.ToString
        txtSafa.Text = SafaNameChoose
    End Sub

    ''' <summary>
    ''' Adds a tblSafa row when the duplicate check passes. All of tblSafa is loaded, a row with
    ''' only Safa set is appended, and the command builder produces the INSERT.
    ''' </summary>
    Private Sub btnSaveSafa_Click(sender As Object, e As EventArgs) Handles btnSaveSafa.Click
        If txtSafa.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtSafa.Text) Then
            MsgBox("יש להקליד שפה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtSafa.Focus()
        Else
            'בדיקה האם השפה קיימת   
            con.Open()
            Try
                ' Called with con already open. NatunKaful is read right after it returns, and
                ' only the value 1 blocks the insert.
                BdokKfilutSafa()
                If NatunKaful = 1 Then
                    MsgBox("שפה זו כבר קיימת, נסה שם אחר", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                    con.Close()
                    txtSafa.Focus()
                Else
                    ' Cleared so that SafaChadash holds only this fill's rows when the new row is
                    ' appended.
                    dsSF.Clear()
                    sqlSF = "SELECT SafaId,Safa FROM tblSafa"
                    daSF = New OleDbDataAdapter(sqlSF, con)
                    daSF.Fill(dsSF, "SafaChadash")
                    ' Needs SafaId in the SELECT so it can generate commands. SafaId itself is
                    ' left unset on the new row.
                    Dim cmd = New OleDbCommandBuilder(daSF)
                    Dim nyaSF = dsSF.Tables("SafaChadash").NewRow
                    nyaSF.Item("Safa") = txtSafa.Text
                    dsSF.Tables("SafaChadash").Rows.Add(nyaSF)
                    ' Only the appended row is in the Added state, so this Update issues one
                    ' INSERT; the loaded rows produce no commands.
                    daSF.Update(dsSF, "SafaChadash")
                    con.Close()
                    YeshShinuy = 1 'on
                    LoadSafa()
                    MsgBox("הוספת שפה חדשה בוצעה בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
                End If
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rename path for the chosen tblSafa row: fetch by SafaIdChoose, overwrite Safa, and let the
    ''' builder write the UPDATE.
    ''' </summary>
    Private Sub btnUpdateSafa_Click(sender As Object, e As EventArgs) Handles btnUpdateSafa.Click
        If txtSafa.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtSafa.Text) Then
            MsgBox("יש להקליד שפה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtSafa.Focus()
        Else
            con.Open()
            Try
                sqlSF = "SELECT SafaId,Safa FROM tblSafa WHERE SafaId = ?"
                daSF = New OleDbDataAdapter(sqlSF, con)
                daSF.SelectCommand.Parameters.AddWithValue("@SafaId", SafaIdChoose)
                ' Rows(0) below presumes this fill returned the row for SafaIdChoose. With none,
                ' the indexer throws and the Finally closes con before the exception leaves the
                ' handler.
                daSF.Fill(dsSF, "SafaIdkun")
                Dim CmdSF = New OleDbCommandBuilder(daSF)
                dsSF.Tables("SafaIdkun").Rows(0).Item("Safa") = txtSafa.Text
                daSF.Update(dsSF, "SafaIdkun")
                con.Close()
                YeshShinuy = 1 'on
                LoadSafa()
                MsgBox("פרטי שפה עודכנו בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the guard, reference-check and confirmation flow for tblSafa, keyed on SafaIdChoose set
    ''' by dtgSafa_CellEnter.
    ''' </summary>
    Private Sub btnDeleteSafa_Click(sender As Object, e As EventArgs) Handles btnDeleteSafa.Click
        If txtSafa.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtSafa.Text) Then
            MsgBox("יש להקליד שפה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtSafa.Focus()
        Else
            ' מבצע בדיקה שהמאפיין אינו בשימוש לפני המחיקה
            con.Open()
            Try
                ds.Clear()
                ' Any tblManuy row carrying this SafaId makes MaxRows greater than zero and stops
                ' the delete.
                sql = "SELECT SafaId FROM tblManuy WHERE SafaId = ?"
                da = New OleDbDataAdapter(sql, con)
                da.SelectCommand.Parameters.AddWithValue("@SafaId", SafaIdChoose)
                da.Fill(ds, "SafaCheck")
                MaxRows = ds.Tables("SafaCheck").Rows.Count    'Make sure the row in the table is more then zero
                If MaxRows > 0 Then
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    con.Close()
                    txtSafa.Focus()
                Else
                    Dim Tashuva As String
                    Dim Mechak As Long
                    Tashuva = ""
                    Tashuva = Tashuva & vbCrLf
                    Tashuva = Tashuva & "פעולה זו תבצע מחיקה של" & vbCrLf
                    ' Uses SafaNameChoose from the grid selection, not txtSafa.Text.
                    Tashuva = Tashuva & "שפה: " & SafaNameChoose & vbCrLf
                    Tashuva = Tashuva & vbCrLf
                    Tashuva = Tashuva & "האם לבצע פעולה זו" & vbCrLf
                    Tashuva = Tashuva & vbCrLf
                    Mechak = MsgBox(Tashuva, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    If Mechak = vbYes Then
                        dsSF.Clear()
                        ' Executed by Fill as a statement with no result set, so dsSF stays empty.
                        sqlSF = "DELETE FROM tblSafa WHERE SafaId = ?"
                        daSF = New OleDbDataAdapter(sqlSF, con)
                        daSF.SelectCommand.Parameters.AddWithValue("@SafaId", SafaIdChoose)
                        daSF.Fill(dsSF, "MechakSafa")
                    Else
                        con.Close()
                        MsgBox("פעולת המחיקה בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
                        Exit Sub
                    End If
                    con.Close()
                    MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
                    YeshShinuy = 1 'on
                    ' The grid is refilled only after the confirmed delete; the cancel branch
                    ' exits before reaching here.
                    LoadSafa()
                End If ' end if bdikat mazcherim bshimush
            Finally
                con.Close()
            End Try
        End If ' end if mchikat myofyan
    End Sub

    ''' <summary>
    ''' Left empty; the selection work is done in dtgHaskala_CellEnter.
    ''' </summary>
    Private Sub dtgHaskala_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgHaskala.CellContentClick

    End Sub

    ''' <summary>
    ''' Same reading as the tblSafa grid: column 0 of the current row goes to HaskalaIdChoose,
    ''' column 1 to HaskalaNameChoose and txtHaskala.
    ''' </summary>
    Private Sub dtgHaskala_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgHaskala.CellEnter
        Dim i As Integer
        Dim row As Integer
        row = dtgHaskala.CurrentRow.Index
        i = 0
        HaskalaIdChoose = dtgHaskala.Item(i, row).Value.ToString
        HaskalaNameChoose = dtgHaskala.Item(i + 1, row).Value.ToString
        txtHaskala.Text = HaskalaNameChoose
    End Sub

    ''' <summary>
    ''' Empty handler for txtDat.TextChanged.
    ''' </summary>
    Private Sub txtDat_TextChanged(sender As Object, e As EventArgs) Handles txtDat.TextChanged

    End Sub

    ''' <summary>
    ''' Insert path for tblHaskala. BdokKfilutHaskala and NatunKaful screen for a duplicate, then a
    ''' row is appended and inserted through the command builder.
    ''' </summary>
    Private Sub btnSaveHaskala_Click(sender As Object, e As EventArgs) Handles btnSaveHaskala.Click
        If txtHaskala.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtHaskala.Text) Then
            MsgBox("יש להקליד השכלה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtHaskala.Focus()
        Else
            'בדיקה האם ההשכלה קיימת   
            con.Open()
            Try
                BdokKfilutHaskala()
                ' Only the value 1 blocks the insert. Any other value of NatunKaful goes on to add
                ' the row.
                If NatunKaful = 1 Then
                    MsgBox("השכלה זו כבר קיימת, נסה שם אחר", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                    con.Close()
                    txtHaskala.Focus()
                Else
                    dsHS.Clear()
                    sqlHS = "SELECT HaskalaId,Haskala FROM tblHaskala"
                    daHS = New OleDbDataAdapter(sqlHS, con)
                    daHS.Fill(dsHS, "HaskalaChadash")
                    Dim cmd = New OleDbCommandBuilder(daHS)
                    Dim nyaHS = dsHS.Tables("HaskalaChadash").NewRow
                    nyaHS.Item("Haskala") = txtHaskala.Text
                    dsHS.Tables("HaskalaChadash").Rows.Add(nyaHS)
                    ' The single added row becomes one INSERT. con is then closed before
                    ' LoadHaskala refreshes the grid.
                    daHS.Update(dsHS, "HaskalaChadash")
                    con.Close()
                    YeshShinuy = 1 'on
                    LoadHaskala()
                    MsgBox("הוספת השכלה חדשה בוצעה בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
                End If
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rename path for the chosen tblHaskala row, keyed on HaskalaIdChoose from
    ''' dtgHaskala_CellEnter.
    ''' </summary>
    Private Sub btnUpdateHaskala_Click(sender As Object, e As EventArgs) Handles btnUpdateHaskala.Click
        If txtHaskala.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtHaskala.Text) Then
            MsgBox("יש להקליד השכלה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtHaskala.Focus()
        Else
            con.Open()
            Try
                sqlHS = "SELECT HaskalaId,Haskala FROM tblHaskala WHERE HaskalaId = ?"
                daHS = New OleDbDataAdapter(sqlHS, con)
                daHS.SelectCommand.Parameters.AddWithValue("@HaskalaId", HaskalaIdChoose)
                ' As in the other updates, Rows(0) below needs this fill to have found the row for
                ' HaskalaIdChoose.
                daHS.Fill(dsHS, "HaskalaIdkun")
                Dim CmdHS = New OleDbCommandBuilder(daHS)
                dsHS.Tables("HaskalaIdkun").Rows(0).Item("Haskala") = txtHaskala.Text
                daHS.Update(dsHS, "HaskalaIdkun")
                con.Close()
                YeshShinuy = 1 'on
                LoadHaskala()
                MsgBox("פרטי השכלה עודכנו בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Refuses the delete while tblManuy refers to HaskalaIdChoose; otherwise it asks for
    ''' confirmation and deletes.
    ''' </summary>
    Private Sub btnDeleteHaskala_Click(sender As Object, e As EventArgs) Handles btnDeleteHaskala.Click
        If txtHaskala.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtHaskala.Text) Then
            MsgBox("יש להקליד השכלה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtHaskala.Focus()
        Else
            ' מבצע בדיקה שהמאפיין אינו בשימוש לפני המחיקה
            con.Open()
            Try
                ds.Clear()
                sql = "SELECT HaskalaId FROM tblManuy WHERE HaskalaId = ?"
                da = New OleDbDataAdapter(sql, con)
                da.SelectCommand.Parameters.AddWithValue("@HaskalaId", HaskalaIdChoose)
                da.Fill(ds, "HaskalaCheck")
                ' Example: one referencing row gives MaxRows = 1 and the refusal message. Zero
                ' rows moves on to the confirmation prompt.
                MaxRows = ds.Tables("HaskalaCheck").Rows.Count    'Make sure the row in the table is more then zero
                If MaxRows > 0 Then
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    con.Close()
                    txtHaskala.Focus()
                Else
                    Dim Tashuva As String
                    Dim Mechak As Long
                    Tashuva = ""
                    Tashuva = Tashuva & vbCrLf
                    Tashuva = Tashuva & "פעולה זו תבצע מחיקה של" & vbCrLf
                    ' The prompt shows HaskalaNameChoose from the grid, which can differ from
                    ' edited text in txtHaskala.
                    Tashuva = Tashuva & "השכלה: " & HaskalaNameChoose & vbCrLf
                    Tashuva = Tashuva & vbCrLf
                    Tashuva = Tashuva & "האם לבצע פעולה זו" & vbCrLf
                    Tashuva = Tashuva & vbCrLf
                    Mechak = MsgBox(Tashuva, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    If Mechak = vbYes Then
                        dsHS.Clear()
                        ' Run through Fill like the other deletes; no rows come back into dsHS.
                        sqlHS = "DELETE FROM tblHaskala WHERE HaskalaId = ?"
                        daHS = New OleDbDataAdapter(sqlHS, con)
                        daHS.SelectCommand.Parameters.AddWithValue("@HaskalaId", HaskalaIdChoose)
                        daHS.Fill(dsHS, "MechakHaskala")
                    Else
                        con.Close()
                        MsgBox("פעולת המחיקה בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
                        Exit Sub
                    End If
                    con.Close()
                    MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
                    YeshShinuy = 1 'on
                    LoadHaskala()
                End If ' end if bdikat mazcherim bshimush
            Finally
                con.Close()
            End Try
        End If ' end if mchikat myofyan

    End Sub

    Private Sub dtgGuf_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgGuf.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the current dtgGuf row into GufIdChoose and GufNameChoose and shows the name in
    ''' txtGuf. btnUpdateGuf keys its query on GufIdChoose set here.
    ''' </summary>
    Private Sub dtgGuf_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgGuf.CellEnter
        Dim i As Integer
        Dim row As Integer
        row = dtgGuf.CurrentRow.Index
        i = 0
        GufIdChoose = dtgGuf.Item(i, row).Value.ToString
        GufNameChoose = dtgGuf.Item(i + 1, row).Value.ToString
        txtGuf.Text = GufNameChoose
    End Sub

    ''' <summary>
    ''' Insert path for tblGuf, guarded by BdokKfilutGuf and NatunKaful like the other save
    ''' handlers.
    ''' </summary>
    Private Sub btnSaveGuf_Click(sender As Object, e As EventArgs) Handles btnSaveGuf.Click
        If txtGuf.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtGuf.Text) Then
            MsgBox("יש להקליד מבנה גוף", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtGuf.Focus()
        Else
            'בדיקה האם מבנה הגוף קיימת   
            con.Open()
            Try
                BdokKfilutGuf()
                If NatunKaful = 1 Then
                    MsgBox("מבנה גוף זה כבר קיים, נסה שם אחר", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                    con.Close()
                    txtGuf.Focus()
                Else
                    dsGF.Clear()
                    sqlGF = "SELECT GufId,Guf FROM tblGuf"
                    daGF = New OleDbDataAdapter(sqlGF, con)
                    daGF.Fill(dsGF, "GufChadash")
                    Dim cmd = New OleDbCommandBuilder(daGF)
                    Dim nyaGF = dsGF.Tables("GufChadash").NewRow
                    nyaGF.Item("Guf") = txtGuf.Text
                    dsGF.Tables("GufChadash").Rows.Add(nyaGF)
                    ' One INSERT is issued for the appended row. The rows loaded by the fill are
                    ' unchanged and generate no commands.
                    daGF.Update(dsGF, "GufChadash")
                    con.Close()
                    YeshShinuy = 1 'on
                    LoadGuf()
                    MsgBox("הוספת מבנה גוף חדש בוצעה בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
                End If
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rename path for the chosen tblGuf row, keyed on GufIdChoose.
    ''' </summary>
    Private Sub btnUpdateGuf_Click(sender As Object, e As EventArgs) Handles btnUpdateGuf.Click
        If txtGuf.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        ElseIf String.IsNullOrEmpty(txtGuf.Text) Then
            MsgBox("יש להקליד מבנה גוף", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtGuf.Focus()
        Else
            con.Open()
            Try
                sqlGF = "SELECT GufId,Guf FROM tblGuf WHERE GufId = ?"
                daGF = New OleDbDataAdapter(sqlGF, con)
                daGF.SelectCommand.Parameters.AddWithValue("@GufId", GufIdChoose)
                daGF.Fill(dsGF, "GufIdkun")
                ' Built after the fill and before the edit. It supplies the UPDATE keyed on GufId
                ' that the Update call below uses.
                Dim CmdGF = New OleDbCommandBuilder(daGF)
                dsGF.Tables("GufIdkun").Rows(0).Item("Guf") = txtGuf.Text
                daGF.Update(dsGF, "GufIdkun")
                con.Close()
                YeshShinuy = 1 'on
                LoadGuf()
                MsgBox("פרטי מבנה גוף עודכנו בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try
        End If
    End Sub
End Class
