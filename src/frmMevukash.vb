' Shows and edits the search preferences stored for one tblManuy record, chosen by ManuyIdChoose.
' On load, age lists and six lookup tables are filled into combo lists and grids, and each grid is
' put on its first row. The stored preferences then replace those defaults: age range, lookup ids
' and remark. btnUpdate reads the same record again, copies the on-screen choices into it and
' saves it through an OleDbCommandBuilder. Each lookup keeps its own dataset, adapter and SQL
' fields, while all of them share the single connection con.
Imports System.Data.OleDb

Public Class frmMevukash
    ''' <summary>
    ''' One connection serves every adapter in the form; Load opens it once for all the fills, and
    ''' btnUpdate uses it again after it has been closed.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRows As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    'בחירת מצב משפחתי---------------------------------
    Dim dsMP As New DataSet
    Dim daMP As New OleDbDataAdapter
    Dim sqlMP As String
    Dim incDecMP As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRowsMP As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    Dim MishpachtiIdChoose As Integer 'מס' הזיהוי של המצב המשפחתי שהמשתמש בוחר
    Dim MishpachtiNameChoose As String 'שם המצב המשפחתי שלו משויך הקוד שהמשתמש בוחר
    '--------------------------------------------------------------------------------------
    'בחירת מוצא---------------------------------
    Dim dsMT As New DataSet
    Dim daMT As New OleDbDataAdapter
    Dim sqlMT As String
    Dim incDecMT As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRowsMT As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    Dim MotzaIdChoose As Integer 'מס' הזיהוי המוצא שהמשתמש בוחר
    Dim MotzaNameChoose As String 'שם המוצא שלו משויך הקוד שהמשתמש בוחר
    '--------------------------------------------------------------------------------------
    'בחירת שפה---------------------------------
    Dim dsSF As New DataSet
    Dim daSF As New OleDbDataAdapter
    Dim sqlSF As String
    Dim incDecSF As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRowsSF As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    Dim SafaIdChoose As Integer 'מס' הזיהוי השפה שהמשתמש בוחר
    Dim SafaNameChoose As String 'שם השפה שלו משויך הקוד שהמשתמש בוחר
    '--------------------------------------------------------------------------------------
    'בחירת דת-----------------------------------
    Dim dsDT As New DataSet
    Dim daDT As New OleDbDataAdapter
    Dim sqlDT As String
    Dim incDecDT As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRowsDT As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    Dim DatIdChoose As Integer 'מס' הזיהוי הדת שהמשתמש בוחר
    Dim DatNameChoose As String 'שם הדת שלו משויך הקוד שהמשתמש בוחר
    '--------------------------------------------------------------------------------------
    'בחירת השכלה-------------------------------
    Dim dsHS As New DataSet
    Dim daHS As New OleDbDataAdapter
    Dim sqlHS As String
    Dim incDecHS As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRowsHS As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    Dim HaskalaIdChoose As Integer 'מס' הזיהוי של ההשכלה שהמשתמש בוחר
    Dim HaskalaNameChoose As String 'שם ההשכלה שלו משויך הקוד שהמשתמש בוחר
    '--------------------------------------------------------------------------------------
    'בחירת מבנה גוף---------------------------------
    Dim dsGF As New DataSet
    Dim daGF As New OleDbDataAdapter
    Dim sqlGF As String
    Dim incDecGF As Integer 'משתנה המשמש אותנו אם רוצים לעלות או לרדת ברשומות הבסיס נתונים
    Dim MaxRowsGF As Integer 'משתנה המציין את ה- מס' הרשומות המקסימלי בטבלה
    Dim GufIdChoose As Integer 'מס' הזיהוי של מבנה הגוף שהמשתמש בוחר
    Dim GufNameChoose As String 'שם מבנה הגוף שלו משויך הקוד שהמשתמש בוחר
    '--------------------------------------------------------------------------------------
    Dim Megil As Integer
    Dim AdGil As Integer

    Private Sub frmMevukash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-------- חלק קבוע בכל טופס -----------------------------------------------------------------------
        con.ConnectionString = DbProvider & DbSource
        '--------------------------------------------------------------------------------------------------
        con.Open()
        ' The order matters: each Load* call binds its grid before the matching *Click call reads
        ' Rows(0), and LoadManuyMevukash runs last so the stored choices override the first-row
        ' defaults. LoadGilaim comes first so lstMegil has items before its text is set.
        Try
            LoadGilaim()
            LoadMishpachti()
            LoadMotza()
            MotzaClick()
            MishpachtiClick()
            LoadSafa()
            SafaClick()
            LoadDat()
            DatClick()
            LoadHaskala()
            HaskalaClick()
            LoadGuf()
            GufClick()
            LoadManuyMevukash()
            ' The Finally block closes the connection again, so it is also closed when a load step
            ' throws.
            con.Close()

            ' When Matzav is 1 or 2 the form only shows the record, because the save button is
            ' hidden.
            If Matzav = 1 Or Matzav = 2 Then
                btnUpdate.Visible = False
            Else
                btnUpdate.Visible = True
            End If
        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the "ManuyMevukash" table with the single tblManuy row for ManuyIdChoose and copies
    ''' its values into the controls. Rows(0) requires that such a row exists.
    ''' </summary>
    Private Sub LoadManuyMevukash()
        ds.Clear()
        '-------------------
        sql = "SELECT ManuyId,MegilW,AdGilW,MishpachtiIdW,MotzaIdW,SafaIdW,DatIdW,HaskalaIdW,GufIdW,RemarkW FROM tblManuy WHERE ManuyId = ?"
        da = New OleDbDataAdapter(sql, con)
        ' OleDb parameters are positional, so the name "?" only matches the single placeholder in
        ' the WHERE clause.
        da.SelectCommand.Parameters.AddWithValue("?", ManuyIdChoose)
        da.Fill(ds, "ManuyMevukash")
        MaxRows = ds.Tables("ManuyMevukash").Rows.Count
        '-------------------------
        lstMegil.Text = ds.Tables("ManuyMevukash").Rows(0)("MegilW")
        lstAdGil.Text = ds.Tables("ManuyMevukash").Rows(0)("AdGilW")
        txtRemarkW.Text = ds.Tables("ManuyMevukash").Rows(0)("RemarkW").ToString
        '-----------------------------------------------------------------------------------------------------------------------------------------
        Dim c As Integer = 0
        For Each row As DataGridViewRow In dtgMishpachti.Rows
            ' Column 0 holds the hidden lookup id, and it is compared with the id stored in the
            ' record. If nothing matches, the grid keeps the row 0 selection set by
            ' MishpachtiClick.
            If dtgMishpachti.Rows(c).Cells(0).Value = ds.Tables("ManuyMevukash").Rows(0)("MishpachtiIdW") Then
                ' CurrentCell is set to column 1 because column 0 is hidden, and a DataGridView
                ' does not accept an invisible cell as current. Moving the cell also raises
                ' CellEnter, which refreshes MishpachtiIdChoose and MishpachtiNameChoose.
                dtgMishpachti.CurrentCell = dtgMishpachti.Rows(c).Cells(1)
                dtgMishpachti.Select()
                Exit For
            End If
            c += 1
        Next
        '----------------------------------------------------------------------------------------------------------------------------------------
        c = 0
        For Each row As DataGridViewRow In dtgMotza.Rows
            If dtgMotza.Rows(c).Cells(0).Value = ds.Tables("ManuyMevukash").Rows(0)("MotzaIdW") Then
                dtgMotza.CurrentCell = dtgMotza.Rows(c).Cells(1)
                dtgMotza.Select()
                Exit For
            End If
            c += 1
        Next
        '----------------------------------------------------------------------------------------------------------------------------------------
        c = 0
        For Each row As DataGridViewRow In dtgSafa.Rows
            If dtgSafa.Rows(c).Cells(0).Value = ds.Tables("ManuyMevukash").Rows(0)("SafaIdW") Then
                dtgSafa.CurrentCell = dtgSafa.Rows(c).Cells(1)
                dtgSafa.Select()
                Exit For
            End If
            c += 1
        Next
        '----------------------------------------------------------------------------------------------------------------------------------------
        c = 0
        For Each row As DataGridViewRow In dtgDat.Rows
            If dtgDat.Rows(c).Cells(0).Value = ds.Tables("ManuyMevukash").Rows(0)("DatIdW") Then
                dtgDat.CurrentCell = dtgDat.Rows(c).Cells(1)
                dtgDat.Select()
                Exit For
            End If
            c += 1
        Next
        '----------------------------------------------------------------------------------------------------------------------------------------
        c = 0
        For Each row As DataGridViewRow In dtgHaskala.Rows
            If dtgHaskala.Rows(c).Cells(0).Value = ds.Tables("ManuyMevukash").Rows(0)("HaskalaIdW") Then
                dtgHaskala.CurrentCell = dtgHaskala.Rows(c).Cells(1)
                dtgHaskala.Select()
                Exit For
            End If
            c += 1
        Next
        '----------------------------------------------------------------------------------------------------------------------------------------
        c = 0
        For Each row As DataGridViewRow In dtgGuf.Rows
            If dtgGuf.Rows(c).Cells(0).Value = ds.Tables("ManuyMevukash").Rows(0)("GufIdW") Then
                dtgGuf.CurrentCell = dtgGuf.Rows(c).Cells(1)
                dtgGuf.Select()
                Exit For
            End If
            c += 1
        Next
        '--------------------------------------------------------------------------------------------------
        txtRemarkW.Text = ds.Tables("ManuyMevukash").Rows(0)("RemarkW").ToString

    End Sub

    ''' <summary>
    ''' All six lookup loaders follow the same pattern: clear the dataset, fill "&lt;name&gt;List"
    ''' from the lookup table, bind it to the grid, hide the id column and size the name column.
    ''' </summary>
    Private Sub LoadGuf()
        dsGF.Clear()
        sqlGF = "SELECT GufId,Guf FROM tblGuf"
        daGF = New OleDbDataAdapter(sqlGF, con)
        daGF.Fill(dsGF, "GufList")
        With dtgGuf
            .DataSource = dsGF.Tables("GufList")
            ' The id column stays in the grid but hidden; later code reads the selected id from
            ' Cells(0).
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            ' The header text is taken from a label on frmIndex, so the caption matches the text
            ' shown there.
            .Columns(1).HeaderText = frmIndex.lblGuf.Text
            ' The name column is made 80 pixels narrower than the grid itself, which leaves room
            ' for the row header and a scrollbar.
            .Columns(1).Width = .Width - 80
        End With
    End Sub
    ''' <summary>
    ''' Turns off multi-selection and makes the first row current, so a single row is always
    ''' selected before any stored id is applied. This requires the grid to have at least one row.
    ''' </summary>
    Private Sub GufClick()
        dtgGuf.MultiSelect = False
        dtgGuf.CurrentCell = dtgGuf.Rows(0).Cells(1)
        dtgGuf.Select()
    End Sub
    '===============================================================================================================
    Private Sub LoadHaskala()
        dsHS.Clear()
        sqlHS = "SELECT HaskalaId,Haskala FROM tblHaskala"
        daHS = New OleDbDataAdapter(sqlHS, con)
        daHS.Fill(dsHS, "HaskalaList")
        With dtgHaskala
            .DataSource = dsHS.Tables("HaskalaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblHaskala.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub
    Private Sub HaskalaClick()
        dtgHaskala.MultiSelect = False
        dtgHaskala.CurrentCell = dtgHaskala.Rows(0).Cells(1)
        dtgHaskala.Select()
    End Sub

    '===============================================================================================================
    Private Sub LoadDat()
        dsDT.Clear()
        sqlDT = "SELECT DatId,Dat FROM tblDat"
        daDT = New OleDbDataAdapter(sqlDT, con)
        daDT.Fill(dsDT, "DatList")
        With dtgDat
            .DataSource = dsDT.Tables("DatList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblDat.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub
    Private Sub DatClick()
        dtgDat.MultiSelect = False
        dtgDat.CurrentCell = dtgDat.Rows(0).Cells(1)
        dtgDat.Select()
    End Sub
    '==============================================================================================================
    Private Sub LoadSafa()
        dsSF.Clear()
        sqlSF = "SELECT SafaId,Safa FROM tblSafa"
        daSF = New OleDbDataAdapter(sqlSF, con)
        daSF.Fill(dsSF, "SafaList")
        With dtgSafa
            .DataSource = dsSF.Tables("SafaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblSafa.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub
    Private Sub SafaClick()
        dtgSafa.MultiSelect = False
        dtgSafa.CurrentCell = dtgSafa.Rows(0).Cells(1)
        dtgSafa.Select()
    End Sub

    '=============================================================================================================
    Private Sub LoadMotza()
        dsMT.Clear()
        sqlMT = "SELECT MotzaId,Motza FROM tblMotza"
        daMT = New OleDbDataAdapter(sqlMT, con)
        daMT.Fill(dsMT, "MotzaList")
        With dtgMotza
            .DataSource = dsMT.Tables("MotzaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            ' The Motza and Mishpachti headers are fixed Hebrew text, unlike the other four grids,
            ' which take their captions from frmIndex labels.
            .Columns(1).HeaderText = "מוצא"
            .Columns(1).Width = .Width - 80
        End With
    End Sub
    Private Sub MotzaClick()
        dtgMotza.MultiSelect = False
        dtgMotza.CurrentCell = dtgMotza.Rows(0).Cells(1)
        dtgMotza.Select()
    End Sub
    '==============================================================================================================
    Private Sub LoadMishpachti()
        dsMP.Clear()
        sqlMP = "SELECT MishpachtiId,Mishpachti FROM tblMishpachti"
        daMP = New OleDbDataAdapter(sqlMP, con)
        daMP.Fill(dsMP, "MishpachtiList")
        ' Stores the number of marital-status rows after the fill.
        MaxRowsMP = dsMP.Tables("MishpachtiList").Rows.Count

        With dtgMishpachti
            .DataSource = dsMP.Tables("MishpachtiList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "מצב משפחתי"
            .Columns(1).Width = .Width - 80

        End With
    End Sub
    Private Sub MishpachtiClick()
        dtgMishpachti.MultiSelect = False
        dtgMishpachti.CurrentCell = dtgMishpachti.Rows(0).Cells(1)
        dtgMishpachti.Select()
    End Sub


    ''' <summary>
    ''' Lists ages 18 to 64 (47 items) as the choices for the start age and selects 18 by default.
    ''' </summary>
    Private Sub LoadGilaim()
        lstMegil.Items.Clear()
        Dim i As Integer = 18
        For i = 18 To 64
            lstMegil.Items.Add(i)
        Next
        ' Setting the text selects the matching item, so lstMegil_SelectedIndexChanged runs and
        ' fills lstAdGil as well.
        lstMegil.Text = 18
    End Sub
    ''' <summary>
    ''' Rebuilds the end-age list so it starts at the current start age. For example, a start age of
    ''' 25 gives the items 25 to 64 (40 entries), and the end age is reset to 25, so the range can
    ''' never end below where it starts.
    ''' </summary>
    Private Sub LoadAdGil()
        lstAdGil.Items.Clear()
        ' Val reads the leading number of the text and gives 0 if there is none. In that case the
        ' list would run from 0 to 64.
        Dim i As Integer = Val(lstMegil.Text)
        For i = i To 64
            lstAdGil.Items.Add(i)
        Next
        lstAdGil.Text = lstMegil.Text
    End Sub

    ''' <summary>
    ''' Keeps Megil in step with the list; the assignment converts the text to Integer. The end-age
    ''' choices are then rebuilt for the new start age.
    ''' </summary>
    Private Sub lstMegil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMegil.SelectedIndexChanged
        Megil = lstMegil.Text
        LoadAdGil()
    End Sub

    ''' <summary>
    ''' The assignment converts the selected end-age text to Integer.
    ''' </summary>
    Private Sub lstAdGil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAdGil.SelectedIndexChanged
        AdGil = lstAdGil.Text
    End Sub

    Private Sub dtgMishpachti_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMishpachti.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs whenever a cell of the marital-status grid becomes current, including when code sets
    ''' CurrentCell. It copies the current row's id (column 0) and name (column 1) into the two
    ''' choice fields.
    ''' </summary>
    Private Sub dtgMishpachti_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMishpachti.CellEnter
        Dim currentRow As Integer = dtgMishpachti.CurrentRow.Index
        MishpachtiIdChoose = dtgMishpachti(0, currentRow).Value.ToString()
        MishpachtiNameChoose = dtgMishpachti(1, currentRow).Value.ToString()
    End Sub

    ''' <summary>
    ''' Saves the on-screen choices into the tblManuy record for ManuyIdChoose. It fills a separate
    ''' "IdkunManuyMevukash" table so the row being edited has freshly loaded original values.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ds.Clear()
        '-------------------
        sql = "SELECT ManuyId,MegilW,AdGilW,MishpachtiIdW,MotzaIdW,SafaIdW,DatIdW,HaskalaIdW,GufIdW,RemarkW FROM tblManuy WHERE ManuyId = ?"
        da = New OleDbDataAdapter(sql, con)
        da.SelectCommand.Parameters.AddWithValue("?", ManuyIdChoose)
        da.Fill(ds, "IdkunManuyMevukash")
        ' The command builder creates the UPDATE command from the SELECT. For this to work, the
        ' query must include the key column ManuyId and read from one table only.
        Dim cb As New OleDbCommandBuilder(da)
        With ds.Tables("IdkunManuyMevukash").Rows(0)
            .Item("MegilW") = lstMegil.Text
            .Item("AdGilW") = lstAdGil.Text
            ' Each lookup id is read from the hidden column 0 of the current row in its grid. The
            ' current row is either the stored choice set at load or a row the user has chosen
            ' since.
            .Item("MishpachtiIdW") = dtgMishpachti.CurrentRow.Cells(0).Value
            .Item("MotzaIdW") = dtgMotza.CurrentRow.Cells(0).Value
            .Item("SafaIdW") = dtgSafa.CurrentRow.Cells(0).Value
            .Item("DatIdW") = dtgDat.CurrentRow.Cells(0).Value
            .Item("HaskalaIdW") = dtgHaskala.CurrentRow.Cells(0).Value
            .Item("GufIdW") = dtgGuf.CurrentRow.Cells(0).Value
            .Item("RemarkW") = txtRemarkW.Text
        End With
        ' Update sends only the changed row. The adapter opens the connection for this call and
        ' closes it again, because the connection is closed here.
        da.Update(ds, "IdkunManuyMevukash")
        con.Close()
        MsgBox("עדכון פרטי המנוי בוצע בהצלחה", vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "עדכון")
        ' Peilut is still appended to after Me.Close, because Close only starts closing the form;
        ' the line adds this action's Hebrew description, the current time from Now and a new
        ' line.
        Me.Close()
        Peilut = Peilut & "עדכן דרישות חיפוש של מנוי קיים" & Now & vbNewLine
    End Sub

    ''' <summary>
    ''' Together with MouseMove, this gives the save button a hover effect by borrowing images from
    ''' frmSearch's buttons: blue and the default cursor on leave.
    ''' </summary>
    Private Sub btnUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseLeave
        btnUpdate.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnUpdate.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' While the pointer is over the button, it shows the green image and a hand cursor.
    ''' </summary>
    Private Sub btnUpdate_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUpdate.MouseMove
        btnUpdate.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        btnUpdate.Cursor = Cursors.Hand
    End Sub
End Class
