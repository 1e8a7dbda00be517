Imports Renterel

''' <summary>The search window (frmSearch), as the main window's "שידוכים" opens it.</summary>
<Collection("UI")>
Public Class SearchTests
    ''' <summary>
    ''' The open search window, set by OpenSearch. Names, Choose and the tests read it, so
    ''' OpenSearch must run first.
    ''' </summary>
    Private f As frmSearch

    ''' <summary>Starts the program and opens the search window.</summary>
    Private Sub OpenSearch()
        Start()
        Run(Sub()
                ' The window is both created and shown inside Run.
                f = SearchWindow()
                f.Show()
            End Sub)
    End Sub

    ''' <summary>
    ''' Collects column 2, the first names, of every row inside Run and joins them with commas after
    ''' Run returns; an empty list gives an empty string.
    ''' </summary>
    Private Function Names() As String
        Dim all As New List(Of String)
        Run(Sub()
                For Each r As DataGridViewRow In f.dtgManuyList.Rows
                    all.Add(CStr(r.Cells(2).Value))
                Next
            End Sub)
        Return String.Join(",", all)
    End Function

    ''' <summary>
    ''' The grid is passed as a function, so f and the grid are read only when the lambda runs
    ''' inside Run. Cell 1 of the given row is made current.
    ''' </summary>
    Private Sub Choose(grid As Func(Of DataGridView), row As Integer)
        Run(Sub() grid().CurrentCell = grid().Rows(row).Cells(1))
    End Sub

    <Fact>
    Public Sub OpeningShowsTheMenuCriteriaAndList()
        FreshDb()
        AddManuy("דני", "כהן", 2, 30)
        Dim main = Start()
        ' The window is opened twice through btnSearch, and the second opening must show the same
        ' state as the first.
        For Each opening In {1, 2}
            Expect(Of frmSearch)(Sub(w)
                                     Assert.Equal(Format(Today, "dd/MM/yyyy"), w.lblDate.Text)
                                     Assert.Equal("משימות לביצוע", w.btnTizkorot.Text)
                                     ' 47 entries match the ages 18 to 64 inclusive: 64 - 18 + 1 =
                                     ' 47.
                                     Assert.Equal(47, w.lstMegil.Items.Count)
                                     Assert.Equal("גבר,אשה", String.Join(",", w.dtgGender.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)))
                                     Assert.Equal("שפת אם", w.dtgSafa.Columns(1).HeaderText)
                                     Assert.Equal("מצב משפחתי", w.dtgMishpachti.Columns(1).HeaderText)
                                     ' The only subscriber is chosen on opening, and his full name
                                     ' is shown.
                                     Assert.Equal("דני כהן", w.lblShemManuy.Text)
                                     Assert.False(w.lblClosing.Visible)
                                 End Sub)
            Run(Sub() main.btnSearch.PerformClick())
        Next
        ' Neither opening gave any message.
        Assert.Equal("", TakeSaid())
    End Sub

    <Fact>
    Public Sub GenderAgesAndCriteriaFilterTheList()
        FreshDb()
        AddManuy("אבי", "לוי", 2, 30, datId:=2)
        AddManuy("בתיה", "כץ", 3, 25)
        AddManuy("גדי", "פרץ", 2, 40, mishpachtiId:=3, datId:=4)
        ' A fifth language is added and given to גדי, so row 4 of dtgSafa matches SafaId 5. The
        ' doubled quote escapes the apostrophe in SQL.
        Exec("INSERT INTO tblSafa (Safa) VALUES ('צ''כית'); UPDATE tblManuy SET SafaId = 5 WHERE Fname = 'גדי'")
        OpenSearch()
        ' The list opens on men only, אבי and גדי.
        Assert.Equal("אבי,גדי", Names())
        Choose(Function() f.dtgGender, 1)
        Assert.Equal("בתיה", Names())
        Choose(Function() f.dtgGender, 0)
        ' A lower age of 35 alone leaves the list empty. With the upper age at 45, only גדי, aged
        ' 40, is inside.
        Run(Sub() f.lstMegil.Text = "35")
        Assert.Equal("", Names())
        Run(Sub() f.lstAdGil.Text = "45")
        Assert.Equal("גדי", Names())
        ' btnShowAll brings back both men.
        Run(Sub() f.btnShowAll.PerformClick())
        Assert.Equal("אבי,גדי", Names())
        Choose(Function() f.dtgSafa, 4)
        Assert.Equal("גדי", Names())
        Choose(Function() f.dtgSafa, 0)
        ' Row 3 of dtgDat keeps only גדי, whose DatId is 4. Adding row 1 of dtgMishpachti, while
        ' his MishpachtiId is 3, empties the list, since the criteria combine.
        Choose(Function() f.dtgDat, 3)
        Assert.Equal("גדי", Names())
        Choose(Function() f.dtgMishpachti, 1)
        Assert.Equal("", Names())
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub ChoosingASubscriberNamesTheButtonsWithTheCountsAndHidesTheLastNameAsTheBoxSays()
        FreshDb()
        ' אבי's main picture is a bare file name, yet picMain below must still get an image.
        Dim avi = AddManuy("אבי", "לוי", 2, 30, picMain:="male.jpg")
        Dim batya = AddManuy("בתיה", "כץ", 3, 25)
        Exec($"INSERT INTO tblSichot (ManuyId, Sdate, Stime, Sicha) VALUES ({batya}, '2026-01-01 00:00:00', '2026-01-01 10:00:00', 'שיחה');" &
             $"INSERT INTO tblPgishot (Pdate, Ptime, MaleManuyId, FemaleManuyId, Butza) VALUES ('2026-01-01 00:00:00', '2026-01-01 10:00:00', {avi}, {batya}, 0);")
        Dim main = Start()
        ' The main window's box is unticked before the search opens, and this carries over: the
        ' search window's box is unticked, the last-name column is hidden and only first names are
        ' shown.
        Run(Sub() main.chkZihuy.Checked = False)
        Expect(Of frmSearch)(Sub(w)
                                 Assert.False(w.chkZihuy.Checked)
                                 Assert.False(w.dtgManuyList.Columns(3).Visible)
                                 Assert.Equal("אבי", w.lblShemManuy.Text)
                                 ' אבי has no conversations, so the button shows no count. בתיה
                                 ' has one conversation and one meeting from the inserts above, so
                                 ' both her buttons start with 1.
                                 Assert.Equal("שיחות עם אבי", w.btnSichot.Text)
                                 Assert.NotNull(w.picMain.Image)
                                 w.chkZihuy.Checked = True
                                 w.dtgGender.CurrentCell = w.dtgGender.Rows(1).Cells(1)
                                 Assert.True(w.dtgManuyList.Columns(3).Visible)
                                 Assert.Equal("בתיה כץ", w.lblShemManuy.Text)
                                 Assert.Equal("1 שיחות עם בתיה כץ", w.btnSichot.Text)
                                 Assert.Equal("1 פגישות של בתיה כץ", w.btnPgishot.Text)
                                 Assert.Equal("פתח כרטיס של בתיה כץ", w.btnManuyShow.Text)
                             End Sub)
        Run(Sub() main.btnSearch.PerformClick())
    End Sub

    <Fact>
    Public Sub OpenCardShowsTheChosenSubscriberAndThePhotoShowsLarge()
        FreshDb()
        AddManuy("אבי", "לוי", 2, 30)
        OpenSearch()
        Dim card As String = Nothing
        ' The card check is registered before btnManuyShow is pressed, and the title shows the
        ' card opened on the chosen subscriber.
        Expect(Of frmManuy)(Sub(m) card = m.Text)
        Run(Sub() f.btnManuyShow.PerformClick())
        Assert.Equal("כרטיס מנוי של אבי לוי", card)
        Dim big As Image = Nothing
        Expect(Of frmPicSingle)(Sub(m) big = m.picMain.Image)
        ' Clicking the photo must open frmPicSingle with an image.
        Run(Sub() Click(f.picMain))
        Assert.NotNull(big)
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRefusesTheLastOfAGenderOrOneWithAMeeting()
        FreshDb()
        Dim avi = AddManuy("אבי", "לוי", 2, 30)
        Dim gadi = AddManuy("גדי", "פרץ", 2, 40)
        Dim batya = AddManuy("בתיה", "כץ", 3, 25)
        OpenSearch()
        ' Row 1 of the gender grid lists only בתיה, the one woman. Deleting her is refused with no
        ' answer queued, and her row stays.
        Choose(Function() f.dtgGender, 1)
        Run(Sub() f.btnManuyDelete.PerformClick())
        Assert.Contains("מסד הנתונים חייב לכלול גבר אחד או אשה אחת", TakeSaid())
        Assert.Equal(1L, Scalar($"SELECT COUNT(*) FROM tblManuy WHERE ManuyId = {batya}"))
        Choose(Function() f.dtgGender, 0)
        ' No answers the confirmation, so אבי stays.
        Answers.Enqueue(DialogResult.No)
        Run(Sub() f.btnManuyDelete.PerformClick())
        Assert.Contains("ביטול מחיקה", TakeSaid())
        ' Once אבי has a meeting, the delete is refused with the meetings message, again with no
        ' answer queued.
        Exec($"INSERT INTO tblPgishot (Pdate, Ptime, MaleManuyId, FemaleManuyId, Butza) VALUES ('2026-01-01 00:00:00', '2026-01-01 10:00:00', {avi}, {batya}, 0)")
        Run(Sub() f.btnManuyDelete.PerformClick())
        Assert.Contains("מנוי זה מופיע ברשימת הפגישות", TakeSaid())
        ' Row 1 of the men's list is גדי, who has no meeting. Yes deletes him, and the list then
        ' shows only אבי.
        Choose(Function() f.dtgManuyList, 1)
        Answers.Enqueue(DialogResult.Yes)
        Run(Sub() f.btnManuyDelete.PerformClick())
        Assert.Contains("המחיקה בוצעה בהצלחה", TakeSaid())
        Assert.Equal(0L, Scalar($"SELECT COUNT(*) FROM tblManuy WHERE ManuyId = {gadi}"))
        Assert.Equal("אבי", Names())
        ' אבי is now the last man and also has a meeting, and the refusal expected is the
        ' last-of-gender one.
        Run(Sub() f.btnManuyDelete.PerformClick())
        Assert.Contains("מסד הנתונים חייב לכלול גבר אחד או אשה אחת", TakeSaid())
        Run(Sub() f.Close())
    End Sub
End Class
