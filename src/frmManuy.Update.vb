' Lets the user edit an existing subscriber record in the database. The Load routines fill lookup
' grids from OleDb tables. Each grid's CellEnter handler copies the current row's hidden id and
' visible text into form-level variables. Changing the birth-date picker sets the Yom, Chodesh and
' Shana fields, builds a Hebrew date string from them and works out the age. The update button
' then reads those variables and the form controls into the record's DataRow and saves it back
' through a command builder.
Imports System.Data.OleDb

Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

    'Add Height List To Combobox
    Private Sub LoadGova()
        ' Clearing first means a repeated load does not add a second run of values. The loop adds
        ' 121 integers, 110 to 230 inclusive, and the combo then starts at 165.
        cmbGova.Items.Clear()
        For i As Integer = 110 To 230
            cmbGova.Items.Add(i)
        Next
        cmbGova.Text = 165
    End Sub

    'Add Genders To DataGrid
    Private Sub LoadGender()
        ' The dataset is cleared before Fill so that a reload does not keep rows from an earlier
        ' fill next to the new ones.
        dsGD.Clear()
        sqlGD = "SELECT GenderId,Gender FROM tblGender"
        daGD = New OleDbDataAdapter(sqlGD, con)
        daGD.Fill(dsGD, "GenderList")
        With dtgGender
            .DataSource = dsGD.Tables("GenderList")
            ' Column 0 holds the id, which stays hidden but is still read by the CellEnter
            ' handler. Column 1 fills the grid width minus 80 pixels.
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "אני"
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    Private Sub dtgGender_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGender.CellContentClick

    End Sub

    Private Sub dtgGender_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGender.CellEnter
        Dim Row, Col As Integer
        ' The row comes from CurrentRow, not from the event's row index. Column 0 gives the id and
        ' column 1 the name, both stored as strings for btnUpdate_Click to write later.
        Row = dtgGender.CurrentRow.Index
        Col = 0
        GenderIdChoose = dtgGender.Item(Col, Row).Value.ToString
        GenderNameChoose = dtgGender.Item(Col + 1, Row).Value.ToString

        ' Unlike the other grids' handlers, entering a gender row also calls HaaleTmunotDefault
        ' each time.
        HaaleTmunotDefault()

    End Sub

    'UPDATE THE HEBREW DATE BASED ON LOAZI DATE
    Private Sub txtBdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBdate.ValueChanged
        ' The picker text is parsed with the current culture. The age below is in whole years: a
        ' birthday still to come this year takes off the year that DateDiff counts for it.
        Dim LoaziDate As Date = txtBdate.Text
        ' These three fields are the only input HafochLoazi reads, so they must be set before it
        ' is called.
        Yom = DatePart(DateInterval.Day, LoaziDate)
        Chodesh = DatePart(DateInterval.Month, LoaziDate)
        Shana = DatePart(DateInterval.Year, LoaziDate)

        ' HafochLoazi rebuilds txtHebrewBdate from the fields just set.
        HafochLoazi()

        'CALCULATE GIL
        txtGil.Text = DateDiff(DateInterval.Year, LoaziDate, Now)
        ' Example: born on day 15 of month 6, checked on day 1 of month 3 twenty-four calendar
        ' years later. DateDiff gives 24, and adding 24 years lands after Now, so the age shown is
        ' 23.
        If LoaziDate.AddYears(Val(txtGil.Text)) > Now Then txtGil.Text = Val(txtGil.Text) - 1

    End Sub

    'CONVERT LOAZI DATE TO HEBREW
    Sub HafochLoazi()
        ' The date is rebuilt from the shared Yom, Chodesh and Shana fields rather than passed in
        ' as a parameter.
        Dim LoaziDate As Date = New Date(Shana, Chodesh, Yom)
        ' Only the three entries of the returned array are read. Index 2 is used as the day, index
        ' 1 as the month and index 0 as the year.
        Dim date_his As Integer() = LoaziToHeb(LoaziDate)

        ' The day is turned into a string and then compared with integers, which VB converts for
        ' the comparison. Values 1 to 31 each pick the Hebrew-letter numeral from the chain below.
        Dim YomAfterHafcha As String = CStr(date_his(2))
        If YomAfterHafcha = 1 Then : Ivri = "א"
        ElseIf YomAfterHafcha = 2 Then : Ivri = "ב"
        ElseIf YomAfterHafcha = 3 Then : Ivri = "ג"
        ElseIf YomAfterHafcha = 4 Then : Ivri = "ד"
        ElseIf YomAfterHafcha = 5 Then : Ivri = "ה"
        ElseIf YomAfterHafcha = 6 Then : Ivri = "ו"
        ElseIf YomAfterHafcha = 7 Then : Ivri = "ז"
        ElseIf YomAfterHafcha = 8 Then : Ivri = "ח"
        ElseIf YomAfterHafcha = 9 Then : Ivri = "ט"
        ElseIf YomAfterHafcha = 10 Then : Ivri = "י"
        ElseIf YomAfterHafcha = 11 Then : Ivri = "יא"
        ElseIf YomAfterHafcha = 12 Then : Ivri = "יב"
        ElseIf YomAfterHafcha = 13 Then : Ivri = "יג"
        ElseIf YomAfterHafcha = 14 Then : Ivri = "יד"
        ElseIf YomAfterHafcha = 15 Then : Ivri = "טו"
        ElseIf YomAfterHafcha = 16 Then : Ivri = "טז"
        ElseIf YomAfterHafcha = 17 Then : Ivri = "יז"
        ElseIf YomAfterHafcha = 18 Then : Ivri = "יח"
        ElseIf YomAfterHafcha = 19 Then : Ivri = "יט"
        ElseIf YomAfterHafcha = 20 Then : Ivri = "כ"
        ElseIf YomAfterHafcha = 21 Then : Ivri = "כא"
        ElseIf YomAfterHafcha = 22 Then : Ivri = "כב"
        ElseIf YomAfterHafcha = 23 Then : Ivri = "כג"
        ElseIf YomAfterHafcha = 24 Then : Ivri = "כד"
        ElseIf YomAfterHafcha = 25 Then : Ivri = "כה"
        ElseIf YomAfterHafcha = 26 Then : Ivri = "כו"
        ElseIf YomAfterHafcha = 27 Then : Ivri = "כז"
        ElseIf YomAfterHafcha = 28 Then : Ivri = "כח"
        ElseIf YomAfterHafcha = 29 Then : Ivri = "כט"
        ElseIf YomAfterHafcha = 30 Then : Ivri = "ל"
        ElseIf YomAfterHafcha = 31 Then : Ivri = "לא"
        End If

        ' Month numbers 1 to 12 each append a space and one month name, starting with "בתשרי" for
        ' 1. Example: day 15 with month 7 gives "טו בניסן".
        Dim ChodeshAfterHafcha As String = CStr(date_his(1))
        If ChodeshAfterHafcha = 1 Then : Ivri += " בתשרי"
        ElseIf ChodeshAfterHafcha = 2 Then : Ivri += " בחשון"
        ElseIf ChodeshAfterHafcha = 3 Then : Ivri += " בכסלו"
        ElseIf ChodeshAfterHafcha = 4 Then : Ivri += " בטבת"
        ElseIf ChodeshAfterHafcha = 5 Then : Ivri += " בשבט"
        ElseIf ChodeshAfterHafcha = 6 Then : Ivri += " באדר"
        ElseIf ChodeshAfterHafcha = 7 Then : Ivri += " בניסן"
        ElseIf ChodeshAfterHafcha = 8 Then : Ivri += " באייר"
        ElseIf ChodeshAfterHafcha = 9 Then : Ivri += " בסיון"
        ElseIf ChodeshAfterHafcha = 10 Then : Ivri += " בתמוז"
        ElseIf ChodeshAfterHafcha = 11 Then : Ivri += " באב"
        ElseIf ChodeshAfterHafcha = 12 Then : Ivri += " באלול"
        End If
        ' The year is appended as plain digits after the word "שנת", not as Hebrew letters.
        txtHebrewBdate.Text = Ivri + " שנת " + date_his(0).ToString

    End Sub

    Private Sub dtgMishpachti_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMishpachti.CellContentClick

    End Sub

    Private Sub dtgMishpachti_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMishpachti.CellEnter
        Dim Row, Col As Integer
        ' Same pattern as the gender grid: the hidden id from column 0 and the text from column 1
        ' go into the Mishpachti variables.
        Row = dtgMishpachti.CurrentRow.Index
        Col = 0
        MishpachtiIdChoose = dtgMishpachti.Item(Col, Row).Value.ToString
        MishpachtiNameChoose = dtgMishpachti.Item(Col + 1, Row).Value.ToString
    End Sub

    Private Sub LoadSafa()
        dsSF.Clear()
        ' Rows whose text is exactly 'לא משנה' are left out of this grid. The Dat and Haskala
        ' queries filter the same way.
        sqlSF = "SELECT SafaId,Safa FROM tblSafa WHERE Safa <> 'לא משנה'"
        daSF = New OleDbDataAdapter(sqlSF, con)
        daSF.Fill(dsSF, "SafaList")
        With dtgSafa
            .DataSource = dsSF.Tables("SafaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            ' The column caption is copied from a label on frmIndex, so it follows whatever text
            ' that label holds.
            .Columns(1).HeaderText = frmIndex.lblSafa.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    Private Sub dtgMotza_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMotza.CellContentClick

    End Sub

    Private Sub dtgMotza_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMotza.CellEnter
        Dim Row, Col As Integer
        Row = dtgMotza.CurrentRow.Index
        Col = 0
        MotzaIdChoose = dtgMotza.Item(Col, Row).Value.ToString
        MotzaNameChoose = dtgMotza.Item(Col + 1, Row).Value.ToString
    End Sub

    Private Sub dtgSafa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgSafa.CellContentClick

    End Sub

    Private Sub dtgSafa_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgSafa.CellEnter
        Dim Row, Col As Integer
        Row = dtgSafa.CurrentRow.Index
        Col = 0
        SafaIdChoose = dtgSafa.Item(Col, Row).Value.ToString
        SafaNameChoose = dtgSafa.Item(Col + 1, Row).Value.ToString
    End Sub

    Private Sub dtgDat_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgDat.CellContentClick

    End Sub

    Private Sub LoadDat()
        dsDT.Clear()
        ' The same load pattern as LoadSafa applies, with the header text taken from
        ' frmIndex.lblDat.
        sqlDT = "SELECT DatId,Dat FROM tblDat WHERE Dat <> 'לא משנה'"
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

    Private Sub dtgDat_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgDat.CellEnter
        Dim Row, Col As Integer
        Row = dtgDat.CurrentRow.Index
        Col = 0
        DatIdChoose = dtgDat.Item(Col, Row).Value.ToString
        DatNameChoose = dtgDat.Item(Col + 1, Row).Value.ToString
    End Sub

    Private Sub LoadHaskala()
        dsHS.Clear()
        ' The same load pattern as LoadSafa applies, with the header text taken from
        ' frmIndex.lblHaskala.
        sqlHS = "SELECT HaskalaId,Haskala FROM tblHaskala WHERE Haskala <> 'לא משנה'"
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

    Private Sub dtgHaskala_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHaskala.CellContentClick

    End Sub

    Private Sub dtgHaskala_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHaskala.CellEnter
        Dim Row, Col As Integer
        Row = dtgHaskala.CurrentRow.Index
        Col = 0
        HaskalaIdChoose = dtgHaskala.Item(Col, Row).Value.ToString
        HaskalaNameChoose = dtgHaskala.Item(Col + 1, Row).Value.ToString
    End Sub

    Private Sub dtgGuf_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGuf.CellContentClick

    End Sub

    ''' <summary>
    ''' No load routine for this grid appears here. Entering a cell still records its id and text in
    ''' the Guf variables.
    ''' </summary>
    Private Sub dtgGuf_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGuf.CellEnter
        Dim Row, Col As Integer
        Row = dtgGuf.CurrentRow.Index
        Col = 0
        GufIdChoose = dtgGuf.Item(Col, Row).Value.ToString
        GufNameChoose = dtgGuf.Item(Col + 1, Row).Value.ToString
    End Sub

    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        ' Nothing is written to the database on this path. The form closes right after the message
        ' is dismissed.
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "ביטול")
        Me.Close()
    End Sub

    Private Sub btnBitul_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBitul.MouseLeave
        ' The hover effect swaps in the background images of buttons on frmSearch: blue when the
        ' mouse leaves, green while it moves over the button.
        Me.btnBitul.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        Me.btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBitul.MouseMove
        Me.btnBitul.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        Me.btnBitul.Cursor = Cursors.Hand
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' The name check and the age check both reject the save before any database work. The age
        ' must be 18 to 64 inclusive, so an empty age field, where Val gives 0, is also rejected.
        If String.IsNullOrEmpty(txtFname.Text) Or String.IsNullOrEmpty(txtLname.Text) Then
            MsgBox("בדוק שם פרטי ושם משפחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
        ElseIf Val(txtGil.Text) < 18 Or Val(txtGil.Text) > 64 Then
            MsgBox("התאריך לידה אינו בטווח הגילאים 18 עד 64", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtBdate.Focus()
            Exit Sub
        Else
            ' The wait cursor is set before the connection opens, and the Finally block below puts
            ' the default cursor back.
            Me.Cursor = Cursors.WaitCursor
            ' If any step below throws, Finally still closes the connection and resets the cursor.
            con.Open()
            Try
                'זיהוי המנוי הנוכחי על פי ID
                ds.Clear()
                ' The ? placeholder is filled by position, so the parameter name used below is not
                ' what binds it. The key column ManuyId must stay in this select list for the
                ' command builder to generate its UPDATE.
                sql = "SELECT ManuyId, HDate, Fname, Lname, Address, City, Ezor, Tel, Email, Gova, Bdate, HebrewBdate, Gil, GenderId, MishpachtiId, Yeladim, YeladimNum, YeladimGarimEim, Meashen, Army, YeladimPratim, Kalkali, Eisuk, MotzaId, SafaId, DatId, HaskalaId, EyesId, HairTypeId, HairColorId, GufId, EifoGar, LaavorMakom, RishayonNehiga, Barie, BariePerut, Offi, Hobbies, AboutYou, picMain, pic1, pic2, pic3, pic4, pic5, pic6, pic7, pic8, pic9, pic10, Paeil FROM tblManuy WHERE (((ManuyId)=?))"
                da = New OleDbDataAdapter(sql, con)
                ' The record to edit is chosen by Variables.ManuyIdChoose, which is set elsewhere
                ' before this form is used.
                da.SelectCommand.Parameters.AddWithValue("@ManuyId", Variables.ManuyIdChoose)
                da.Fill(ds, "IdkunManuy")
                ' The builder has to exist before da.Update runs, because it generates the UPDATE
                ' command from the select above.
                Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)
                ' If no record matches the id, Rows(0) throws, and the Finally block still closes
                ' the connection.
                Dim dr As DataRow = ds.Tables("IdkunManuy").Rows(0)

                'עדכון פרטי המנוי
                dr.Item("HDate") = txtHDate.Text
                ' Text values are assigned as they stand, and the DataRow converts them to each
                ' column's type when they are set.
                dr.Item("Fname") = txtFname.Text
                dr.Item("Lname") = txtLname.Text
                dr.Item("Gova") = cmbGova.Text
                dr.Item("Bdate") = txtBdate.Text
                dr.Item("HebrewBdate") = txtHebrewBdate.Text
                dr.Item("Gil") = txtGil.Text
                dr.Item("GenderId") = GenderIdChoose
                dr.Item("MishpachtiId") = MishpachtiIdChoose
                ' CheckState is stored as its enum value: 0 for unchecked, 1 for checked, 2 for
                ' indeterminate.
                dr.Item("Yeladim") = chkYeladim.CheckState
                dr.Item("YeladimNum") = cmbYeladimNum.Text
                dr.Item("YeladimGarimEim") = cmbYeladimGarimEim.Text
                dr.Item("Meashen") = chkMeashen.CheckState
                dr.Item("Army") = chkArmy.CheckState
                dr.Item("YeladimPratim") = txtYeladimPratim.Text
                dr.Item("Kalkali") = cmbKalkali.Text
                dr.Item("Eisuk") = txtEisuk.Text
                ' These ids are the strings the grids' CellEnter handlers left behind. If a grid
                ' was never entered, whatever the variable already held is saved.
                dr.Item("MotzaId") = MotzaIdChoose
                dr.Item("SafaId") = SafaIdChoose
                dr.Item("DatId") = DatIdChoose
                dr.Item("HaskalaId") = HaskalaIdChoose
                dr.Item("GufId") = GufIdChoose
                dr.Item("EyesId") = EyesIdChoose
                dr.Item("HairTypeId") = HairTypeIdChoose
                dr.Item("HairColorId") = HairColorIdChoose
                dr.Item("EifoGar") = cmbEifoGar.Text
                dr.Item("LaavorMakom") = chkLaavorMakom.CheckState
                dr.Item("RishayonNehiga") = chkRishayonNehiga.CheckState
                dr.Item("Barie") = chkBarie.CheckState
                dr.Item("BariePerut") = txtBariePerut.Text
                dr.Item("HDate") = txtHDate.Text

                dr.Item("Offi") = txtOffi.Text
                dr.Item("Hobbies") = txtHobbies.Text
                dr.Item("AboutYou") = txtAboutYou.Text

                'EDIT POTRAIT PIC, AND SAVE
                CopyMainPic()
                ' Each picture column is read right after its matching Copy call, so whatever that
                ' call leaves in the Nativ variable is the value saved.
                dr.Item("picMain") = NativManuyMain
                CopyPic1()
                dr.Item("pic1") = NativManuy1
                CopyPic2()
                dr.Item("pic2") = NativManuy2
                CopyPic3()
                dr.Item("pic3") = NativManuy3
                CopyPic4()
                dr.Item("pic4") = NativManuy4
                CopyPic5()
                dr.Item("pic5") = NativManuy5
                CopyPic6()
                dr.Item("pic6") = NativManuy6
                CopyPic7()
                dr.Item("pic7") = NativManuy7
                CopyPic8()
                dr.Item("pic8") = NativManuy8
                CopyPic9()
                dr.Item("pic9") = NativManuy9
                CopyPic10()
                dr.Item("pic10") = NativManuy10
                dr.Item("Paeil") = chkPaeil.CheckState

                dr.Item("Address") = txtAddress.Text
                dr.Item("City") = cmbCity.Text
                dr.Item("Ezor") = cmbEzor.Text
                dr.Item("Tel") = txtTel.Text
                dr.Item("Email") = txtEmail.Text
                ' Only the local reference is dropped. The edited row stays in the table and is
                ' still sent by Update.
                dr = Nothing
                ' Update sends only the rows whose state changed since Fill, here the single
                ' edited record.
                da.Update(ds, "IdkunManuy")

                'close connection and exit
                con.Close()
                Me.Cursor = Cursors.Default
                MsgBox("עדכון פרטי המנוי בוצע בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "עדכון")
                ' A success message is shown before the form closes.
                Me.Close()

                'Peilut
                Variables.Peilut = Variables.Peilut + "עדכן פרטי מנוי קיים" + Now + vbNewLine
            Finally
                ' This runs whether or not the save succeeded, so the connection is closed and the
                ' cursor reset on every path through the Try.
                con.Close()
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub btnUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseLeave
        ' The hover effect works the same way as on the cancel button.
        Me.btnUpdate.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        Me.btnUpdate.Cursor = Cursors.Default
    End Sub

    Private Sub btnUpdate_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUpdate.MouseMove
        Me.btnUpdate.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        Me.btnUpdate.Cursor = Cursors.Hand
    End Sub

End Class
