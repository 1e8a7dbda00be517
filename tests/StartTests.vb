Imports Renterel

''' <summary>The start: the main window opens on the program's own data, logs the session and closes.</summary>
<Collection("UI")>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheMainWindowOnItsDataAndLogsTheSession()
        ' The reminder with Butza 0 is the one counted on btnTizkorot as not done.
        FreshDb("UPDATE tblBus SET Shem = 'משרד שידוכים', Ktovet = 'הרצל 1', Eir = 'אשדוד', Tel = '08-5550000', Email = 'office@example.com';" &
                "INSERT INTO tblTizkoret (TDate, TTime, Butza, Tizkoret) VALUES ('2026-01-01 00:00:00', '2026-01-01 10:00:00', 0, 'להתקשר');")
        Dim f As frmMainRenterel = Nothing
        ' Built by hand rather than through Start, which discards what was said, so the check that
        ' the start said nothing can hold.
        Run(Sub()
                f = New frmMainRenterel
                f.Show()
            End Sub)
        Run(Sub()
                Assert.Equal(Format(Today, "dd/MM/yyyy"), f.lblDate.Text)
                Assert.StartsWith("יום ", f.lblDay.Text)
                Assert.Equal("1 משימות לא בוצעו", f.btnTizkorot.Text)
                Assert.Equal("משרד שידוכים", f.lblShem.Text)
                Assert.Equal("הרצל 1, אשדוד   ", f.lblKtovetEirMikud.Text)
                Assert.Equal("office@example.com", f.lblEmail.Text)
                Assert.NotNull(f.imgLogo.Image)
                Assert.Equal("", TakeSaid())
            End Sub)
        ' After the start, the database holds seven headings and exactly one entry, the session
        ' just opened.
        Assert.Equal(7L, Scalar("SELECT COUNT(*) FROM tblKotarot"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblEntries"))
        ' An old closing time that Close must overwrite, so a stale value cannot pass.
        Exec("UPDATE tblEntries SET SgiraTime = '2000-01-01 00:00:00'")
        Dim beforeClose As Date = Now
        Run(Sub() f.Close())
        Assert.StartsWith("יציאה", TakeSaid())
        ' Either minute is accepted, in case Close crosses a minute: stored 11:00 with beforeClose
        ' at 10:59:59 still passes.
        Assert.Contains(Format(Scalar("SELECT SgiraTime FROM tblEntries"), "HH:mm"), {Format(beforeClose, "HH:mm"), Format(Now, "HH:mm")})
    End Sub

    <Fact>
    Public Sub StartWithAnEntryDatedLaterThanTodayRefusesAndLogsNothing()
        ' An entry three days ahead of today makes the start refuse; the count staying at 1 shows
        ' no session was logged.
        FreshDb("INSERT INTO tblEntries (KDate, KTime, SgiraTime) VALUES ('" & Format(Today.AddDays(3), "yyyy-MM-dd") & " 00:00:00', '2000-01-01 10:00:00', '2000-01-01 10:00:00');")
        Run(Sub()
                Try
                    Call New frmMainRenterel().Show()
                Catch ex As ObjectDisposedException
                    ' The window closes itself during its Load.
                End Try
            End Sub)
        Assert.Contains("שגיאת תאריך נוכחי", TakeSaid())
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblEntries"))
    End Sub

    <Fact>
    Public Sub StartUnderAMonthFirstCultureComparesAndLogsTheDatesAsDates()
        FreshDb("INSERT INTO tblEntries (KDate, KTime, SgiraTime) VALUES ('" & Format(Today, "yyyy-MM-dd") & " 00:00:00', '2000-01-01 10:00:00', '2000-01-01 10:00:00');")
        ' CurrentCulture is per thread, so en-US is set on the UI thread through Run, and Finally
        ' puts the test thread's culture back there for later tests.
        Dim he = Globalization.CultureInfo.CurrentCulture
        Dim f As frmMainRenterel = Nothing
        Run(Sub() Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US"))
        Try
            Run(Sub()
                    f = New frmMainRenterel
                    f.Show()
                End Sub)
            Run(Sub() f.Close())
        Finally
            Run(Sub() Threading.Thread.CurrentThread.CurrentCulture = he)
        End Try
        Assert.DoesNotContain("שגיאת תאריך נוכחי", TakeSaid())
        ' The session row after the inserted one holds today as a date; day-first text such as
        ' 05/03/2026 read month-first would be 3 May.
        Assert.Equal(Today, Scalar("SELECT KDate FROM tblEntries WHERE KnisaId = 2"))
    End Sub

    <Fact>
    Public Sub StartWithFewerThanSevenHeadingsKeepsTheLabelsItHasNoHeadingFor()
        ' With only three headings given, the table still has three after the start and the first
        ' heading still reaches its label.
        FreshDb("CREATE TABLE tblKotarot (KoteretId INTEGER PRIMARY KEY, Koteret TEXT);" &
                "INSERT INTO tblKotarot VALUES (1, 'עיניים'), (2, 'שיער'), (3, 'גוון שיער');")
        Start()
        Dim s = SearchWindow()
        Run(Sub() s.Show())
        Run(Sub()
                Assert.Equal("עיניים", Renterel.My.MyProject.Forms.frmIndex.lblEyes.Text)
                s.Close()
            End Sub)
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM tblKotarot"))
    End Sub

    <Fact>
    Public Sub StartWithTheLogoMissingAsksToDownloadIt()
        FreshDb("UPDATE tblBus SET Logo = 'NoSuchLogo.jpg';")
        ' "Yes" downloads the placeholder logo anew, and the failed download (no network here) removes it.
        Dim noPic = AppDomain.CurrentDomain.BaseDirectory & "Pics/NoPic.jpg"
        ' NoPic.jpg is saved and written back because the failed download removes it, and the
        ' backup test expects Pics/NoPic.jpg to exist.
        Dim kept = IO.File.ReadAllBytes(noPic)
        ' The first message box is answered Yes; any later one gets OK.
        Answers.Enqueue(DialogResult.Yes)
        Run(Sub() Call New frmMainRenterel().Show())
        IO.File.WriteAllBytes(noPic, kept)
        Assert.StartsWith("קובץ לא קיים", TakeSaid())
    End Sub
End Class
