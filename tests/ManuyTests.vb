Imports Renterel

''' <summary>The subscriber card (frmManuy), opened empty by the main window and with a subscriber by the search window.</summary>
<Collection("UI")>
Public Class ManuyTests

    ''' <summary>Starts the program, chooses the subscriber in the search window and runs the check inside the card.</summary>
    Private Sub InExistingCard(manuyRow As Integer, check As Action(Of frmManuy), Optional zihuy As Boolean = True)
        Start()
        Dim s = SearchWindow()
        Run(Sub()
                s.Show()
                ' The box is set before the row is chosen. The second check in
                ' ExistingCardShowsTheSubscriberAndHidesTheIdentifyingFields passes False here and
                ' expects the card's last name, address, phone, email and update button to be
                ' hidden.
                s.chkZihuy.Checked = zihuy
                ' Cell 2 is the first-name column, the same one Names in SearchTests reads. Making
                ' it current chooses the subscriber the card is opened on.
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(manuyRow).Cells(2)
            End Sub)
        ' The check is handed to Expect before btnManuyShow is pressed, so it is in place for the
        ' card that the press opens.
        Expect(Of frmManuy)(check)
        Run(Sub()
                s.btnManuyShow.PerformClick()
                ' The box goes back to ticked, the value zihuy takes by default, before the window
                ' closes.
                s.chkZihuy.Checked = True
                s.Close()
            End Sub)
    End Sub

    ''' <summary>Chooses a picture with its button, answering the file dialog with the given file.</summary>
    Private Sub ChoosePic(card As frmManuy, button As Button, file As String)
        ' Ofd is a non-public instance field, so it is read by name through reflection. If the
        ' field is renamed, GetField returns Nothing and the GetValue call throws
        ' NullReferenceException.
        Dim ofd = CType(GetType(frmManuy).GetField("Ofd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(card), OpenFileDialog)
        OnEmptyFolder(ofd)
        ' The handler given to ExpectAny answers the dialog by putting the path in its FileName.
        ' It is registered before the click that shows the dialog.
        ExpectAny(Sub(d) ofd.FileName = file)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' Each test photo is a 600 by 300 JPEG, while AssertCopiedIntoPics expects a 400 by 400 JPEG.
    ''' A match therefore shows that a stored file is the card's own copy and not the source.
    ''' </summary>
    Private Function Photo(name As String) As String
        Return TempPicture(name, New Size(600, 300), Imaging.ImageFormat.Jpeg)
    End Function

    Private Sub AssertCopiedIntoPics(stored As Object)
        ' A chosen picture must end up under the program's Pics folder with a name starting with
        ' pic. The male.jpg and female.jpg placeholders, by contrast, are stored as their own
        ' paths.
        Assert.StartsWith(AppDomain.CurrentDomain.BaseDirectory & "Pics/pic", CStr(stored))
        ' The Using block disposes the Image, which releases the file that Image.FromFile keeps
        ' open.
        Using img = Image.FromFile(CStr(stored))
            Assert.Equal(New Size(400, 400), img.Size)
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, img.RawFormat.Guid)
        End Using
    End Sub

    <Fact>
    Public Sub NewCardFillsItsListsShowsTheGenderPictureAndTheAge()
        FreshDb()
        InNewCard(Sub(c)
                      ' The card's gender grid has two rows: row 0 is גבר and row 1 is אשה. Their
                      ' ids are 2 and 3, as the saved GenderId values below show.
                      Assert.Equal(2, c.dtgGender.Rows.Count)
                      Assert.Equal(3, c.dtgMishpachti.Rows.Count)
                      Assert.Equal(3, c.dtgEyes.Rows.Count)
                      Assert.Equal(4, c.cmbCity.Items.Count)
                      Assert.Equal("אשדוד", c.cmbCity.Text)
                      ' Choosing a gender fills the empty picture boxes with that gender's
                      ' placeholder: row 0 gives MalePic and row 1 gives FemalePic.
                      c.dtgGender.CurrentCell = c.dtgGender.Rows(0).Cells(1)
                      Assert.Equal(MalePic, c.picMain.ImageLocation)
                      Assert.Equal(MalePic, c.pic10.ImageLocation)
                      c.dtgGender.CurrentCell = c.dtgGender.Rows(1).Cells(1)
                      Assert.Equal(FemalePic, c.pic5.ImageLocation)
                      c.txtBdate.Text = "01/01/1990"
                      ' With a 1 January birthday, this year's birthday has already come, so the
                      ' age is just the difference of the years.
                      Assert.Equal(CStr(Today.Year - 1990), c.txtGil.Text)
                      Assert.NotEqual("", c.txtHebrewBdate.Text)
                      ' Thirty years back plus one day puts the birthday tomorrow, so the age must
                      ' be 29, not 30. A plain difference of years would give the wrong answer
                      ' here.
                      c.txtBdate.Text = Format(Today.AddYears(-30).AddDays(1), "dd/MM/yyyy")
                      Assert.Equal("29", c.txtGil.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub SaveRefusesAMissingNameOrAgeAndInsertsTheCardWithItsPictures()
        FreshDb()
        Dim one = Photo("one.jpg"), two = Photo("two.jpg")
        InNewCard(Sub(c)
                      ' Saving an empty card is refused first for the names. Once they are filled,
                      ' the missing birth date is the next refusal.
                      c.btnSave.PerformClick()
                      Assert.Contains("בדוק שם פרטי ושם משפחה", TakeSaid())
                      c.txtFname.Text = "אבי" : c.txtLname.Text = "לוי"
                      c.btnSave.PerformClick()
                      Assert.Contains("לא צוין תאריך לידה", TakeSaid())
                      c.dtgGender.CurrentCell = c.dtgGender.Rows(0).Cells(1)
                      ' Row 2 of dtgDat is stored as DatId 4 and gender row 0 as GenderId 2, as
                      ' the checks after the card closes show.
                      c.dtgDat.CurrentCell = c.dtgDat.Rows(2).Cells(1)
                      c.txtBdate.Text = "01/01/1990"
                      ' The delete below relies on Photo writing the file into the temp folder
                      ' under its own name. The picture is chosen and then removed, so the save
                      ' finds it gone and must throw.
                      ChoosePic(c, c.btnPicMain, Photo("gone.jpg"))
                      IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath(), "gone.jpg"))
                      Assert.ThrowsAny(Of Exception)(Sub() c.btnSave.PerformClick())
                      ' Even after the save throws, the card's cursor has to be back to the
                      ' default.
                      Assert.Equal(Cursors.Default, c.Cursor)
                      ChoosePic(c, c.btnPicMain, one)
                      c.btnSave.PerformClick()
                      Assert.Contains("שמירת מנוי חדש בוצעה בהצלחה", TakeSaid())
                      ' The same card then takes a second, female subscriber. Only picMain and
                      ' pic10 are chosen, and the file one is reused for her main picture.
                      c.txtFname.Text = "בתיה" : c.txtLname.Text = "כץ"
                      c.dtgGender.CurrentCell = c.dtgGender.Rows(1).Cells(1)
                      c.txtBdate.Text = "01/01/1995"
                      ChoosePic(c, c.btnPicMain, one)
                      ChoosePic(c, c.btnPic10, two)
                      c.btnSave.PerformClick()
                  End Sub)
        ' Two rows show that the failed save inserted nothing and that each successful save
        ' inserted exactly one row.
        Dim rows = Query("SELECT * FROM tblManuy ORDER BY ManuyId")
        Assert.Equal(2, rows.Rows.Count)
        Dim avi = rows.Rows(0), batya = rows.Rows(1)
        Assert.Equal("לוי", avi("Lname"))
        Assert.Equal(2L, avi("GenderId"))
        Assert.Equal(4L, avi("DatId"))
        Assert.Equal(CLng(Today.Year - 1990), avi("Gil"))
        Assert.Equal("אשדוד", avi("City"))
        Assert.Equal(New Date(1990, 1, 1), avi("Bdate"))
        ' Fields the card never touched are saved with these values. 18 and 64 are also the ends
        ' of the age range outside which the update is refused.
        Assert.Equal(18L, avi("MegilW")) : Assert.Equal(64L, avi("AdGilW")) : Assert.Equal(1L, avi("GufIdW"))
        Assert.Equal("ללא הערות", avi("RemarkW"))
        AssertCopiedIntoPics(avi("picMain"))
        ' A picture slot that was not chosen keeps the gender placeholder's path.
        Assert.Equal(MalePic, avi("pic10"))
        Assert.Equal(3L, batya("GenderId"))
        AssertCopiedIntoPics(batya("picMain"))
        AssertCopiedIntoPics(batya("pic10"))
        Assert.Equal(FemalePic, batya("pic1"))
    End Sub

    <Fact>
    Public Sub ExistingCardShowsTheSubscriberAndHidesTheIdentifyingFields()
        FreshDb()
        AddManuy("אבי", "לוי", 2, 30, datId:=4)
        ' pic3 points to a file that does not exist, so opening the card must report it and fall
        ' back to the placeholder.
        Exec("UPDATE tblManuy SET pic3 = '/tmp/no-such-photo.jpg', Paeil = 1")
        InExistingCard(0, Sub(c)
                              Assert.Contains("תמונה לא נמצאה", TakeSaid())
                              Assert.Equal(MalePic, c.pic3.ImageLocation)
                              Assert.Equal(MalePic, c.pic10.ImageLocation)
                              Assert.True(c.chkPaeil.Checked)
                              Assert.Equal("כרטיס מנוי של אבי לוי", c.Text)
                              Assert.Equal("לוי", c.txtLname.Text)
                              Assert.Equal("050-1234567", c.txtTel.Text)
                              Assert.Equal("אשדוד", c.cmbCity.Text)
                              ' AddManuy stores 1 January of Today.Year minus the age. Mid takes
                              ' characters 7 to 10 of the dd/MM/yyyy text, which are the year.
                              Assert.Equal(CStr(Today.Year - 30), Mid(c.txtBdate.Text, 7, 4))
                              Assert.Equal("דתי", c.dtgDat.CurrentRow.Cells(1).Value)
                              Assert.Equal("גבר", c.dtgGender.CurrentRow.Cells(1).Value)
                              Assert.Equal(MalePic, c.picMain.ImageLocation)
                              Assert.True(c.txtLname.Visible)
                          End Sub)
        ' A second opening with the identification box unticked hides the identifying fields and
        ' the update button.
        InExistingCard(0, Sub(c)
                              Assert.False(c.txtLname.Visible)
                              Assert.False(c.txtAddress.Visible)
                              Assert.False(c.txtTel.Visible)
                              Assert.False(c.txtEmail.Visible)
                              Assert.False(c.btnUpdate.Visible)
                          End Sub, zihuy:=False)
    End Sub

    <Fact>
    Public Sub UpdateRefusesAnAgeOutOfRangeAndWritesOnlyTheChanges()
        FreshDb()
        Dim id = AddManuy("אבי", "לוי", 2, 30, datId:=4)
        Dim ten = Photo("ten.jpg")
        InExistingCard(0, Sub(c)
                              ' A birth date ten years back gives age 10, below the allowed 18, so
                              ' the update is refused with the range message.
                              c.txtBdate.Text = "01/01/" & (Today.Year - 10)
                              c.btnUpdate.PerformClick()
                              Assert.Contains("התאריך לידה אינו בטווח הגילאים 18 עד 64", TakeSaid())
                              c.txtBdate.Text = "01/01/" & (Today.Year - 30)
                              c.cmbCity.Text = "חיפה"
                              ' Row 1 of dtgHaskala is stored as HaskalaId 3, replacing the 2 that
                              ' AddManuy wrote.
                              c.dtgHaskala.CurrentCell = c.dtgHaskala.Rows(1).Cells(1)
                              ChoosePic(c, c.btnPic10, ten)
                              c.btnUpdate.PerformClick()
                          End Sub)
        Dim r = Query($"SELECT * FROM tblManuy WHERE ManuyId = {id}").Rows(0)
        Assert.Equal("חיפה", r("City"))
        Assert.Equal(3L, r("HaskalaId"))
        ' DatId, GufId and Lname keep what AddManuy wrote, and pic9 keeps its placeholder. The
        ' update changed only the city, the dtgHaskala row and pic10.
        Assert.Equal(4L, r("DatId"))
        Assert.Equal(2L, r("GufId"))
        Assert.Equal("לוי", r("Lname"))
        AssertCopiedIntoPics(r("pic10"))
        Assert.Equal(MalePic, r("pic9"))
    End Sub

    <Fact>
    Public Sub ClickingAPictureShowsItLarge()
        FreshDb()
        InNewCard(Sub(c)
                      ' The gender is chosen first, so pic3 holds the placeholder image before it
                      ' is clicked.
                      c.dtgGender.CurrentCell = c.dtgGender.Rows(0).Cells(1)
                      Dim big As Image = Nothing
                      Expect(Of frmPicSingle)(Sub(m) big = m.picMain.Image)
                      Click(c.pic3)
                      ' Assert.Same demands the very Image instance of pic3 in the large window,
                      ' not an equal copy.
                      Assert.Same(c.pic3.Image, big)
                  End Sub)
    End Sub
End Class
