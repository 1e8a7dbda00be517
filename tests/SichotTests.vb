Imports Renterel

''' <summary>A subscriber's calls (frmSichot) and further details (frmManuyExtra), opened from the search window.</summary>
<Collection("UI")>
Public Class SichotTests

    ''' <summary>
    ''' Fills the time and text of one call and saves it; the date is left as the window has it.
    ''' </summary>
    Private Sub AddSicha(w As frmSichot, text As String, time As String)
        w.txtStime.Text = time
        w.txtSicha.Text = text
        w.btnSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Column 4 holds each call's text; the texts are joined in grid order, so an empty grid gives
    ''' an empty string and the first item is the top row.
    ''' </summary>
    Private Function Calls(w As frmSichot) As String
        Return String.Join(",", w.dtgSichot.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(4).Value)))
    End Function

    <Fact>
    Public Sub CallsAreAddedNewestFirstForEachSubscriberAndCounted()
        FreshDb()
        AddManuy("אבי", "לוי", 2, 30) : AddManuy("בתיה", "כץ", 3, 25)
        Start()
        Dim s = SearchWindow()
        Run(Sub()
                s.Show()
                ' Making a cell of the first row current selects אבי לוי, whose calls btnSichot
                ' then opens.
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(0).Cells(2)
            End Sub)
        Expect(Of frmSichot)(Sub(w)
                                 Assert.Equal("שיחות עם אבי לוי", w.Text)
                                 AddSicha(w, "", "09:00")
                                 Assert.Contains("יש לכתוב את תוכן השיחה", TakeSaid())
                                 ' Only the first call is dated 31 January 2026; the second is
                                 ' saved dated today, so the window puts its date back to today
                                 ' after a save, and the call added later is listed first.
                                 w.txtSdate.Value = New Date(2026, 1, 31)
                                 AddSicha(w, "שיחת היכרות", "09:00")
                                 AddSicha(w, "קבענו פגישה", "11:30")
                                 Assert.Equal("קבענו פגישה,שיחת היכרות", Calls(w))
                                 Assert.Equal(Format(Today, "dd/MM/yyyy"), w.dtgSichot.Rows(0).Cells(2).FormattedValue)
                                 Assert.Equal("31/01/2026", w.dtgSichot.Rows(1).Cells(2).FormattedValue)
                                 Assert.Equal("11:30", w.dtgSichot.Rows(0).Cells(3).FormattedValue)
                             End Sub)
        Run(Sub() s.btnSichot.PerformClick())
        Run(Sub()
                Assert.Equal("2 שיחות עם אבי לוי", s.btnSichot.Text)
                ' Moving the current cell in dtgGender to its second row makes בתיה כץ the
                ' subscriber, whose call list starts empty.
                s.dtgGender.CurrentCell = s.dtgGender.Rows(1).Cells(1)
            End Sub)
        Expect(Of frmSichot)(Sub(w)
                                 Assert.Equal("", Calls(w))
                                 AddSicha(w, "שיחה עם בתיה", "10:00")
                             End Sub)
        Run(Sub() s.btnSichot.PerformClick())
        Run(Sub()
                Assert.Equal("1 שיחות עם בתיה כץ", s.btnSichot.Text)
                s.Close()
            End Sub)
        ' COUNT(*) comes back from SQLite as a 64-bit integer, hence 2L; the call added for בתיה
        ' is not counted under ManuyId 1.
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM tblSichot WHERE ManuyId = 1"))
    End Sub

    <Fact>
    Public Sub FurtherDetailsHideTheIdentifyingOnesWhileTheBoxIsUnticked()
        FreshDb()
        AddManuy("אבי", "לוי", 2, 30, email:="avi@example.com")
        Start()
        Dim s = SearchWindow()
        Run(Sub()
                s.Show()
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(0).Cells(2)
            End Sub)
        ' Registered after the row is chosen and before btnManuyExtra is clicked; with the box
        ' ticked the text carries the surname and email along with the other details.
        Expect(Of frmManuyExtra)(Sub(x)
                                     Assert.Equal("פרטים נוספים של אבי לוי", x.Text)
                                     Assert.Contains("לוי", x.txtPratim.Text)
                                     Assert.Contains("avi@example.com", x.txtPratim.Text)
                                     Assert.Contains("מהנדס", x.txtPratim.Text)
                                     Assert.Contains("טיולים", x.txtPratim.Text)
                                 End Sub)
        Run(Sub() s.btnManuyExtra.PerformClick())
        Run(Sub()
                s.chkZihuy.Checked = False
                ' A different cell of the same row, so the current cell changes while the
                ' subscriber stays אבי.
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(0).Cells(3)
            End Sub)
        ' Unticked, the caption drops the surname, and the surname, phone and street leave the
        ' text while the city stays.
        Expect(Of frmManuyExtra)(Sub(x)
                                     Assert.Equal("פרטים נוספים של אבי", x.Text)
                                     Assert.DoesNotContain("לוי", x.txtPratim.Text)
                                     Assert.DoesNotContain("050-1234567", x.txtPratim.Text)
                                     Assert.DoesNotContain("הרצל", x.txtPratim.Text)
                                     Assert.Contains("אשדוד", x.txtPratim.Text)
                                 End Sub)
        Run(Sub()
                s.btnManuyExtra.PerformClick()
                s.chkZihuy.Checked = True
                s.Close()
            End Sub)
    End Sub
End Class
