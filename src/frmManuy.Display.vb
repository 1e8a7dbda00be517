' Fills the frmManuy form from the database, either with one stored record or with defaults for a
' new record. HatzegManuyMaleWithUpdate reads one tblManuy record by Variables.ManuyIdChoose into
' ds and copies its columns into the text boxes and check boxes. For each lookup id it stores the
' value in its *IdShow field and calls the matching *Click method, which selects that row in its
' grid. It then loads the eleven pictures through HaaleTmuna. The Load* methods fill the lookup
' grids and the city list, and the *Click methods search only rows already in a grid, so those
' grids must be filled first.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Management

Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

    Private Sub HatzegManuyMaleWithUpdate()
        ' Clearing the shared data set first means the Manuy table holds only this record, so
        ' Rows(0) below is the record just asked for and not one left from an earlier fill.
        ds.Clear()

        ' The reads below can use only the columns listed here, so a column added to the form must
        ' be added to this list too.
        sql = "SELECT ManuyId, HDate, Fname, Lname, Address, City, Ezor, Tel, Email, Gova, Bdate, HebrewBdate, Gil, GenderId, MishpachtiId, Yeladim, YeladimNum, YeladimGarimEim, Meashen, Army, YeladimPratim, Kalkali, Eisuk, MotzaId, SafaId, DatId, HaskalaId, EyesId, HairTypeId, HairColorId, GufId, EifoGar, LaavorMakom, RishayonNehiga, Barie, BariePerut, Offi, Hobbies, AboutYou, picMain, pic1, pic2, pic3, pic4, pic5, pic6, pic7, pic8, pic9, pic10, Paeil FROM tblManuy WHERE (((ManuyId)=?))"
        da = New OleDbDataAdapter(sql, con)
        ' OLE DB parameters are matched by position, not by name, so this one value fills the
        ' single ? in the WHERE clause.
        da.SelectCommand.Parameters.AddWithValue("?", Variables.ManuyIdChoose)

        da.Fill(ds, "Manuy")

        MaxRows = ds.Tables("Manuy").Rows.Count

        ' Every read uses Rows(0), so the id must match a row. Each value is assigned straight to
        ' a control, so every column read here must hold a value that converts to the control's
        ' type; a Null column fails the assignment rather than showing an empty field.
        txtHDate.Text = ds.Tables("Manuy").Rows(0).Item("HDate")
        txtFname.Text = ds.Tables("Manuy").Rows(0).Item("Fname")
        txtLname.Text = ds.Tables("Manuy").Rows(0).Item("Lname")
        txtAddress.Text = ds.Tables("Manuy").Rows(0).Item("Address")
        cmbCity.Text = ds.Tables("Manuy").Rows(0).Item("City")
        cmbEzor.Text = ds.Tables("Manuy").Rows(0).Item("Ezor")
        txtTel.Text = ds.Tables("Manuy").Rows(0).Item("Tel")
        cmbGova.Text = ds.Tables("Manuy").Rows(0).Item("Gova")
        txtEmail.Text = ds.Tables("Manuy").Rows(0).Item("Email")
        txtBdate.Text = ds.Tables("Manuy").Rows(0).Item("Bdate")

        ' GenderIdShow is set here, before the pictures further down, because HaaleTmuna reads it
        ' to pick the fallback picture.
        GenderIdShow = ds.Tables("Manuy").Rows(0).Item("GenderId")
        ' Each lookup id follows the same pattern: store it in its *IdShow field, then call the
        ' *Click method, which reads that field to find and select the grid row.
        GenderClick()

        MishpachtiIdShow = ds.Tables("Manuy").Rows(0).Item("MishpachtiId")
        MishpachtiClick()

        ' Check boxes take the stored values directly, so these columns must hold values that
        ' convert to Boolean.
        chkYeladim.Checked = ds.Tables("Manuy").Rows(0).Item("Yeladim")
        cmbYeladimNum.Text = ds.Tables("Manuy").Rows(0).Item("YeladimNum")
        cmbYeladimGarimEim.Text = ds.Tables("Manuy").Rows(0).Item("YeladimGarimEim")
        chkMeashen.Checked = ds.Tables("Manuy").Rows(0).Item("Meashen")
        chkArmy.Checked = ds.Tables("Manuy").Rows(0).Item("Army")
        txtYeladimPratim.Text = ds.Tables("Manuy").Rows(0).Item("YeladimPratim")
        cmbKalkali.Text = ds.Tables("Manuy").Rows(0).Item("Kalkali")

        txtEisuk.Text = ds.Tables("Manuy").Rows(0).Item("Eisuk")

        MotzaIdShow = ds.Tables("Manuy").Rows(0).Item("MotzaId")
        MotzaClick()

        SafaIdShow = ds.Tables("Manuy").Rows(0).Item("SafaId")
        SafaClick()

        DatIdShow = ds.Tables("Manuy").Rows(0).Item("DatId")
        DatClick()

        HaskalaIdShow = ds.Tables("Manuy").Rows(0).Item("HaskalaId")
        HaskalaClick()

        GufIdShow = ds.Tables("Manuy").Rows(0).Item("GufId")
        GufClick()

        EyesIdShow = ds.Tables("Manuy").Rows(0).Item("EyesId")
        EyesClick()

        HairTypeIdShow = ds.Tables("Manuy").Rows(0).Item("HairTypeId")
        HairTypeClick()

        HairColorIdShow = ds.Tables("Manuy").Rows(0).Item("HairColorId")
        HairColorClick()

        cmbEifoGar.Text = ds.Tables("Manuy").Rows(0).Item("EifoGar")
        chkLaavorMakom.Checked = ds.Tables("Manuy").Rows(0).Item("LaavorMakom")
        chkRishayonNehiga.Checked = ds.Tables("Manuy").Rows(0).Item("RishayonNehiga")
        chkBarie.Checked = ds.Tables("Manuy").Rows(0).Item("Barie")
        txtBariePerut.Text = ds.Tables("Manuy").Rows(0).Item("BariePerut")
        txtOffi.Text = ds.Tables("Manuy").Rows(0).Item("Offi")
        txtHobbies.Text = ds.Tables("Manuy").Rows(0).Item("Hobbies")
        txtAboutYou.Text = ds.Tables("Manuy").Rows(0).Item("AboutYou")


        ' Each path is read and then replaced by what HaaleTmuna returns, so the NativManuy fields
        ' end up holding the path actually on screen rather than the stored one.
        NativManuyMain = ds.Tables("Manuy").Rows(0).Item("picMain")
        ' If the stored path fails to load, a message names the path and the gender default is
        ' shown in its place. pic1 to pic10 below get the same fallback.
        NativManuyMain = HaaleTmuna(picMain, NativManuyMain)
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picMain.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy1 = ds.Tables("Manuy").Rows(0).Item("pic1")
        NativManuy1 = HaaleTmuna(pic1, NativManuy1)
        pic1.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy2 = ds.Tables("Manuy").Rows(0).Item("pic2")
        NativManuy2 = HaaleTmuna(pic2, NativManuy2)
        pic2.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy3 = ds.Tables("Manuy").Rows(0).Item("pic3")
        NativManuy3 = HaaleTmuna(pic3, NativManuy3)
        pic3.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy4 = ds.Tables("Manuy").Rows(0).Item("pic4")
        NativManuy4 = HaaleTmuna(pic4, NativManuy4)
        pic4.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy5 = ds.Tables("Manuy").Rows(0).Item("pic5")
        NativManuy5 = HaaleTmuna(pic5, NativManuy5)
        pic5.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy6 = ds.Tables("Manuy").Rows(0).Item("pic6")
        NativManuy6 = HaaleTmuna(pic6, NativManuy6)
        pic6.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy7 = ds.Tables("Manuy").Rows(0).Item("pic7")
        NativManuy7 = HaaleTmuna(pic7, NativManuy7)
        pic7.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy8 = ds.Tables("Manuy").Rows(0).Item("pic8")
        NativManuy8 = HaaleTmuna(pic8, NativManuy8)
        pic8.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy9 = ds.Tables("Manuy").Rows(0).Item("pic9")
        NativManuy9 = HaaleTmuna(pic9, NativManuy9)
        pic9.SizeMode = PictureBoxSizeMode.Zoom

        NativManuy10 = ds.Tables("Manuy").Rows(0).Item("pic10")
        NativManuy10 = HaaleTmuna(pic10, NativManuy10)
        pic10.SizeMode = PictureBoxSizeMode.Zoom

        chkPaeil.Checked = ds.Tables("Manuy").Rows(0).Item("Paeil")

    End Sub

    ''' <summary>
    ''' Shows a stored picture: a path that cannot be loaded is named in a message and the gender
    ''' default is shown, and returned to be kept, in its place.
    ''' </summary>
    Private Function HaaleTmuna(ByVal pic As PictureBox, ByVal Nativ As String) As String
        Try
            ' PictureBox.Load reads the image synchronously from the given location, so any
            ' failure, whether a missing file or an unreadable image, lands in the Catch below.
            pic.Load(Nativ)
        Catch ex As Exception
            MsgBox("לא ניתן לאתר את התמונה:" & vbNewLine & Nativ, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "תמונה לא נמצאה")
            ' GenderId 2 gets MalePic and every other value gets FemalePic.
            If GenderIdShow = 2 Then
                Nativ = MalePic
            Else
                Nativ = FemalePic
            End If
            ' This second load is outside any Try, so if the default picture itself cannot be
            ' loaded, the exception goes back to the caller.
            pic.Load(Nativ)
        End Try
        ' A path that loads comes back unchanged. A path that fails comes back as MalePic when
        ' GenderIdShow is 2 and as FemalePic otherwise.
        Return Nativ
    End Function

    ''' <summary>
    ''' Finds the grid row whose hidden id cell equals HairColorIdShow and makes it current. If no
    ''' row matches, the loop ends without changing the grid's current cell. Each *Click method
    ''' below does the same on its own grid and field.
    ''' </summary>
    Private Sub HairColorClick()
        For HairColorRowIndex = 0 To dtgHairColor.RowCount - 1
            ' Cell 0 holds the id column that the Load methods hide. Value is an Object, so =
            ' compares it with the stored id by late binding.
            If dtgHairColor.Rows(HairColorRowIndex).Cells(0).Value = HairColorIdShow Then
                ' Turning off MultiSelect leaves only one row highlighted, so the chosen value is
                ' the only one shown as selected.
                dtgHairColor.MultiSelect = False
                ' The current cell is set in column 1 because a cell in a hidden column cannot be
                ' made current. Setting it also moves the selection to that row.
                dtgHairColor.CurrentCell = dtgHairColor.Rows(HairColorRowIndex).Cells(1)
                ' Select moves keyboard focus to the grid.
                dtgHairColor.Select()
                ' The search stops at the first matching row, so any later row with the same id is
                ' never chosen.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgHairType with HairTypeIdShow.
    ''' </summary>
    Private Sub HairTypeClick()
        For HairTypeRowIndex = 0 To dtgHairType.RowCount - 1
            If dtgHairType.Rows(HairTypeRowIndex).Cells(0).Value = HairTypeIdShow Then
                dtgHairType.MultiSelect = False
                dtgHairType.CurrentCell = dtgHairType.Rows(HairTypeRowIndex).Cells(1)
                dtgHairType.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgEyes with EyesIdShow.
    ''' </summary>
    Private Sub EyesClick()
        For EyesRowIndex = 0 To dtgEyes.RowCount - 1
            If dtgEyes.Rows(EyesRowIndex).Cells(0).Value = EyesIdShow Then
                dtgEyes.MultiSelect = False
                dtgEyes.CurrentCell = dtgEyes.Rows(EyesRowIndex).Cells(1)
                dtgEyes.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgGuf with GufIdShow.
    ''' </summary>
    Private Sub GufClick()
        For GufRowIndex = 0 To dtgGuf.RowCount - 1
            If dtgGuf.Rows(GufRowIndex).Cells(0).Value = GufIdShow Then
                dtgGuf.MultiSelect = False
                dtgGuf.CurrentCell = dtgGuf.Rows(GufRowIndex).Cells(1)
                dtgGuf.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgHaskala with HaskalaIdShow.
    ''' </summary>
    Private Sub HaskalaClick()
        For HaskalaRowIndex = 0 To dtgHaskala.RowCount - 1
            If dtgHaskala.Rows(HaskalaRowIndex).Cells(0).Value = HaskalaIdShow Then
                dtgHaskala.MultiSelect = False
                dtgHaskala.CurrentCell = dtgHaskala.Rows(HaskalaRowIndex).Cells(1)
                dtgHaskala.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgDat with DatIdShow.
    ''' </summary>
    Private Sub DatClick()
        For DatRowIndex = 0 To dtgDat.RowCount - 1
            If dtgDat.Rows(DatRowIndex).Cells(0).Value = DatIdShow Then
                dtgDat.MultiSelect = False
                dtgDat.CurrentCell = dtgDat.Rows(DatRowIndex).Cells(1)
                dtgDat.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgSafa with SafaIdShow.
    ''' </summary>
    Private Sub SafaClick()
        For SafaRowIndex = 0 To dtgSafa.RowCount - 1
            If dtgSafa.Rows(SafaRowIndex).Cells(0).Value = SafaIdShow Then
                dtgSafa.MultiSelect = False
                dtgSafa.CurrentCell = dtgSafa.Rows(SafaRowIndex).Cells(1)
                dtgSafa.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgMotza with MotzaIdShow.
    ''' </summary>
    Private Sub MotzaClick()
        For MotzaRowIndex = 0 To dtgMotza.RowCount - 1
            If dtgMotza.Rows(MotzaRowIndex).Cells(0).Value = MotzaIdShow Then
                dtgMotza.MultiSelect = False
                dtgMotza.CurrentCell = dtgMotza.Rows(MotzaRowIndex).Cells(1)
                dtgMotza.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgMishpachti with MishpachtiIdShow.
    ''' </summary>
    Private Sub MishpachtiClick()
        For MishpachtiRowIndex = 0 To dtgMishpachti.RowCount - 1
            If dtgMishpachti.Rows(MishpachtiRowIndex).Cells(0).Value = MishpachtiIdShow Then
                dtgMishpachti.MultiSelect = False
                dtgMishpachti.CurrentCell = dtgMishpachti.Rows(MishpachtiRowIndex).Cells(1)
                dtgMishpachti.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same search as HairColorClick, over dtgGender with GenderIdShow.
    ''' </summary>
    Private Sub GenderClick()
        For GenderRowIndex = 0 To dtgGender.RowCount - 1
            If dtgGender.Rows(GenderRowIndex).Cells(0).Value = GenderIdShow Then
                dtgGender.MultiSelect = False
                dtgGender.CurrentCell = dtgGender.Rows(GenderRowIndex).Cells(1)
                dtgGender.Select()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the form for a new record. Both date boxes get today's date as a two-digit day, a
    ''' two-digit month and a four-digit year separated by slashes. The text boxes and combos get
    ''' fixed default texts, and chkPaeil is the only check box left checked.
    ''' </summary>
    Private Sub NakeTofes()
        txtHDate.Text = Format(Today.Date, "dd/MM/yyyy")
        txtBdate.Text = Format(Today.Date, "dd/MM/yyyy")

        txtFname.Text = ""
        txtLname.Text = ""
        chkYeladim.CheckState = CheckState.Unchecked
        ' The number of children starts as the text 0, which agrees with chkYeladim being
        ' unchecked.
        cmbYeladimNum.Text = "0"
        cmbYeladimGarimEim.Text = "אחר"
        txtYeladimPratim.Text = "אין"
        chkMeashen.CheckState = CheckState.Unchecked
        chkArmy.CheckState = CheckState.Unchecked
        cmbKalkali.Text = "ממוצע"
        txtEisuk.Text = "אין"
        cmbEifoGar.Text = "שכירות לבד"
        chkLaavorMakom.CheckState = CheckState.Unchecked
        chkRishayonNehiga.CheckState = CheckState.Unchecked
        chkBarie.CheckState = CheckState.Unchecked
        txtBariePerut.Text = "אין"
        txtOffi.Text = "אין"
        txtHobbies.Text = "אין"
        txtAboutYou.Text = "אין"
        chkPaeil.CheckState = CheckState.Checked

        txtAddress.Text = "אין"
        cmbCity.Text = "אשדוד"
        cmbEzor.Text = "דרום"
        txtTel.Text = "000-0000000"
        txtEmail.Text = "No Email"

        ' Select only moves focus from one grid to the next, so focus ends on dtgHairColor. It
        ' does not change which row is current in any grid.
        dtgGender.Select()
        dtgMishpachti.Select()
        dtgMotza.Select()
        dtgSafa.Select()
        dtgDat.Select()
        dtgHaskala.Select()
        dtgGuf.Select()
        dtgEyes.Select()
        dtgHairType.Select()
        dtgHairColor.Select()
    End Sub

    ''' <summary>
    ''' Rebuilds the city combo list from tblCity. Both the data set and the Items list are cleared
    ''' first, so a repeated call replaces the list rather than adding every city a second time.
    ''' </summary>
    Private Sub LoadCity()
        dsCT.Clear()

        sqlCT = "SELECT City FROM tblCity"
        daCT = New OleDbDataAdapter(sqlCT, con)

        daCT.Fill(dsCT, "CityList")

        ' With no cities, MaxRowsCT is 0 and the loop below runs from 0 to -1, adding nothing.
        MaxRowsCT = dsCT.Tables("CityList").Rows.Count

        cmbCity.Items.Clear()

        For CityRowIndex As Integer = 0 To MaxRowsCT - 1
            ' Only the items list changes, so any text already typed in cmbCity stays as it is.
            cmbCity.Items.Add(dsCT.Tables("CityList").Rows(CityRowIndex).Item("City"))
        Next

    End Sub

    ''' <summary>
    ''' Shows the default picture in all eleven boxes and sets both the ShemTmuna and the NativManuy
    ''' field of each box to that picture. The choice rests on the gender name text: exactly 'גבר'
    ''' gives MalePic and any other text gives FemalePic. HaaleTmuna, by contrast, chooses by
    ''' GenderIdShow.
    ''' </summary>
    Private Sub HaaleTmunotDefault()
        If GenderNameChoose = "גבר" Then
            ShemTmunaMain = MalePic
            NativManuyMain = MalePic
            ' These loads are not wrapped in Try, unlike the ones in HaaleTmuna, so a default
            ' picture that cannot be loaded raises an exception here.
            picMain.Load(ShemTmunaMain)
            picMain.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna1 = MalePic
            NativManuy1 = MalePic
            pic1.Load(ShemTmuna1)
            pic1.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna2 = MalePic
            NativManuy2 = MalePic
            pic2.Load(ShemTmuna2)
            pic2.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna3 = MalePic
            NativManuy3 = MalePic
            pic3.Load(ShemTmuna3)
            pic3.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna4 = MalePic
            NativManuy4 = MalePic
            pic4.Load(ShemTmuna4)
            pic4.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna5 = MalePic
            NativManuy5 = MalePic
            pic5.Load(ShemTmuna5)
            pic5.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna6 = MalePic
            NativManuy6 = MalePic
            pic6.Load(ShemTmuna6)
            pic6.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna7 = MalePic
            NativManuy7 = MalePic
            pic7.Load(ShemTmuna7)
            pic7.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna8 = MalePic
            NativManuy8 = MalePic
            pic8.Load(ShemTmuna8)
            pic8.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna9 = MalePic
            NativManuy9 = MalePic
            pic9.Load(ShemTmuna9)
            pic9.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna10 = MalePic
            NativManuy10 = MalePic
            pic10.Load(ShemTmuna10)
            pic10.SizeMode = PictureBoxSizeMode.Zoom
        Else
            ' Same eleven assignments as the branch above, with FemalePic in place of MalePic.
            ShemTmunaMain = FemalePic
            NativManuyMain = FemalePic
            picMain.Load(ShemTmunaMain)
            picMain.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna1 = FemalePic
            NativManuy1 = FemalePic
            pic1.Load(ShemTmuna1)
            pic1.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna2 = FemalePic
            NativManuy2 = FemalePic
            pic2.Load(ShemTmuna2)
            pic2.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna3 = FemalePic
            NativManuy3 = FemalePic
            pic3.Load(ShemTmuna3)
            pic3.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna4 = FemalePic
            NativManuy4 = FemalePic
            pic4.Load(ShemTmuna4)
            pic4.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna5 = FemalePic
            NativManuy5 = FemalePic
            pic5.Load(ShemTmuna5)
            pic5.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna6 = FemalePic
            NativManuy6 = FemalePic
            pic6.Load(ShemTmuna6)
            pic6.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna7 = FemalePic
            NativManuy7 = FemalePic
            pic7.Load(ShemTmuna7)
            pic7.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna8 = FemalePic
            NativManuy8 = FemalePic
            pic8.Load(ShemTmuna8)
            pic8.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna9 = FemalePic
            NativManuy9 = FemalePic
            pic9.Load(ShemTmuna9)
            pic9.SizeMode = PictureBoxSizeMode.Zoom
            ShemTmuna10 = FemalePic
            NativManuy10 = FemalePic
            pic10.Load(ShemTmuna10)
            pic10.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    ''' <summary>
    ''' Binds the eyes lookup table to dtgEyes. The row whose text is 'לא משנה' is left out, so that
    ''' option can never be selected for a record. The other Load methods below follow the same
    ''' steps for their own table and grid.
    ''' </summary>
    Private Sub LoadEyes()
        ' Clearing first keeps a repeated call from adding the same rows to the bound table a
        ' second time.
        dsEY.Clear()

        sqlEY = "SELECT EyesId,Eyes FROM tblEyes WHERE Eyes <> 'לא משנה'"
        daEY = New OleDbDataAdapter(sqlEY, con)

        daEY.Fill(dsEY, "EyesList")

        With dtgEyes
            ' Binding straight to the DataTable makes column 0 the id and column 1 the text, which
            ' is the layout every *Click method relies on.
            .DataSource = dsEY.Tables("EyesList")
            .Columns(0).HeaderText = "קוד"
            ' The id stays in each row, only hidden, so the *Click methods can still match on it.
            .Columns(0).Visible = False
            ' The header copies the caption of the matching label on frmIndex, so both forms show
            ' the same wording.
            .Columns(1).HeaderText = frmIndex.lblEyes.Text
            ' The text column is set 80 pixels narrower than the grid's width at load time; for
            ' example, a 300-pixel grid gets a 220-pixel column.
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    ''' <summary>
    ''' Same steps as LoadEyes, for the hair type table, with the header taken from
    ''' frmIndex.lblHairType.
    ''' </summary>
    Private Sub LoadHairType()
        dsHT.Clear()

        sqlHT = "SELECT HairTypeId,HairType FROM tblHairType WHERE HairType <> 'לא משנה'"
        daHT = New OleDbDataAdapter(sqlHT, con)

        daHT.Fill(dsHT, "HairTypeList")

        With dtgHairType
            .DataSource = dsHT.Tables("HairTypeList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblHairType.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    ''' <summary>
    ''' Same steps as LoadEyes, for the hair colour table, with the header taken from
    ''' frmIndex.lblHairColor.
    ''' </summary>
    Private Sub LoadHairColor()
        dsHC.Clear()

        sqlHC = "SELECT HairColorId,HairColor FROM tblHairColor WHERE HairColor <> 'לא משנה'"
        daHC = New OleDbDataAdapter(sqlHC, con)

        daHC.Fill(dsHC, "HairColorList")

        With dtgHairColor
            .DataSource = dsHC.Tables("HairColorList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblHairColor.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    ''' <summary>
    ''' Same steps as LoadEyes, for tblGuf, with the header taken from frmIndex.lblGuf.
    ''' </summary>
    Private Sub LoadGuf()
        dsGF.Clear()

        sqlGF = "SELECT GufId,Guf FROM tblGuf WHERE Guf <> 'לא משנה'"
        daGF = New OleDbDataAdapter(sqlGF, con)

        daGF.Fill(dsGF, "GufList")

        With dtgGuf
            .DataSource = dsGF.Tables("GufList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblGuf.Text
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    ''' <summary>
    ''' Same steps as LoadEyes, but the column header is fixed text here rather than a frmIndex
    ''' label caption.
    ''' </summary>
    Private Sub LoadMotza()
        dsMT.Clear()

        sqlMT = "SELECT MotzaId,Motza FROM tblMotza WHERE Motza <> 'לא משנה'"
        daMT = New OleDbDataAdapter(sqlMT, con)

        daMT.Fill(dsMT, "MotzaList")

        With dtgMotza
            .DataSource = dsMT.Tables("MotzaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "מוצא"
            .Columns(1).Width = .Width - 80
        End With
    End Sub

    ''' <summary>
    ''' Same steps as LoadMotza, for tblMishpachti, again with a fixed header text.
    ''' </summary>
    Private Sub LoadMishpachti()
        dsMP.Clear()

        sqlMP = "SELECT MishpachtiId,Mishpachti FROM tblMishpachti WHERE Mishpachti <> 'לא משנה'"
        daMP = New OleDbDataAdapter(sqlMP, con)

        daMP.Fill(dsMP, "MishpachtiList")

        With dtgMishpachti
            .DataSource = dsMP.Tables("MishpachtiList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "מצב משפחתי"
            .Columns(1).Width = .Width - 80
        End With
    End Sub

End Class
