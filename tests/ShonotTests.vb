Imports Renterel

''' <summary>Business details (frmBus), and the misc window (frmShonot) with backup (frmGibuy) and "what's new" (frmVideo).</summary>
<Collection("UI")>
Public Class ShonotTests

    ''' <summary>Presses "בחר לוגו" and types the file into its file dialog and presses Open, or cancels where the file is Nothing.</summary>
    Private Sub ChooseLogo(b As frmBus, file As String)
        ' The dialog is frmBus's private Ofd field, reached by reflection so it can be pointed at
        ' an empty folder before it opens.
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim ofd = GetType(frmBus).GetField("Ofd", flags).GetValue(b)
        OnEmptyFolder(ofd)
        ' Registered before the click, since PerformClick returns only when the modal dialog
        ' closes; with file Nothing the check returns at once and Ui closes the dialog unanswered,
        ' as a cancel.
        ExpectAny(Sub(d)
                      If file Is Nothing Then Return
                      ' Typing into the dialog's own file-name box and pressing its Open button
                      ' chooses the file as a user does.
                      CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(ofd), ComboBox).Text = file
                      CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(ofd), Button).PerformClick()
                  End Sub)
        b.btnLogo.PerformClick()
    End Sub

    <Fact>
    Public Sub BusinessDetailsAreStoredAndShownOnTheMainWindow()
        FreshDb()
        Dim logo = TempPicture("logo-office.png", New Size(120, 60), Imaging.ImageFormat.Png)
        Dim main = Start()
        ' Saving twice: the first row read afterwards holds the second name, so the later save
        ' wins.
        For Each shem In {"משרד שידוכים", "זוג מושלם"}
            ' Set before btnEsek is clicked, because that click opens frmBus modally and blocks
            ' until Ui closes it after this check.
            Expect(Of frmBus)(Sub(b)
                                  b.txtShem.Text = shem
                                  b.txtKtovet.Text = "הרצל 1"
                                  b.txtEir.Text = "אשדוד"
                                  b.txtTel.Text = "08-5550000"
                                  b.txtEmail.Text = "office@example.com"
                                  ChooseLogo(b, logo)
                                  b.btnSave.PerformClick()
                              End Sub)
            Run(Sub() main.btnEsek.PerformClick())
            Assert.Contains("פרטי העסק נשמרו", TakeSaid())
        Next
        Dim r = Query("SELECT * FROM tblBus").Rows(0)
        ' Only the file name is stored; the picture is copied into Pics beside the program.
        Assert.Equal("זוג מושלם", r("Shem")) : Assert.Equal("logo-office.png", r("Logo"))
        Dim stored = AppDomain.CurrentDomain.BaseDirectory & "Pics/logo-office.png"
        Assert.True(IO.File.Exists(stored))
        ' A logo chosen and left unsaved, then a cancelled choice, then the stored logo chosen from Pics itself.
        Expect(Of frmBus)(Sub(b) ChooseLogo(b, TempPicture("logo-other.png", New Size(30, 30), Imaging.ImageFormat.Png)))
        Run(Sub() main.btnEsek.PerformClick())
        ' Nothing cancels the dialog and stored picks the copy already in Pics; after these, as
        ' after the unsaved choice, Logo still names the first picture.
        For Each chosen In {Nothing, stored}
            Expect(Of frmBus)(Sub(b)
                                  ChooseLogo(b, chosen)
                                  b.btnSave.PerformClick()
                              End Sub)
            Run(Sub() main.btnEsek.PerformClick())
            Assert.Equal("logo-office.png", Scalar("SELECT Logo FROM tblBus"))
        Next
        ' A new main window reads the details back; the fax part is empty as none was entered, and
        ' the 120×60 size shows the unsaved 30×30 picture never took hold.
        main = Start()
        Run(Sub()
                Assert.Equal("זוג מושלם", main.lblShem.Text)
                Assert.Equal("טלפון: 08-5550000 / פקס: ", main.lblTelFax.Text)
                Assert.Equal(New Size(120, 60), main.imgLogo.Image.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndThePicturesIntoADatedFolder()
        FreshDb()
        ' A GUID in N form gives a folder no earlier run shares, so Single() below finds only this
        ' backup.
        Dim target = IO.Path.Combine(IO.Path.GetTempPath(), "renterel-backup-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(target)
        Dim main = Start()
        ' frmGibuy opens from frmShonot, so its expectation is set inside frmShonot's check, just
        ' before the click that opens it.
        Expect(Of frmShonot)(Sub(sh)
                                 Expect(Of frmGibuy)(Sub(g)
                                                         Assert.False(g.btnGibuy.Enabled)
                                                         g.txtDirectoryDestination.Text = target
                                                         Assert.True(g.btnGibuy.Enabled)
                                                         g.btnGibuy.PerformClick()
                                                     End Sub)
                                 sh.btnGibuy.PerformClick()
                             End Sub)
        Run(Sub() main.btnShonot.PerformClick())
        Assert.Contains("הגיבוי בוצע בהצלחה", TakeSaid())
        Dim folder = IO.Directory.GetDirectories(target).Single()
        ' Date parts are not zero-padded: on 5 March 2026 the name starts GibuyRenterel-5-3-2026-.
        Assert.StartsWith($"GibuyRenterel-{Today.Day}-{Today.Month}-{Today.Year}-", IO.Path.GetFileName(folder))
        Assert.Equal(IO.File.ReadAllBytes(AppDomain.CurrentDomain.BaseDirectory & "Renterel.mdb"), IO.File.ReadAllBytes(folder & "/Renterel.mdb"))
        Assert.True(IO.File.Exists(folder & "/Pics/NoPic.jpg"))
        Assert.True(IO.File.Exists(folder & "/Pics/male.jpg"))
    End Sub

    <Fact>
    Public Sub MiscOpensFromBothWindowsWithWhatsNewAndTheUpgradeFollowingTheUpdateCheck()
        FreshDb()
        Dim main = Start()
        Dim page As String = Nothing
        Expect(Of frmShonot)(Sub(sh)
                                 Assert.False(sh.btnShadregNow.Enabled)
                                 Expect(Of frmVideo)(Sub(v) page = VideoNativ)
                                 sh.btnMaChadash.PerformClick()
                             End Sub)
        Run(Sub() main.btnShonot.PerformClick())
        Assert.Equal("http://www.software-house.example/progrun/renterel/MaChadash.htm", page)
        Dim s = SearchWindow()
        Run(Sub() s.Show())
        ' page now carries the caption of the frmShonot opened from the search window, so the same
        ' window opens from both.
        Expect(Of frmShonot)(Sub(sh) page = sh.Text)
        Run(Sub()
                s.btnShonot.PerformClick()
                s.Close()
            End Sub)
        Assert.Equal("שונות", page)
    End Sub
End Class
