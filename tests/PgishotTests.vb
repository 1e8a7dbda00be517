Imports Renterel

''' <summary>Meetings (frmPgishotList, frmPgishot) and tasks (frmTizkorot).</summary>
<Collection("UI")>
Public Class PgishotTests

    ''' <summary>
    ''' Inserts a meeting straight into tblPgishot with known values for the list to show. It uses
    ''' both placeholder pictures, ages 30 and 25, the hour 20:30, city חיפה, Butza 0, and the Sikum
    ''' text a newly saved meeting also gets.
    ''' </summary>
    Private Sub AddPgisha(male As Integer, maleName As String, female As Integer, femaleName As String, pdate As String, address As String)
        Dim pics = AppDomain.CurrentDomain.BaseDirectory & "Pics/"
        ' Ptime carries a date part as well; only its hour and minutes are shown, as 20:30.
        Exec("INSERT INTO tblPgishot (Pdate, Ptime, MaleManuyId, MalePicMain, MaleFullName, MaleGil, FemaleManuyId, FemalePicMain, " &
             "FemaleFullName, FemaleGil, Address, City, PlaceName, Remark, Butza, Sikum, MaleRemark, FemaleRemark) VALUES " &
             $"('{pdate} 00:00:00', '2026-01-01 20:30:00', {male}, '{pics}male.jpg', '{maleName}', 30, {female}, '{pics}female.jpg', " &
             $"'{femaleName}', 25, '{address}', 'חיפה', 'בית קפה', 'הערה', 0, 'עדיין לא התקיימה', '', '')")
    End Sub

    ''' <summary>
    ''' Joins one column's values over all rows with commas, with CStr turning a Nothing value into
    ''' an empty string. The whole order of rows can then be checked in one comparison.
    ''' </summary>
    Private Function Column(grid As DataGridView, col As Integer) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)))
    End Function

    <Fact>
    Public Sub TheListShowsMeetingsNewestFirstWithTheirDetailsAndForOneSubscriberHisOnly()
        FreshDb()
        Dim avi = AddManuy("אבי", "לוי", 2, 30), gadi = AddManuy("גדי", "פרץ", 2, 40)
        Dim batya = AddManuy("בתיה", "כץ", 3, 25), dina = AddManuy("דינה", "רון", 3, 35)
        AddPgisha(avi, "אבי לוי", batya, "בתיה כץ", "2026-01-01", "הרצל 1")
        AddPgisha(gadi, "גדי פרץ", dina, "דינה רון", "2026-03-01", "יפו 5")
        ' This relies on the second AddPgisha getting PgishaId 2. The list must still load a
        ' meeting whose male picture is empty and whose Remark is NULL.
        Exec("UPDATE tblPgishot SET MalePicMain = '', Remark = NULL WHERE PgishaId = 2")
        Dim main = Start()
        ' The list's check is registered before main.btnPgishot is pressed below; with meetings in
        ' the table, the test expects that button to open frmPgishotList.
        Expect(Of frmPgishotList)(Sub(l)
                                      ' The March meeting comes before the January one, so the
                                      ' list is newest first, and its details fill the boxes on
                                      ' opening.
                                      Assert.Equal("01/03/2026,01/01/2026", Column(l.dtgPgishot, 1))
                                      Assert.Equal("עדיין לא התקיימה", l.cmbSikum.Text)
                                      Assert.Equal("20:30", l.dtgPgishot.Rows(0).Cells(2).Value)
                                      ' Cell 3 of the first row holds a value even though this
                                      ' meeting's male picture path is empty.
                                      Assert.NotNull(l.dtgPgishot.Rows(0).Cells(3).Value)
                                      Assert.Equal("גדי פרץ", l.txtMaleName.Text)
                                      Assert.Equal("יפו 5", l.txtAddress.Text)
                                      ' Making row 1 current refills every detail box from the
                                      ' older meeting.
                                      l.dtgPgishot.CurrentCell = l.dtgPgishot.Rows(1).Cells(1)
                                      Assert.Equal("אבי לוי", l.txtMaleName.Text)
                                      Assert.Equal("בתיה כץ", l.txtFemaleName.Text)
                                      Assert.Equal("הרצל 1", l.txtAddress.Text)
                                      Assert.Equal("חיפה", l.cmbCity.Text)
                                      Assert.Equal("20:30", l.txtPTime.Text)
                                      Assert.Equal("עדיין לא התקיימה", l.cmbSikum.Text)
                                  End Sub)
        Run(Sub() main.btnPgishot.PerformClick())
        Dim s = SearchWindow()
        Run(Sub()
                s.Show()
                ' Row 1 of the search window's gender grid is אשה. Row 1 of the subscriber list is
                ' then דינה, the second woman added.
                s.dtgGender.CurrentCell = s.dtgGender.Rows(1).Cells(1)
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(1).Cells(2)
            End Sub)
        Expect(Of frmPgishotList)(Sub(m)
                                      ' Column 7 holds the woman's name. A lone דינה רון there
                                      ' means the list opened from the search window has only her
                                      ' meeting.
                                      Assert.Equal("דינה רון", Column(m.dtgPgishot, 7))
                                      Assert.Equal("דינה רון", m.txtFemaleName.Text)
                                  End Sub)
        Run(Sub()
                s.btnPgishot.PerformClick()
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ANewMeetingIsSavedAsNotYetHeldAndRefusesABadHour()
        FreshDb()
        ' אבי gets an empty main picture and בתיה a missing file. The new-meeting grids must still
        ' show a value in their first cell for both.
        AddManuy("אבי", "לוי", 2, 30, picMain:="") : AddManuy("גדי", "פרץ", 2, 40) : AddManuy("בתיה", "כץ", 3, 25, picMain:="/tmp/no-such-photo.jpg")
        Dim main = Start()
        ' With no meetings in the table, the pgishot button reports that none exist and opens the
        ' new-meeting form instead of the list.
        Expect(Of frmPgishot)(Sub(p)
                                  Assert.Contains("אין פגישות קיימות", TakeSaid())
                                  Assert.NotNull(p.dtgMale.Rows(0).Cells(0).Value) : Assert.NotNull(p.dtgFemale.Rows(0).Cells(0).Value)
                                  Assert.Equal("אבי לוי", p.txtMaleName.Text)
                                  ' Row 1 of the male grid is גדי. The woman is left at the first
                                  ' row, בתיה, which the saved row confirms.
                                  p.dtgMale.CurrentCell = p.dtgMale.Rows(1).Cells(2)
                                  ' Each wrong hour is typed and the box's OnLostFocus is raised,
                                  ' since leaving the box is when the hour is checked. 25:00 fails
                                  ' on the hour and 19:61 on the minutes.
                                  For Each wrong In {"25:00", "19:61"}
                                      p.txtPTime.Text = wrong
                                      Raise(p.txtPTime, "OnLostFocus", EventArgs.Empty)
                                      Assert.Contains("שגיאת שעה", TakeSaid())
                                  Next
                                  p.txtPTime.Text = "19:45"
                                  p.txtAddress.Text = "הרצל 1"
                                  p.txtPlaceName.Text = "מסעדה"
                                  ' Neither the date nor the city is typed, and the saved row
                                  ' shows today's date and the city אשדוד.
                                  p.btnSave.PerformClick()
                              End Sub)
        Run(Sub() main.btnPgishot.PerformClick())
        Dim r = Query("SELECT * FROM tblPgishot").Rows(0)
        Assert.Equal("גדי פרץ", r("MaleFullName")) : Assert.Equal(2L, r("MaleManuyId")) : Assert.Equal(40L, r("MaleGil"))
        Assert.Equal("בתיה כץ", r("FemaleFullName")) : Assert.Equal(3L, r("FemaleManuyId"))
        ' Ptime is compared through HH:mm because it is stored with a date part.
        Assert.Equal(Today, r("Pdate")) : Assert.Equal("19:45", Format(r("Ptime"), "HH:mm"))
        Assert.Equal(False, r("Butza")) : Assert.Equal("עדיין לא התקיימה", r("Sikum")) : Assert.Equal("אשדוד", r("City"))
        Expect(Of frmPgishotList)(Sub(l)
                                      ' The new-meeting form's check is nested in the list's check
                                      ' and registered before btnPgishaNew opens it from the list.
                                      Expect(Of frmPgishot)(Sub(p)
                                                                ' Six days ahead makes this meeting newer than the
                                                                ' first one, so after saving it is the list's first
                                                                ' and current row.
                                                                p.txtPdate.Value = Today.AddDays(6)
                                                                p.btnSave.PerformClick()
                                                            End Sub)
                                      l.btnPgishaNew.PerformClick()
                                      Assert.Equal(2, l.dtgPgishot.Rows.Count)
                                      Assert.Equal(Format(Today.AddDays(6), "dd/MM/yyyy"), l.txtPdate.Text)
                                      ' No male was chosen, so the second meeting keeps the grid's
                                      ' first male, אבי.
                                      Assert.Equal("אבי לוי", l.txtMaleName.Text)
                                  End Sub)
        Run(Sub() main.btnPgishot.PerformClick())
        Assert.Equal("אבי לוי", Scalar("SELECT MaleFullName FROM tblPgishot WHERE PgishaId = 2"))
    End Sub

    <Fact>
    Public Sub AMeetingIsUpdatedAndDeletedAndTheSearchCountFollows()
        FreshDb()
        Dim avi = AddManuy("אבי", "לוי", 2, 30), batya = AddManuy("בתיה", "כץ", 3, 25)
        AddPgisha(avi, "אבי לוי", batya, "בתיה כץ", "2026-01-01", "הרצל 1")
        AddPgisha(avi, "אבי לוי", batya, "בתיה כץ", "2026-02-01", "יפו 5")
        Start()
        Dim s = SearchWindow()
        Run(Sub()
                s.Show()
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(0).Cells(2)
                ' The button's text starts with the number of the chosen subscriber's meetings.
                Assert.Equal("2 פגישות של אבי לוי", s.btnPgishot.Text)
            End Sub)
        Expect(Of frmPgishotList)(Sub(l)
                                      ' The list opened from the search window starts on the newer
                                      ' meeting, PgishaId 2 at יפו 5.
                                      Assert.Equal("יפו 5", l.txtAddress.Text)
                                      l.txtAddress.Text = "יפו 7"
                                      l.chkButza.Checked = True
                                      l.cmbSikum.Text = l.cmbSikum.Items(1)
                                      ' The update writes the boxes of the current meeting. Remark
                                      ' was not edited and must keep הערה, and meeting 1 must keep
                                      ' its own address.
                                      l.btnUpdate.PerformClick()
                                      Assert.Equal("יפו 7", l.txtAddress.Text)
                                      ' Answers holds the replies to the confirmation boxes, taken
                                      ' in order. No cancels the delete, so both rows stay.
                                      Answers.Enqueue(DialogResult.No)
                                      l.btnPgishaDelete.PerformClick()
                                      Assert.Contains("ביטול מחיקה", TakeSaid())
                                      Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM tblPgishot"))
                                      Dim r = Query("SELECT * FROM tblPgishot WHERE PgishaId = 2").Rows(0)
                                      Assert.Equal("יפו 7", r("Address")) : Assert.Equal(True, r("Butza")) : Assert.Equal(l.cmbSikum.Items(1), r("Sikum"))
                                      Assert.Equal("הערה", r("Remark"))
                                      Assert.Equal("הרצל 1", Scalar("SELECT Address FROM tblPgishot WHERE PgishaId = 1"))
                                      Answers.Enqueue(DialogResult.Yes)
                                      ' Yes removes the current meeting, 2, and the list moves to
                                      ' the one left, at הרצל 1.
                                      l.btnPgishaDelete.PerformClick()
                                      Assert.Equal(1L, Scalar("SELECT PgishaId FROM tblPgishot"))
                                      Assert.Equal("הרצל 1", l.txtAddress.Text)
                                      Answers.Enqueue(DialogResult.Yes)
                                      ' Deleting the very last meeting must also work and leave
                                      ' the table empty.
                                      l.btnPgishaDelete.PerformClick()
                                  End Sub)
        Run(Sub() s.btnPgishot.PerformClick())
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM tblPgishot"))
        Run(Sub()
                ' With no meetings left, the button text drops the number.
                Assert.Equal("פגישות של אבי לוי", s.btnPgishot.Text)
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TasksAreAddedMarkedDoneFoundAndCountedOnTheMainWindow()
        FreshDb()
        Dim main = Start()
        Expect(Of frmTizkorot)(Sub(t)
                                   ' The three tasks are saved in the order 09:00, 10:00, 11:00.
                                   ' The middle one is saved by pressing Enter in the text box
                                   ' through its OnKeyDown instead of the save button.
                                   t.txtTTime.Text = "09:00"
                                   t.txtTizkoret.Text = "להתקשר לבתיה"
                                   t.btnSaveTizkoret.PerformClick()
                                   t.txtTTime.Text = "10:00"
                                   t.txtTizkoret.Text = "לקבוע פגישה"
                                   Raise(t.txtTizkoret, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                   t.txtTTime.Text = "11:00"
                                   t.txtTizkoret.Text = "לשלוח אי-מייל"
                                   t.btnSaveTizkoret.PerformClick()
                                   ' The grid lists the tasks in reverse order of entry, which
                                   ' here is also latest hour first. Column 4 is the task text.
                                   Assert.Equal("לשלוח אי-מייל,לקבוע פגישה,להתקשר לבתיה", String.Join(",", t.dtgTizkoret.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(4).Value)))
                                   ' Row 2 is להתקשר לבתיה and row 1 is לקבוע פגישה; both are
                                   ' ticked done.
                                   Tick(t.dtgTizkoret, 2, True)
                                   Tick(t.dtgTizkoret, 1, True)
                                   t.optButza.Checked = True
                                   ' optButza leaves the two done tasks, in the order לקבוע פגישה
                                   ' then להתקשר לבתיה. Row 0 below therefore unticks לקבוע פגישה.
                                   Assert.Equal(2, t.dtgTizkoret.Rows.Count)
                                   Tick(t.dtgTizkoret, 0, False)
                                   ' Now לשלוח אי-מייל and לקבוע פגישה are not done, which gives
                                   ' two rows. optHakol shows all three, and the text search keeps
                                   ' only the one containing פגישה.
                                   t.optLoButza.Checked = True
                                   Assert.Equal(2, t.dtgTizkoret.Rows.Count)
                                   t.optHakol.Checked = True
                                   Assert.Equal(3, t.dtgTizkoret.Rows.Count)
                                   t.txtSearch.Text = "פגישה"
                                   Assert.Equal(1, t.dtgTizkoret.Rows.Count)
                                   Assert.Equal("לקבוע פגישה", t.dtgTizkoret.Rows(0).Cells(4).Value)
                               End Sub)
        Run(Sub() main.btnTizkorot.PerformClick())
        ' Only להתקשר לבתיה stays done in the table, and the task saved by Enter carries today's
        ' date.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblTizkoret WHERE Butza = 1"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblTizkoret WHERE Butza = 1 AND Tizkoret = 'להתקשר לבתיה'"))
        Assert.Equal(Today, Scalar("SELECT TDate FROM tblTizkoret WHERE Tizkoret = 'לקבוע פגישה'"))
        ' The main window's button counts the two tasks that are not done.
        Run(Sub() Assert.Equal("2 משימות לא בוצעו", main.btnTizkorot.Text))
    End Sub

    ''' <summary>Ticks or unticks a task's box as the user does: the edit of the box ends in the grid.</summary>
    Private Sub Tick(grid As DataGridView, row As Integer, done As Boolean)
        ' Column 3 is the done box; its cell is made current so that BeginEdit opens it.
        grid.CurrentCell = grid.Rows(row).Cells(3)
        grid.BeginEdit(False)
        ' The value goes through the editing cell and EndEdit commits it. This cast holds for a
        ' DataGridViewCheckBoxCell, which implements IDataGridViewEditingCell; another cell type
        ' in column 3 would fail it.
        CType(grid.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = done
        grid.EndEdit()
    End Sub
End Class
