' Loads eight two-column lookup tables (eyes, Dat, Motza, Safa, Haskala, Guf, HairColor, HairType)
' into their own DataSets and binds each one to a grid whose id column is hidden. Entering a grid
' row copies that row's id and text into form-level fields and the matching text box. The Dat and
' Motza handlers then add, rename or delete rows using those fields, all over the one shared
' connection `con`. Before an add, a BdokKfilut routine sets the shared flag NatunKaful. After
' each successful change, YeshShinuy is set to 1 and the affected grid is reloaded.
Imports System.Data.OleDb

Partial Public Class frmIndex
    Inherits System.Windows.Forms.Form

#Region "MainIndex"
    ''' <summary>
    ''' The connection string must be assigned before any Load routine runs, because every adapter
    ''' below is built on `con`. The eight loads do not depend on each other, so their order only
    ''' decides which grid is filled first.
    ''' </summary>
    Private Sub frmIndex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'התחברות למסד נתונים
        con.ConnectionString = DbProvider & DbSource
        YeshShinuy = 0 ' בגלל זה זה עולה מחדש כל פעם!!! אם עשה שינוי יכניס ליש שינוי 1 ויעלה מחדש את כל המסמכים הרלוונטיים, אם לא עשה שינוי עברו בקשות ואין שינוי ושינה ליש שינוי אז יכניס 1

        ' None of these loads opens `con` itself; OleDbDataAdapter.Fill opens a closed connection
        ' for the query and closes it again afterwards.
        LoadEyes()
        LoadDat()
        LoadMotza()
        LoadSafa()
        LoadHaskala()
        LoadGuf()
        LoadHairColor()
        LoadHairType()

    End Sub

#Region "HairType"

    ''' <summary>
    ''' טעינת סוגי שיער
    ''' </summary>
    Private Sub LoadHairType()

        ' Clearing first keeps repeated calls (after every change) from stacking old rows under
        ' the same table name; the same pattern is used by each Load routine.
        dsHT.Clear()
        sqlHT = "SELECT HairTypeId,HairType FROM tblHairType"
        daHT = New OleDbDataAdapter(sqlHT, con)
        daHT.Fill(dsHT, "HairTypeList")

        ' Each Load routine keeps the same layout: column 0 holds the id and is hidden, column 1
        ' holds the text. Its width follows the grid, so a 300-wide grid gives a 220-wide text
        ' column.
        With dtgHairType
            .DataSource = dsHT.Tables("HairTypeList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            ' The header reuses the caption of the matching label, so renaming the label also
            ' renames the column.
            .Columns.Item(1).HeaderText = lblHairType.Text
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub

#End Region

#Region "HairColor"

    ''' <summary>
    ''' טעינת צבעי שיער
    ''' </summary>
    Private Sub LoadHairColor()

        dsHC.Clear()
        sqlHC = "SELECT HairColorId,HairColor FROM tblHairColor"
        daHC = New OleDbDataAdapter(sqlHC, con)
        daHC.Fill(dsHC, "HairColorList")

        With dtgHairColor
            .DataSource = dsHC.Tables("HairColorList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            .Columns.Item(1).HeaderText = lblHairColor.Text
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub

#End Region

#Region "EyesColor"

    ''' <summary>
    ''' טעינת צבעי עיניים
    ''' </summary>
    Private Sub LoadEyes()

        dsEY.Clear()
        sqlEY = "SELECT eyesId,eyes FROM tbleyes"
        daEY = New OleDbDataAdapter(sqlEY, con)
        daEY.Fill(dsEY, "eyesList")

        With dtgEyes
            .DataSource = dsEY.Tables("eyesList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            .Columns.Item(1).HeaderText = lblEyes.Text
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub

#End Region

#Region "Guf"

    ''' <summary>
    ''' טעינת מבנה גוף
    ''' </summary>
    Private Sub LoadGuf()

        dsGF.Clear()
        sqlGF = "SELECT GufId,Guf FROM tblGuf"
        daGF = New OleDbDataAdapter(sqlGF, con)
        daGF.Fill(dsGF, "GufList")

        With dtgGuf
            .DataSource = dsGF.Tables("GufList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            .Columns.Item(1).HeaderText = lblGuf.Text
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub

#End Region

#Region "Haskala"
    ''' <summary>
    ''' טעינת השכלה
    ''' </summary>
    Private Sub LoadHaskala()

        dsHS.Clear()
        sqlHS = "SELECT HaskalaId,Haskala FROM tblHaskala"
        daHS = New OleDbDataAdapter(sqlHS, con)
        daHS.Fill(dsHS, "HaskalaList")

        With dtgHaskala
            .DataSource = dsHS.Tables("HaskalaList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            .Columns.Item(1).HeaderText = lblHaskala.Text
            .Columns.Item(1).Width = .Width - 80

        End With


    End Sub
#End Region

#Region "Safa"
    ''' <summary>
    ''' טעינת שפות
    ''' </summary>
    Private Sub LoadSafa()

        dsSF.Clear()
        sqlSF = "SELECT SafaId,Safa FROM tblSafa"
        daSF = New OleDbDataAdapter(sqlSF, con)
        daSF.Fill(dsSF, "SafaList")

        With dtgSafa
            .DataSource = dsSF.Tables("SafaList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            .Columns.Item(1).HeaderText = lblSafa.Text
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub
#End Region

#Region "Motza"

    ''' <summary>
    ''' טעינת מוצא
    ''' </summary>
    Private Sub LoadMotza()

        dsMT.Clear()
        sqlMT = "SELECT MotzaId,Motza FROM tblMotza"
        daMT = New OleDbDataAdapter(sqlMT, con)
        daMT.Fill(dsMT, "MotzaList")

        With dtgMotza
            .DataSource = dsMT.Tables("MotzaList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            ' Unlike the other grids, this header is a fixed string rather than a label's text.
            .Columns.Item(1).HeaderText = "מוצא"
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub

#End Region

#Region "Dat"

    ''' <summary>
    ''' טעינת דת
    ''' </summary>
    Private Sub LoadDat()

        dsDT.Clear()
        sqlDT = "SELECT DatId,Dat FROM tblDat"
        daDT = New OleDbDataAdapter(sqlDT, con)
        daDT.Fill(dsDT, "DatList")

        With dtgDat
            .DataSource = dsDT.Tables("DatList")
            .Columns.Item(0).HeaderText = "קוד"
            .Columns.Item(0).Visible = False
            .Columns.Item(1).HeaderText = lblDat.Text
            .Columns.Item(1).Width = .Width - 80

        End With

    End Sub
#End Region

#End Region

#Region "Dat"

    Private Sub dtgDat_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgDat.CellContentClick

    End Sub
    Private Sub dtgDat_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgDat.CellEnter

        Dim MovChoose As Integer
        Dim IndexRowChoose As Integer

        ' The row comes from CurrentRow rather than from e.RowIndex, so the values always belong
        ' to the row that now has focus.
        MovChoose = dtgDat.CurrentRow.Index 'RowIndex

        IndexRowChoose = 0
        ' DatIdChoose and DatNameChoose are the only link between the grid and the update and
        ' delete handlers, which use them instead of reading the grid again.
        DatIdChoose = dtgDat(IndexRowChoose, MovChoose).Value.ToString
        DatNameChoose = dtgDat(IndexRowChoose + 1, MovChoose).Value.ToString

        ' Showing the selected text in the box lets the user edit it in place, and it is this text
        ' that update and delete check against the reserved entry.
        txtDat.Text = DatNameChoose
    End Sub

    Private Sub btnSaveDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDat.Click '---------- הוספת דת חדש-----------


        ' The reserved entry 'לא משנה' is blocked before any database work. The same check guards
        ' save, update and delete for Dat, and save for Motza.
        If txtDat.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtDat.Text) Then

            MsgBox("יש להקליד זיקה לדת", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtDat.Focus()
            Exit Sub
        End If

        ' The connection is opened before Try, so a failed Open never reaches the Finally. Once
        ' inside, every Exit Sub still passes through Finally, and a second Close on a closed
        ' connection does nothing.
        con.Open()
        Try
            ' BdokKfilutDat reports only through NatunKaful. It must run before the flag is read,
            ' because the flag keeps whatever value the last check of any table left in it.
            BdokKfilutDat() 'בדיקת כפילות דת

            If NatunKaful = 1 Then

                MsgBox("זיקה לדת זה כבר קיים, נסה שם אחר", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                con.Close()
                txtDat.Focus()
                Exit Sub

            End If

            ' Re-reading the whole table gives the adapter a SELECT that includes the key column.
            ' The command builder needs that key to generate the INSERT that Update will run.
            dsDT.Clear()
            sqlDT = "SELECT DatId,Dat FROM tblDat"
            daDT = New OleDbDataAdapter(sqlDT, con)
            daDT.Fill(dsDT, "DatChadash")
            Dim cmd = New OleDbCommandBuilder(daDT)
            Dim r As DataRow
            ' Only the Dat column is filled on the new row, so the id comes from the table itself.
            r = dsDT.Tables("DatChadash").NewRow
            r("Dat") = txtDat.Text
            dsDT.Tables("DatChadash").Rows.Add(r)
            ' Update sends only the rows added since the Fill, which here is the single new row.
            daDT.Update(dsDT, "DatChadash")

            con.Close()
            ' YeshShinuy is set only after the write has succeeded. An exception in the Update
            ' skips this line and the reload, and goes straight to Finally.
            YeshShinuy = 1 ' שינינו ולכן כדאי להריץ את העלאת הנתונים
            LoadDat()
            MsgBox("הוספת זיקה לדת חדשה בוצעה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
        Finally
            con.Close()
        End Try


    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutSafa()

        ' The flag is reset on entry, so a hit from an earlier check cannot leak into this one.
        ' The same reset is done by each BdokKfilut routine.
        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        ' dsDB and daDB are shared by every BdokKfilut routine. Clearing the DataSet drops rows
        ' left by the previous check, whatever table it was for.
        dsDB.Clear()
        sqlDB = "SELECT Safa FROM tblSafa WHERE (Safa = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        ' OLE DB parameters are positional, so the "?" name is ignored. The text is matched
        ' exactly as typed, with no trimming.
        daDB.SelectCommand.Parameters.AddWithValue("?", txtSafa.Text)

        daDB.Fill(dsDB, "SafaKaful")
        ' For example, if typing an existing Safa value returns 1 row, MaxRowsDB is 1 and
        ' NatunKaful becomes 1. A count of 0 leaves NatunKaful at 0.
        MaxRowsDB = dsDB.Tables("SafaKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If
    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutEyes()

        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT eyes FROM tbleyes WHERE (eyes = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtEyes.Text)

        daDB.Fill(dsDB, "eyesKaful")
        MaxRowsDB = dsDB.Tables("eyesKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If
    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutGuf()

        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT Guf FROM tblGuf WHERE (Guf = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtGuf.Text)

        daDB.Fill(dsDB, "GufKaful")
        MaxRowsDB = dsDB.Tables("GufKaful").Rows.Count

        If MaxRowsDB <> 0 Then

            NatunKaful = 1

        End If
    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutHairType()

        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT HairType FROM tblHairType WHERE (HairType = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtHairType.Text)

        daDB.Fill(dsDB, "HairTypeKaful")
        MaxRowsDB = dsDB.Tables("HairTypeKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If
    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutHairColor()

        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT HairColor FROM tblHairColor WHERE (HairColor = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtHairColor.Text)

        daDB.Fill(dsDB, "HairColorKaful")
        MaxRowsDB = dsDB.Tables("HairColorKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If
    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutMotza()

        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT Motza FROM tblMotza WHERE (Motza = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtMotza.Text)

        daDB.Fill(dsDB, "MotzaKaful")
        MaxRowsDB = dsDB.Tables("MotzaKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If
    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutDat()

        ' Called by btnSaveDat_Click with the connection already open. It compares txtDat.Text
        ' against every existing Dat value.
        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT Dat FROM tblDat WHERE (Dat = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtDat.Text)

        daDB.Fill(dsDB, "DatKaful")
        MaxRowsDB = dsDB.Tables("DatKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If

    End Sub

    ''' <summary>
    ''' בדיקת כפילות הרשומה
    ''' </summary>
    Private Sub BdokKfilutHaskala()

        NatunKaful = 0 ' הנתונים לצורך בדיקת כפילות

        dsDB.Clear()
        sqlDB = "SELECT Haskala FROM tblHaskala WHERE (Haskala = ?)"
        daDB = New OleDbDataAdapter(sqlDB, con)
        daDB.SelectCommand.Parameters.AddWithValue("?", txtHaskala.Text)

        daDB.Fill(dsDB, "HaskalaKaful")
        MaxRowsDB = dsDB.Tables("HaskalaKaful").Rows.Count

        If MaxRowsDB <> 0 Then
            NatunKaful = 1
        End If

    End Sub

    ''' <summary>
    ''' Renames the row picked in the grid to the text in txtDat. It runs no duplicate check, so it
    ''' relies on a row having been entered first to set DatIdChoose.
    ''' </summary>
    Private Sub btnUpdateDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDat.Click '---------- עדכון פרטי דת  -----------


        If txtDat.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtDat.Text) Then

            MsgBox("יש להקליד זיקה לדת", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtDat.Focus()
            Exit Sub

        End If

        con.Open()
        Try
            ' The selected id is joined directly into the SQL text, so DatIdChoose must hold the
            ' numeric id taken from the grid's hidden column.
            sqlDT = "SELECT DatId,Dat FROM tblDat WHERE DatId = " & DatIdChoose
            daDT = New OleDbDataAdapter(sqlDT, con)

            ' The Fill is not preceded by a Clear. The row to change is found as row 0 of the
            ' DatIdkun table, which holds the rows returned by this query.
            daDT.Fill(dsDT, "DatIdkun")
            Dim cmd = New OleDbCommandBuilder(daDT)

            ' Changing the loaded row marks it as modified, which is what makes Update send an
            ' UPDATE for it. If no row matched the id, Rows(0) throws and Finally closes the
            ' connection.
            dsDT.Tables("DatIdkun").Rows(0).Item("Dat") = txtDat.Text
            daDT.Update(dsDT, "DatIdkun")

            con.Close()
            YeshShinuy = 1 ' שינינו ולכן כדאי להריץ את העלאת הנתונים
            LoadDat()
            MsgBox("פרטי זיקה לדת עודכנו בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
        Finally
            con.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Deletes the Dat row selected in the grid. It refuses when tblManuy still refers to that row,
    ''' and it asks for confirmation first.
    ''' </summary>
    Private Sub btnDeleteDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDat.Click '---------- מחיקת דת  -----------


        If txtDat.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtDat.Text) Then

            MsgBox("יש להקליד זיקה לדת", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtDat.Focus()
            Exit Sub

        End If

        con.Open()
        Try
            ' The in-use check goes through the general ds/da/MaxRows objects, not the
            ' Dat-specific ones.
            ds.Clear()
            sql = "SELECT DatId FROM tblManuy WHERE DatId = " & DatIdChoose
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "DatCheck")
            MaxRows = ds.Tables("DatCheck").Rows.Count
            ' For example, if two tblManuy rows carry this DatId, MaxRows is 2, the delete is
            ' refused and nothing is removed. Only a count of 0 goes on to the confirmation.
            If MaxRows > 0 Then
                MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                con.Close()
                txtDat.Focus()
                Exit Sub
            End If

            Dim msg As String
            msg = ""
            msg = msg & vbNewLine
            msg = msg & "פעולה זו תבצע מחיקה של" & vbNewLine
            ' The confirmation names the row by DatNameChoose, the text captured when the row was
            ' entered, not by what is now typed in txtDat.
            msg = msg & "זיקה לדת: " & DatNameChoose & vbNewLine
            msg = msg & vbNewLine
            msg = msg & "האם לבצע פעולה זו" & vbNewLine
            msg = msg & vbNewLine

            Dim retMsg As Long
            ' MsgBoxStyle values are bit flags, so adding them combines Yes/No buttons, the
            ' critical icon, right alignment and right-to-left reading.
            retMsg = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")

            If retMsg = vbYes Then

                dsDT.Clear()
                ' The DELETE statement is run through the adapter's Fill. The query returns no
                ' rows, so the MechakDat table receives nothing.
                sqlDT = "DELETE FROM tblDat WHERE DatId = " & DatIdChoose
                daDT = New OleDbDataAdapter(sqlDT, con)
                daDT.Fill(dsDT, "MechakDat")

            Else

                ' Choosing No closes the connection and leaves without setting YeshShinuy or
                ' reloading, so the grid is unchanged.
                con.Close()
                MsgBox("פעולת המחיקה בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
                Exit Sub

            End If

            ' The success message appears before the grid is reloaded, so the deleted row is still
            ' visible while the message is open.
            con.Close()
            MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
            YeshShinuy = 1 'שינינו ולכן כדאי להריץ את העלאת הנתונים
            LoadDat()
        Finally
            con.Close()
        End Try
    End Sub
#End Region

#Region "Motza"

    Private Sub dtgMotza_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMotza.CellContentClick

    End Sub
    ''' <summary>
    ''' Same pattern as the Dat grid: it fills MotzaIdChoose and MotzaNameChoose and copies the text
    ''' into txtMotza.
    ''' </summary>
    Private Sub dtgMotza_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMotza.CellEnter

        Dim MovChoose As Integer
        Dim IndexRowChoose As Integer

        MovChoose = dtgMotza.CurrentRow.Index 'RowIndex

        IndexRowChoose = 0
        MotzaIdChoose = dtgMotza(IndexRowChoose, MovChoose).Value.ToString
        MotzaNameChoose = dtgMotza(IndexRowChoose + 1, MovChoose).Value.ToString

        txtMotza.Text = MotzaNameChoose
    End Sub

    ''' <summary>
    ''' Adds a new Motza row. The steps match btnSaveDat_Click: reserved-entry check, empty check,
    ''' duplicate check through NatunKaful, then insert through a command builder.
    ''' </summary>
    Private Sub btnSaveMotza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMotza.Click '---------- הוספת מוצא חדש-----------


        If txtMotza.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtMotza.Text) Then

            MsgBox("יש להקליד מוצא", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtMotza.Focus()
            Exit Sub
        End If

        con.Open()
        Try
            ' BdokKfilutMotza clears the shared dsDB and resets NatunKaful before it queries, so
            ' the flag read next refers only to tblMotza.
            BdokKfilutMotza() 'בדיקת כפילות מוצא

            If NatunKaful = 1 Then

                MsgBox("מוצא זה כבר קיים, נסה שם אחר", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                con.Close()
                txtMotza.Focus()
                Exit Sub

            End If

            ' The table is reloaded in full under a separate table name, and the command builder
            ' takes its INSERT from this SELECT on MotzaId and Motza.
            dsMT.Clear()
            sqlMT = "SELECT MotzaId,Motza FROM tblMotza"
            daMT = New OleDbDataAdapter(sqlMT, con)
            daMT.Fill(dsMT, "MotzaChadash")
            Dim cmd = New OleDbCommandBuilder(daMT)
            Dim r As DataRow
            r = dsMT.Tables("MotzaChadash").NewRow
            r("Motza") = txtMotza.Text
            dsMT.Tables("MotzaChadash").Rows.Add(r)
            ' Only the one added row is written. A failure here skips the flag and the reload, and
            ' goes straight to Finally.
            daMT.Update(dsMT, "MotzaChadash")

            con.Close()
            YeshShinuy = 1 ' שינינו ולכן כדאי להריץ את העלאת הנתונים
            ' LoadMotza clears dsMT and fills MotzaList again. It works on the closed connection
            ' because the adapter's Fill opens and closes it itself.
            LoadMotza()
            MsgBox("הוספת מוצא חדש בוצעה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
        Finally
            con.Close()
        End Try


    End Sub
#End Region

End Class
