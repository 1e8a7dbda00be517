' Shows the rows of tblPgishot in a grid, loads the selected row into edit fields, and lets the
' user save edits, add a row through frmPgishot, or delete the selected row. Load fills the city
' combo, then builds the grid. Entering a grid cell stores that row's PgishaId in PgishaIdChoose,
' which the detail load, the update and the delete all use as their key. Every method shares the
' one connection con. Those that open it close it again after their reads, and the others leave
' the opening to the data adapter. After an add, edit or delete the list is rebuilt and a line is
' appended to Peilut.
Imports System.Data.OleDb

Public Class frmPgishotList
    ''' <summary>
    ''' One connection for every query in the form. Its string is set only in Load, so nothing may
    ''' query before Load runs.
    ''' </summary>
    Dim con As New OleDbConnection
    ''' <summary>
    ''' Each suffix group (none, PG, UP, CT, DE) gets its own dataset, adapter, SQL text and
    ''' counters, so the grid list, the detail read, the update, the city list and the delete never
    ''' clear each other's tables.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    Dim dsPG As New DataSet
    Dim daPG As New OleDbDataAdapter
    Dim sqlPG As String
    Dim incDecPG As Integer
    Dim MaxRowsPG As Integer

    Dim dsUP As New DataSet
    Dim daUP As New OleDbDataAdapter
    Dim sqlUP As String
    Dim incDecUP As Integer
    Dim MaxRowsUP As Integer

    Dim dsCT As New DataSet
    Dim daCT As New OleDbDataAdapter
    Dim sqlCT As String
    Dim incDecCT As Integer
    Dim MaxRowsCT As Integer

    Dim dsDE As New DataSet
    Dim daDE As New OleDbDataAdapter
    Dim sqlDE As String
    Dim incDecDE As Integer
    Dim MaxRowsDE As Integer

    ''' <summary>
    ''' PgishaId of the grid row last entered, set in dtgPgishot_CellEnter. It is the WHERE key for
    ''' the detail read, the update and the delete.
    ''' </summary>
    Dim PgishaIdChoose As Integer

    Dim MaleFullName, FemaleFullName As String


    Private Sub frmPgishotList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' LoadCity runs while con is still closed. An OleDbDataAdapter opens a closed connection
        ' for Fill and closes it again afterwards.
        con.ConnectionString = DbProvider & DbSource
        LoadCity()
        con.Open()
        LoadPgishotList()
        con.Close()
        ' The value of Matzav alone decides whether the update button shows, and 1 and 2 hide it.
        If Matzav = 1 Or Matzav = 2 Then
            btnUpdate.Visible = False
        Else
            btnUpdate.Visible = True
        End If

    End Sub
    Private Sub LoadPgishotList()
        Dim imCol As New DataGridViewImageColumn
        Dim imCol2 As New DataGridViewImageColumn
        Dim ch As New DataGridViewCheckBoxColumn

        Cursor = Cursors.WaitCursor
        ds.Clear()
        ' Case 1 selects every meeting. Case 2 keeps rows where ManuyIdChoose is either the male
        ' or the female side. Both cases sort the newest date first.
        Select Case PgishotTypeIndicator
            Case 1

                sql = "SELECT PgishaId,Pdate,Ptime, MalePicMain,MaleFullName,MaleGil, FemalePicMain,FemaleFullName,FemaleGil, PlaceName,Butza,Sikum,MaleManuyId,FemaleManuyId FROM tblPgishot ORDER BY Pdate DESC"
            Case 2
                sql = "SELECT PgishaId,Pdate,Ptime, MalePicMain,MaleFullName,MaleGil, FemalePicMain,FemaleFullName,FemaleGil, PlaceName,Butza,Sikum,MaleManuyId,FemaleManuyId FROM tblPgishot WHERE (MaleManuyId = " & ManuyIdChoose & ") OR (FemaleManuyId = " & ManuyIdChoose & ") ORDER BY Pdate DESC"
        End Select

        da = New OleDbDataAdapter(sql, con)

        da.Fill(ds, "PgishotList")
        MaxRows = ds.Tables("PgishotList").Rows.Count
        ' With no rows, the no-meetings message shows, frmPgishot opens modally and the form is
        ' closed. The rest of this method still runs on the empty table, and the row loop does not
        ' execute.
        If MaxRows = 0 Then
            Dim AnyText As String
            AnyText = "עדיין לא נוצרו פגישות כלל" & vbNewLine
            AnyText += "יש ליצור פגישה חדשה תחילה"
            MsgBox(AnyText, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "אין פגישות קיימות")
            frmPgishot.ShowDialog()
            Close()
        End If
        ' The add order fixes the column indexes the code uses elsewhere: 0 PgishaId, 4
        ' MaleFullName, 7 FemaleFullName, 9 PlaceName, 10 the unnamed check box, 12 and 13 the two
        ' hidden id columns.
        With dtgPgishot.Columns
            .Clear()
            .Add("PgishaId", "קוד")
            .Add("Pdate", "תאריך")
            .Add("Ptime", "שעה")

            .Add(imCol)
            imCol.Name = "MalePicMain"
            imCol.HeaderText = "תמונה"
            imCol.Width = 70
            imCol.ImageLayout = DataGridViewImageCellLayout.Zoom
            .Add("MaleFullName", "שם גבר")
            .Add("MaleGil", "גיל")
            .Add(imCol2)
            imCol2.Name = "FemalePicMain"
            imCol2.HeaderText = "תמונה"
            imCol2.Width = 70
            imCol2.ImageLayout = DataGridViewImageCellLayout.Zoom
            .Add("FemaleFullName", "שם אשה")
            .Add("FemaleGil", "גיל")
            .Add("PlaceName", "שם מקום")
            .Add(ch)
            ch.HeaderText = "בוצע"
            .Add("Sikum", "סיכום")
            .Add("MaleManuyId", "קוד גבר")
            .Add("FemaleManuyId", "קוד אשה")

        End With

        With dtgPgishot
            .Columns(0).Visible = False

            .Columns(1).Width = 70
            .Columns(2).Width = 40
            .Columns(4).Width = 90
            .Columns(5).Width = 30
            .Columns(7).Width = 90
            .Columns(8).Width = 30
            ' PlaceName takes whatever width is left, so a grid 1000 pixels wide gives it 1000 -
            ' 710 = 290 pixels.
            .Columns(9).Width = .Width - 710

            .Columns(10).Width = 40
            .Columns(11).Width = 110

            .Columns(12).Visible = False
            .Columns(13).Visible = False

        End With

        Dim PathMale, PathFemale As String
        Dim ImageMale, ImageFemale As Image
        ' Rows are added by hand rather than bound. Each loop pass adds one grid row for the
        ' dataset row at the same index.
        dtgPgishot.Rows.Clear()
        For incDec = 0 To MaxRows - 1
            dtgPgishot.Rows.Add()
            PathMale = ds.Tables("PgishotList").Rows(incDec).Item("MalePicMain")
            PathFemale = ds.Tables("PgishotList").Rows(incDec).Item("FemalePicMain")
            ' TmunaLeReshima turns each stored picture path into an Image, with MalePic or
            ' FemalePic passed as a second argument. The column's Image property is set only as a
            ' carrier. The cell Value assignment below is what displays the picture.
            ImageMale = TmunaLeReshima(PathMale, MalePic)
            ImageFemale = TmunaLeReshima(PathFemale, FemalePic)
            imCol.Image = ImageMale
            imCol2.Image = ImageFemale
            With dtgPgishot.Rows(incDec)
                .Height = 50
                .Cells("PgishaId").Value = ds.Tables("PgishotList").Rows(incDec).Item("PgishaId")
                .Cells("Pdate").Value = Format(ds.Tables("PgishotList").Rows(incDec).Item("Pdate"), "dd/MM/yyyy")
                .Cells("Ptime").Value = Format(ds.Tables("PgishotList").Rows(incDec).Item("Ptime"), "HH:mm")
                .Cells("MalePicMain").Value = imCol.Image
                .Cells("MaleFullName").Value = ds.Tables("PgishotList").Rows(incDec).Item("MaleFullName")
                .Cells("MaleGil").Value = ds.Tables("PgishotList").Rows(incDec).Item("MaleGil")
                .Cells("FemalePicMain").Value = imCol2.Image
                .Cells("FemaleFullName").Value = ds.Tables("PgishotList").Rows(incDec).Item("FemaleFullName")
                .Cells("FemaleGil").Value = ds.Tables("PgishotList").Rows(incDec).Item("FemaleGil")
                .Cells("PlaceName").Value = ds.Tables("PgishotList").Rows(incDec).Item("PlaceName")
                ' The check box column was added without a name, so Butza is written by its index,
                ' 10.
                .Cells(10).Value = ds.Tables("PgishotList").Rows(incDec).Item("Butza")
                .Cells("Sikum").Value = ds.Tables("PgishotList").Rows(incDec).Item("Sikum")
                .Cells("MaleManuyId").Value = ds.Tables("PgishotList").Rows(incDec).Item("MaleManuyId")
                .Cells("FemaleManuyId").Value = ds.Tables("PgishotList").Rows(incDec).Item("FemaleManuyId")
            End With


        Next
        ' The grid made its first row current before its cells were filled: entering it anew loads its details.
        If MaxRows > 0 Then
            dtgPgishot.CurrentCell = Nothing
            dtgPgishot.CurrentCell = dtgPgishot.Rows(0).Cells(1)
        End If
        Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Reads every field of the one row whose PgishaId is PgishaIdChoose into the edit controls. It
    ''' always closes con and restores the cursor, even if no row matches.
    ''' </summary>
    Private Sub LoadPgishaDetails()
        If con.State = ConnectionState.Closed Then
            con.Open()

        End If

        Cursor = Cursors.WaitCursor
        dsPG.Clear()
        sqlPG = "SELECT PgishaId,Pdate,Ptime, MaleManuyId,MalePicMain,MaleFullName,MaleGil, FemaleManuyId,FemalePicMain,FemaleFullName,FemaleGil, Address,City,PlaceName,Remark,Butza,Sikum,MaleRemark,FemaleRemark FROM tblPgishot WHERE PgishaId = " & PgishaIdChoose
        daPG = New OleDbDataAdapter(sqlPG, con)
        daPG.Fill(dsPG, "Pgisha")
        MaxRowsPG = dsPG.Tables("Pgisha").Rows.Count
        If MaxRowsPG = 0 Then
            con.Close()
            Cursor = Cursors.Default
        Else
            ' An empty text field shows empty. Should a read still fail, Finally closes the
            ' connection and resets the cursor.
            Try
                ' The date and time are shown as dd/MM/yyyy and HH:mm, for example 05/03/2021 and
                ' 14:30. The update writes this text back as it stands.
                txtPdate.Text = Format(dsPG.Tables("Pgisha").Rows(0).Item("Pdate"), "dd/MM/yyyy")
                txtPTime.Text = Format(dsPG.Tables("Pgisha").Rows(0).Item("Ptime"), "HH:mm")
                txtAddress.Text = dsPG.Tables("Pgisha").Rows(0).Item("Address").ToString
                cmbCity.Text = dsPG.Tables("Pgisha").Rows(0).Item("City").ToString
                txtPlaceName.Text = dsPG.Tables("Pgisha").Rows(0).Item("PlaceName").ToString
                txtRemark.Text = dsPG.Tables("Pgisha").Rows(0).Item("Remark").ToString
                ' Butza is assigned directly to Checked, so its field value must convert to
                ' Boolean.
                chkButza.Checked = dsPG.Tables("Pgisha").Rows(0).Item("Butza")
                cmbSikum.Text = dsPG.Tables("Pgisha").Rows(0).Item("Sikum").ToString
                txtMaleRemark.Text = dsPG.Tables("Pgisha").Rows(0).Item("MaleRemark").ToString
                txtFemaleRemark.Text = dsPG.Tables("Pgisha").Rows(0).Item("FemaleRemark").ToString
            Finally
                con.Close()
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub dtgPgishot_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgPgishot.CellContentClick

    End Sub

    ''' <summary>
    ''' Refills cmbCity from tblCity each time, clearing old items first so repeated calls add no
    ''' duplicates.
    ''' </summary>
    Private Sub LoadCity()

        dsCT.Clear()
        sqlCT = "SELECT City FROM tblCity"
        daCT = New OleDbDataAdapter(sqlCT, con)
        daCT.Fill(dsCT, "CityList")
        MaxRowsCT = dsCT.Tables("CityList").Rows.Count

        cmbCity.Items.Clear()
        For incDecCT = 0 To MaxRowsCT - 1

            cmbCity.Items.Add(dsCT.Tables("CityList").Rows(incDecCT).Item("City"))
        Next

    End Sub

    ''' <summary>
    ''' Fires on every cell entry, including the one forced at the end of LoadPgishotList. It reads
    ''' the key and both names from columns 0, 4 and 7 of the current row.
    ''' </summary>
    Private Sub dtgPgishot_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgPgishot.CellEnter
        Dim RowIndex As Integer = dtgPgishot.CurrentRow.Index
        ' From here on, any failing read moves on to the next statement, so LoadPgishaDetails
        ' still runs with whatever PgishaIdChoose already held.
        On Error Resume Next

        PgishaIdChoose = dtgPgishot(0, RowIndex).Value.ToString
        txtMaleName.Text = dtgPgishot(4, RowIndex).Value.ToString
        txtFemaleName.Text = dtgPgishot(7, RowIndex).Value.ToString

        LoadPgishaDetails()

    End Sub

    ''' <summary>
    ''' Re-reads the selected row, overwrites its editable fields with the control values, and
    ''' writes it back through the adapter.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If con.State = ConnectionState.Closed Then
            con.Open()

        End If

        dsUP.Clear()
        sqlUP = "SELECT PgishaId,Pdate,Ptime, MaleManuyId,MalePicMain,MaleFullName,MaleGil, FemaleManuyId,FemalePicMain,FemaleFullName,FemaleGil, Address,City,PlaceName,Remark,Butza,Sikum,MaleRemark,FemaleRemark FROM tblPgishot WHERE PgishaId = " & PgishaIdChoose
        daUP = New OleDbDataAdapter(sqlUP, con)
        daUP.Fill(dsUP, "PgishaUpdate")
        Dim cbUP As OleDbCommandBuilder
        ' The command builder derives the UPDATE from the SELECT on daUP. That SELECT includes
        ' PgishaId, the key used to locate the row.
        cbUP = New OleDbCommandBuilder(daUP)
        With dsUP.Tables("PgishaUpdate").Rows(0)
            ' Date and time go in as text, and the DataColumn converts them to the column type
            ' when assigned.
            .Item("Pdate") = txtPdate.Text
            .Item("Ptime") = txtPTime.Text
            .Item("Address") = txtAddress.Text
            .Item("City") = cmbCity.Text
            .Item("PlaceName") = txtPlaceName.Text
            .Item("Remark") = txtRemark.Text
            .Item("Butza") = chkButza.Checked
            .Item("Sikum") = cmbSikum.Text
            .Item("MaleRemark") = txtMaleRemark.Text
            .Item("FemaleRemark") = txtFemaleRemark.Text

        End With
        daUP.Update(dsUP, "PgishaUpdate")
        con.Close()
        MsgBox("עדכון פרטי הפגישה בוצעה בהצלחה", vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "עדכון")
        ' The rebuild reorders the grid by date, so PgishotListClick then makes the first row
        ' current.
        LoadPgishotList()
        PgishotListClick()
        Peilut = Peilut & "עדכן שינויים בפגשיה קיימת" & Now() & vbNewLine


    End Sub
    ''' <summary>
    ''' Turns off multi-select, makes row 0 current (which fires CellEnter and loads that row's
    ''' details) and gives the grid focus. Row 0 must exist.
    ''' </summary>
    Private Sub PgishotListClick()

        dtgPgishot.MultiSelect = False
        dtgPgishot.CurrentCell = dtgPgishot.Rows(0).Cells(1)
        dtgPgishot.Select()

    End Sub

    ''' <summary>
    ''' Each button's hover state swaps between the background images of the blue and green buttons
    ''' on frmSearch.
    ''' </summary>
    Private Sub btnUpdate_MouseLeave(sender As Object, e As EventArgs) Handles btnUpdate.MouseLeave
        btnUpdate.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnUpdate.Cursor = Cursors.Default
    End Sub

    Private Sub btnUpdate_MouseMove(sender As Object, e As MouseEventArgs) Handles btnUpdate.MouseMove
        btnUpdate.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        btnUpdate.Cursor = Cursors.Hand

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until frmPgishot closes, so the list is rebuilt only after the new meeting
    ''' has been saved or cancelled.
    ''' </summary>
    Private Sub btnPgishaNew_Click(sender As Object, e As EventArgs) Handles btnPgishaNew.Click

        frmPgishot.ShowDialog()
        LoadPgishotList()
        PgishotListClick()
        Peilut = Peilut & "יצר פגישה חדשה" & Now() & vbNewLine


    End Sub

    Private Sub btnPgishaNew_MouseLeave(sender As Object, e As EventArgs) Handles btnPgishaNew.MouseLeave
        btnPgishaNew.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnPgishaNew.Cursor = Cursors.Default
    End Sub

    Private Sub btnPgishaNew_MouseMove(sender As Object, e As MouseEventArgs) Handles btnPgishaNew.MouseMove
        btnPgishaNew.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        btnPgishaNew.Cursor = Cursors.Hand

    End Sub

    Private Sub btnPgishaDelete_Click(sender As Object, e As EventArgs) Handles btnPgishaDelete.Click
        Dim response As Int64
        response = MsgBox("אזהרה" & vbNewLine & vbNewLine & "פעולה זו תבצע מחיקת פגישה של :" & vbNewLine & txtMaleName.Text + " עם " + txtFemaleName.Text & vbNewLine & vbNewLine & "מתאריך: " + txtPdate.Text _
          + vbNewLine + vbNewLine + "ממסד הנתונים" & vbNewLine & vbNewLine & "האם לבצע את הפעולה", vbCritical + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "מחיקה")
        ' Only No cancels. The box offers just Yes and No, so every other answer deletes.
        If response = vbNo Then
            MsgBox("פעולת מחיקת הפגישה בוטלה", vbExclamation, "ביטול מחיקה")
        Else

            dsDE.Clear()

            sqlDE = "DELETE FROM tblPgishot " _
                & "WHERE PgishaId = " & PgishaIdChoose


            ' The DELETE runs through the adapter's Fill. It returns no rows, so dsDE stays empty,
            ' and Fill opens and closes con around the command.
            daDE = New OleDbDataAdapter(sqlDE, con)
            daDE.Fill(dsDE, "MechakPgisha")
            MsgBox("המחיקה בוצעה בהצלחה", vbInformation, "מחיקה")
            ' If this removes the last meeting, the reload shows the no-meetings message and opens
            ' frmPgishot.
            LoadPgishotList()
            Peilut = Peilut & "מחק פגישה קיימת" & Now() & vbNewLine
        End If

    End Sub

    Private Sub btnPgishaDelete_MouseLeave(sender As Object, e As EventArgs) Handles btnPgishaDelete.MouseLeave
        btnPgishaDelete.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnPgishaDelete.Cursor = Cursors.Default
    End Sub

    Private Sub btnPgishaDelete_MouseMove(sender As Object, e As MouseEventArgs) Handles btnPgishaDelete.MouseMove
        btnPgishaDelete.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        btnPgishaDelete.Cursor = Cursors.Hand
    End Sub
End Class
