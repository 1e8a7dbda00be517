' Records a new meeting between one male and one female candidate, read from tblManuy, as a row in
' tblPgishot. On load it fills the city list, resets the inputs and fills two picture grids, one
' per gender, all through the one shared connection. Selecting the first row of each grid raises
' CellEnter, which stores the chosen id, picture path and full name that the save handler later
' reads. Saving builds one new row from the text boxes and both grid selections, inserts it,
' appends to the Peilut log and closes the form. The save button is hidden when Matzav is 1 or 2.
Imports System.Data.OleDb

Public Class frmPgishot

    ''' <summary>
    ''' Shared by every adapter on the form; Load opens it around both grid fills and the save
    ''' handler reopens it when it is closed.
    ''' </summary>
    Dim con As OleDbConnection = New OleDbConnection
    Dim ds As DataSet = New DataSet
    Dim da As OleDbDataAdapter = New OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Each data set has its own loop index and row count, so a loop over one list never changes
    ''' another list's counters.
    ''' </summary>
    Dim incDec, MaxRows As Integer

    Dim dsMA As DataSet = New DataSet
    Dim daMA As OleDbDataAdapter = New OleDbDataAdapter
    Dim sqlMA As String
    Dim incDecMA, MaxRowsMA As Integer
    ''' <summary>
    ''' Set by dtgMale_CellEnter and read by btnSave_Click; it keeps its old value if CellEnter
    ''' fails part way.
    ''' </summary>
    Dim MaleManuyIdChoose As Integer
    Dim MalePicMain As String


    Dim dsFE As DataSet = New DataSet
    Dim daFE As OleDbDataAdapter = New OleDbDataAdapter
    Dim sqlFE As String
    Dim incDecFE, MaxRowsFE As Integer
    Dim FemaleManuyIdChoose As Integer
    Dim FemalePicMain As String

    Dim dsCT As DataSet = New DataSet
    Dim daCT As OleDbDataAdapter = New OleDbDataAdapter
    Dim sqlCT As String
    Dim incDecCT, MaxRowsCT As Integer

    Private Sub frmPgishot_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The connection string is the plain concatenation of the two values, so DbSource must
        ' continue what DbProvider ends with.
        con.ConnectionString = DbProvider + DbSource
        ' LoadCity runs before con.Open, which works because an adapter's Fill opens a closed
        ' connection itself and closes it again afterwards.
        LoadCity()
        NakeTofes()

        ' Opening once here keeps the connection open across both grid fills instead of reopening
        ' it for each one.
        con.Open()
        LoadMale()
        MaleClick()

        LoadFemale()
        FemaleClick()

        con.Close()

        ' Only states other than 1 and 2 allow a meeting to be stored from this form.
        If Matzav = 1 Or Matzav = 2 Then
            btnSave.Visible = False
        Else
            btnSave.Visible = True
        End If
    End Sub


    Private Sub LoadFemale()
        Dim dgvImgCol As New DataGridViewImageColumn
        Dim path As String
        Dim img As Image

        Me.Cursor = Cursors.WaitCursor

        dsFE.Clear()
        ' GenderId 3 selects the rows shown in this grid, sorted by first name. picMain is
        ' selected twice, but only the name "picMain" is read below.
        sqlFE = "SELECT picMain,ManuyId,Fname,Lname,City,Gil,GenderId,picMain FROM tblManuy WHERE (GenderId = 3) ORDER BY Fname"
        daFE = New OleDbDataAdapter(sqlFE, con)
        daFE.Fill(dsFE, "FemaleList")
        MaxRowsFE = dsFE.Tables("FemaleList").Rows.Count

        ' The columns are rebuilt on every load. Their order is relied on by index: 1 id, 2 first
        ' name, 3 last name, 5 age, 7 picture path. Both CellEnter handlers and btnSave_Click read
        ' these indexes.
        With dtgFemale.Columns
            .Clear()
            .Add(dgvImgCol)
            dgvImgCol.Name = "PicMain"
            dgvImgCol.HeaderText = "תמונה"
            dgvImgCol.Width = 80
            dgvImgCol.ImageLayout = DataGridViewImageCellLayout.Zoom

            .Add("ManuyId", "קוד")
            .Add("Fname", "שם פרטי")
            .Add("Lname", "שם משפחה")
            .Add("City", "עיר")
            .Add("Gil", "גיל")
            .Add("GenderId", "מין")
            .Add("picMain2", "נתיב תמונה")
        End With

        With dtgFemale
            .Columns(1).Visible = False

            ' The first-name column takes whatever the fixed columns leave; a grid 500 pixels wide
            ' gives it 180.
            .Columns(2).Width = .Width - 320
            .Columns(3).Width = 70
            .Columns(4).Width = 70
            .Columns(5).Width = 30
            .Columns(6).Visible = False

            .Columns(7).Visible = False
        End With

        dtgFemale.Rows.Clear()

        ' With no matching rows the loop does not run and the grid stays empty.
        For incDecFE = 0 To MaxRowsFE - 1
            dtgFemale.Rows.Add()
            path = dsFE.Tables("FemaleList").Rows(incDecFE)("picMain")
            ' A missing or unreadable picture shows the placeholder, and no file is held open.
            img = TmunaLeReshima(path, FemalePic)
            ' The image passes through the column's Image property and is then copied into this
            ' row's cell, so each row shows its own picture.
            dgvImgCol.Image = img
            With dtgFemale.Rows(incDecFE)
                .Height = 50
                .Cells("PicMain").Value = dgvImgCol.Image
                .Cells("ManuyId").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("ManuyId")
                .Cells("Fname").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("Fname")
                .Cells("Lname").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("Lname")
                .Cells("City").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("City")
                .Cells("Gil").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("Gil")
                .Cells("GenderId").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("GenderId")
                .Cells("picMain2").Value = dsFE.Tables("FemaleList").Rows(incDecFE)("picMain")
            End With
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FemaleClick()
        dtgFemale.MultiSelect = False
        ' Making the cell current raises CellEnter, which fills txtFemaleName and the chosen id
        ' before any click. Rows(0) requires at least one candidate.
        dtgFemale.CurrentCell = dtgFemale.Rows(0).Cells(2)
        dtgFemale.Select()
    End Sub


    Private Sub LoadMale()
        Dim dgvImgCol As New DataGridViewImageColumn
        Dim path As String
        Dim img As Image

        Me.Cursor = Cursors.WaitCursor

        dsMA.Clear()
        ' Same construction as LoadFemale, but for GenderId 2 and the male grid and fields.
        sqlMA = "SELECT picMain,ManuyId,Fname,Lname,City,Gil,GenderId,picMain FROM tblManuy WHERE (GenderId = 2) ORDER BY Fname"
        daMA = New OleDbDataAdapter(sqlMA, con)
        daMA.Fill(dsMA, "MaleList")
        MaxRowsMA = dsMA.Tables("MaleList").Rows.Count

        With dtgMale.Columns
            .Clear()
            .Add(dgvImgCol)
            dgvImgCol.Name = "PicMain"
            dgvImgCol.HeaderText = "תמונה"
            dgvImgCol.Width = 80
            dgvImgCol.ImageLayout = DataGridViewImageCellLayout.Zoom

            .Add("ManuyId", "קוד")
            .Add("Fname", "שם פרטי")
            .Add("Lname", "שם משפחה")
            .Add("City", "עיר")
            .Add("Gil", "גיל")
            .Add("GenderId", "מין")
            .Add("picMain2", "נתיב תמונה")
        End With

        With dtgMale
            .Columns(1).Visible = False

            .Columns(2).Width = .Width - 320
            .Columns(3).Width = 70
            .Columns(4).Width = 70
            .Columns(5).Width = 30
            .Columns(6).Visible = False

            .Columns(7).Visible = False
        End With

        dtgMale.Rows.Clear()

        For incDecMA = 0 To MaxRowsMA - 1
            dtgMale.Rows.Add()
            path = dsMA.Tables("MaleList").Rows(incDecMA)("picMain")
            img = TmunaLeReshima(path, MalePic)
            dgvImgCol.Image = img
            With dtgMale.Rows(incDecMA)
                .Height = 50
                .Cells("PicMain").Value = dgvImgCol.Image
                .Cells("ManuyId").Value = dsMA.Tables("MaleList").Rows(incDecMA)("ManuyId")
                .Cells("Fname").Value = dsMA.Tables("MaleList").Rows(incDecMA)("Fname")
                .Cells("Lname").Value = dsMA.Tables("MaleList").Rows(incDecMA)("Lname")
                .Cells("City").Value = dsMA.Tables("MaleList").Rows(incDecMA)("City")
                .Cells("Gil").Value = dsMA.Tables("MaleList").Rows(incDecMA)("Gil")
                .Cells("GenderId").Value = dsMA.Tables("MaleList").Rows(incDecMA)("GenderId")
                .Cells("picMain2").Value = dsMA.Tables("MaleList").Rows(incDecMA)("picMain")
            End With
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MaleClick()
        dtgMale.MultiSelect = False
        ' Making the cell current raises CellEnter, which fills txtMaleName and the chosen id
        ' before any click. Rows(0) requires at least one candidate.
        dtgMale.CurrentCell = dtgMale.Rows(0).Cells(2)
        dtgMale.Select()
    End Sub

    Private Sub dtgMale_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMale.CellContentClick

    End Sub

    Private Sub dtgMale_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMale.CellEnter
        Dim rowCursor As Integer

        ' The row index comes from CurrentRow rather than from e.RowIndex.
        rowCursor = dtgMale.CurrentRow.Index
        ' Under On Error Resume Next a failing line, such as an empty cell whose Value is Nothing,
        ' is skipped and the fields it would have set keep their previous values.
        On Error Resume Next
        ' The id text is converted implicitly to Integer.
        MaleManuyIdChoose = dtgMale(1, rowCursor).Value.ToString()
        MalePicMain = dtgMale(7, rowCursor).Value.ToString()
        txtMaleName.Text = dtgMale(2, rowCursor).Value.ToString() & " " & dtgMale(3, rowCursor).Value.ToString()
    End Sub

    Private Sub dtgFemale_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgFemale.CellContentClick

    End Sub

    Private Sub dtgFemale_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgFemale.CellEnter
        Dim rowCursor As Integer

        rowCursor = dtgFemale.CurrentRow.Index
        On Error Resume Next
        ' Same as the male handler: column 1 gives the id, column 7 the path, and columns 2 and 3
        ' the name.
        FemaleManuyIdChoose = dtgFemale(1, rowCursor).Value.ToString()
        FemalePicMain = dtgFemale(7, rowCursor).Value.ToString()
        txtFemaleName.Text = dtgFemale(2, rowCursor).Value.ToString() & " " & dtgFemale(3, rowCursor).Value.ToString()
    End Sub


    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Load leaves the connection closed, so it is reopened before the fill and update.
        If con.State = ConnectionState.Closed Then con.Open()
        Try
            ds.Clear()
            ' Every existing meeting is read here. The fill gives NewRow the table schema, and the
            ' command builder derives its INSERT from this SELECT.
            sql = "SELECT Pdate,Ptime, MaleManuyId,MalePicMain,MaleFullName,MaleGil, FemaleManuyId,FemalePicMain,FemaleFullName,FemaleGil, Address,City,PlaceName,Remark,Butza,Sikum,MaleRemark,FemaleRemark FROM tblPgishot"

            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "PgishaSave")
            ' The builder must exist before da.Update so the adapter has an InsertCommand for the
            ' added row.
            Dim cmdbl As New OleDbCommandBuilder(da)

            Dim rowCursor, rowCursorFE As Integer
            rowCursor = dtgMale.CurrentRow.Index
            rowCursorFE = dtgFemale.CurrentRow.Index

            Dim myrow As DataRow = ds.Tables("PgishaSave").NewRow
            myrow("Pdate") = txtPdate.Text
            myrow("Ptime") = txtPTime.Text
            myrow("MaleManuyId") = MaleManuyIdChoose
            myrow("MalePicMain") = MalePicMain
            myrow("MaleFullName") = txtMaleName.Text
            ' The age comes from the current grid row, while the id and picture path come from the
            ' values CellEnter stored.
            myrow("MaleGil") = dtgMale(5, rowCursor).Value
            myrow("FemaleManuyId") = FemaleManuyIdChoose
            myrow("FemalePicMain") = FemalePicMain
            myrow("FemaleFullName") = txtFemaleName.Text
            myrow("FemaleGil") = dtgFemale(5, rowCursorFE).Value
            myrow("Address") = txtAddress.Text
            myrow("City") = cmbCity.Text
            myrow("PlaceName") = txtPlaceName.Text
            myrow("Remark") = txtRemark.Text
            ' A new meeting starts as not yet held, with a fixed summary text and empty per-person
            ' remarks.
            myrow("Butza") = False
            myrow("Sikum") = "עדיין לא התקיימה"
            myrow("MaleRemark") = ""
            myrow("FemaleRemark") = ""

            ds.Tables("PgishaSave").Rows.Add(myrow)
            ' Only the row added above has the Added state, so Update sends a single INSERT.
            da.Update(ds, "PgishaSave")

            con.Close()

            ' A timestamped line is appended to the shared activity log.
            Peilut = Peilut & "שמר פגישה חדשה" & Now & vbCrLf

            Me.Close()
        Finally
            ' Runs even when Me.Close has already been called or the insert threw; closing an
            ' already closed connection has no effect.
            con.Close()
        End Try
    End Sub

    Private Sub btnSave_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseLeave
        ' The hover look is borrowed from buttons on the frmSearch default instance, green on move
        ' and blue on leave.
        btnSave.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnSave.Cursor = Cursors.Default
    End Sub

    Private Sub btnSave_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSave.MouseMove
        btnSave.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        btnSave.Cursor = Cursors.Hand
    End Sub

    Private Sub NakeTofes()
        ' The date is converted implicitly to text in the current culture's short form.
        txtPdate.Text = Today.Date

        ' The form shows the current time as 24-hour "HH:mm", for example 09:05.
        txtPTime.Text = Format(Now(), "HH:mm")
        txtMaleName.Text = ""
        txtFemaleName.Text = ""

        txtAddress.Text = ""
        ' The default city is set as text and shows even if tblCity does not list it.
        cmbCity.Text = "אשדוד"
        txtPlaceName.Text = ""

        txtRemark.Text = ""
    End Sub


    Private Sub LoadCity()
        ' Clearing first keeps a repeated call from duplicating the city rows.
        dsCT.Clear()

        sqlCT = "SELECT City FROM tblCity"

        daCT = New OleDbDataAdapter(sqlCT, con)
        daCT.Fill(dsCT, "CityList")
        MaxRowsCT = dsCT.Tables("CityList").Rows.Count

        cmbCity.Items.Clear()
        For incDecCT = 0 To MaxRowsCT - 1
            cmbCity.Items.Add(dsCT.Tables("CityList").Rows(incDecCT)("City"))
        Next
    End Sub

    Private Sub txtPTime_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtPTime.GotFocus
        txtPTime.SelectionStart = 0
        ' Selecting the whole text lets the first typed digit replace the old time.
        txtPTime.SelectionLength = Len(txtPTime.Text)
    End Sub

    Private Sub txtPTime_KeyPress(sender As System.Object, ByVal e As KeyPressEventArgs) Handles txtPTime.KeyPress

        ' מגביל את תיבת הטקסט למספרים בלבד
        e.Handled = Not Char.IsDigit(e.KeyChar)

    End Sub

    Private Sub txtPTime_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtPTime.LostFocus
        ' The comparisons are done on strings. Characters 1–2 are taken as the hour and everything
        ' from character 4 as the minute, so "09:75" fails because "75" > "59".
        If Mid(txtPTime.Text, 1, 2) < "00" Or Mid(txtPTime.Text, 1, 2) > "23" _
        Or Mid(txtPTime.Text, 4) < "00" Or Mid(txtPTime.Text, 4) > "59" _
         Then
            MsgBox("השעה לא הוקלדה כראוי, נא בדוק שוב", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "שגיאת שעה")
            ' Focus goes back to the time box so the user corrects it before moving on.
            txtPTime.Focus()
        Else

        End If
    End Sub

End Class
