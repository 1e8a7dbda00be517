Imports Renterel

''' <summary>The lookup lists and their headings (frmIndex), and a subscriber's wanted-partner criteria (frmMevukash).</summary>
<Collection("UI")>
Public Class IndexTests

    ''' <summary>
    ''' Start opens the main form. The check is registered before btnIndex is clicked, so it runs
    ''' when frmIndex opens.
    ''' </summary>
    Private Sub InIndex(check As Action(Of frmIndex))
        Dim main = Start()
        Expect(Of frmIndex)(check)
        Run(Sub() main.btnIndex.PerformClick())
    End Sub

    ''' <summary>
    ''' This joins cell 1 of every row, for example "לא משנה,חילוני". Comparing one string checks
    ''' both the values and their order.
    ''' </summary>
    Private Function Column(grid As DataGridView) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
    End Function

    <Fact>
    Public Sub ListValuesAreAddedChangedAndDeletedWithTheirRefusals()
        FreshDb()
        ' The subscriber's datId 4 is the value that the delete of row 3 later finds in use.
        AddManuy("אבי", "לוי", 2, 30, datId:=4)
        InIndex(Sub(x)
                    ' This tries an empty value, the existing "לא משנה" and a duplicate "דתי".
                    ' Their messages are gathered by one TakeSaid and checked together, not each
                    ' against its own attempt.
                    x.txtDat.Text = ""
                    x.btnSaveDat.PerformClick()
                    x.txtDat.Text = "לא משנה"
                    x.btnSaveDat.PerformClick()
                    x.txtDat.Text = "דתי"
                    x.btnSaveDat.PerformClick()
                    Dim refusals = TakeSaid()
                    Assert.Contains("שגיאה", refusals) : Assert.Contains("לא ניתן לבצע פעולה זו", refusals) : Assert.Contains("כפילות", refusals)
                    x.txtDat.Text = "חרדי"
                    x.btnSaveDat.PerformClick()
                    ' Only "חרדי" was accepted, so the list is the four existing values plus it,
                    ' at the end.
                    Assert.Equal("לא משנה,חילוני,מסורתי,דתי,חרדי", Column(x.dtgDat))
                    ' Row 4 is the value just added. Updating it renames it in place and keeps its
                    ' position.
                    x.dtgDat.CurrentCell = x.dtgDat.Rows(4).Cells(1)
                    x.txtDat.Text = "חרדי לאומי"
                    x.btnUpdateDat.PerformClick()
                    Assert.Equal("לא משנה,חילוני,מסורתי,דתי,חרדי לאומי", Column(x.dtgDat))
                    x.dtgDat.CurrentCell = x.dtgDat.Rows(3).Cells(1)
                    x.btnDeleteDat.PerformClick()
                    Assert.Contains("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", TakeSaid())
                    x.dtgDat.CurrentCell = x.dtgDat.Rows(2).Cells(1)
                    ' Answers supplies the reply to the next confirmation. No cancels the delete,
                    ' and then Yes removes row 2, "מסורתי".
                    Answers.Enqueue(DialogResult.No)
                    x.btnDeleteDat.PerformClick()
                    Assert.Contains("ביטול מחיקה", TakeSaid())
                    Answers.Enqueue(DialogResult.Yes)
                    x.btnDeleteDat.PerformClick()
                    Assert.Equal("לא משנה,חילוני,דתי,חרדי לאומי", Column(x.dtgDat))
                    x.txtSafa.Text = "צרפתית"
                    x.btnSaveSafa.PerformClick()
                    Assert.Contains("צרפתית", Column(x.dtgSafa))
                    x.dtgSafa.CurrentCell = x.dtgSafa.Rows(4).Cells(1)
                    ' The value is deleted behind the form, so updating the grid's stale row
                    ' throws. Saving "צרפתית" again then succeeds, because the table no longer has
                    ' it.
                    Exec("DELETE FROM tblSafa WHERE Safa = 'צרפתית'")
                    x.txtSafa.Text = "צרפתית חדשה"
                    Assert.ThrowsAny(Of Exception)(Sub() x.btnUpdateSafa.PerformClick())
                    x.txtSafa.Text = "צרפתית"
                    x.btnSaveSafa.PerformClick()
                    Assert.Contains("צרפתית", Column(x.dtgSafa))
                End Sub)
        ' The new card's list is expected without "לא משנה": only the three other remaining
        ' values.
        InNewCard(Sub(c)
                      Assert.Equal("חילוני,דתי,חרדי לאומי", Column(c.dtgDat))
                      Assert.Contains("צרפתית", Column(c.dtgSafa))
                  End Sub)
    End Sub

    <Fact>
    Public Sub HeadingsAreRenamedAndReadBackAtTheNextStart()
        FreshDb()
        InIndex(Sub(x)
                    ' The heading button takes its new text from the value box, and the label
                    ' changes at once.
                    x.txtSafa.Text = "שפה"
                    x.btnKoteretSafa.PerformClick()
                    Assert.Equal("שפה", x.lblSafa.Text)
                    x.txtHaskala.Text = "לימודים"
                    x.btnKoteretHaskala.PerformClick()
                End Sub)
        ' The new language heading is stored in tblKotarot under KoteretId 5.
        Assert.Equal("שפה", Scalar("SELECT Koteret FROM tblKotarot WHERE KoteretId = 5"))
        InNewCard(Sub(c)
                      Assert.Equal("שפה", c.dtgSafa.Columns(1).HeaderText)
                      Assert.Equal("לימודים", c.dtgHaskala.Columns(1).HeaderText)
                  End Sub)
        Dim s = SearchWindow()
        Run(Sub() s.Show())
        Run(Sub()
                Assert.Equal("שפה", s.dtgSafa.Columns(1).HeaderText)
                s.Close()
            End Sub)
        ' The heading is changed directly in the table. The next open of frmIndex shows it, so the
        ' label is read from tblKotarot when the form opens.
        Exec("UPDATE tblKotarot SET Koteret = 'צבע העיניים' WHERE KoteretId = 1")
        InIndex(Sub(x) Assert.Equal("צבע העיניים", x.lblEyes.Text))
    End Sub

    <Fact>
    Public Sub WantedCriteriaAreShownSavedAndUsedByTheSearch()
        FreshDb()
        AddManuy("אבי", "לוי", 2, 30)
        ' אבי wants ages 25–40 and DatIdW 3. Of the candidates, בתיה (35, dat 3) fits, דינה has
        ' dat 2, and הדס is 25.
        Exec("UPDATE tblManuy SET MegilW = 25, AdGilW = 40, DatIdW = 3, RemarkW = 'רק מהמרכז'")
        AddManuy("בתיה", "כץ", 3, 35, datId:=3)
        AddManuy("דינה", "רון", 3, 45, datId:=2)
        AddManuy("הדס", "גל", 3, 25, datId:=3)
        Start()
        Dim s = SearchWindow()
        Run(Sub()
                s.Show()
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(0).Cells(2)
            End Sub)
        Expect(Of frmMevukash)(Sub(w)
                                   Assert.Equal("25", w.lstMegil.Text)
                                   Assert.Equal("40", w.lstAdGil.Text)
                                   Assert.Equal(3, CInt(w.dtgDat.CurrentRow.Cells(0).Value))
                                   Assert.Equal("רק מהמרכז", w.txtRemarkW.Text)
                                   w.lstMegil.Text = "30"
                                   ' Choosing 30 as the lower age rebuilds the upper-age list,
                                   ' which then holds 35 entries.
                                   Assert.Equal(35, w.lstAdGil.Items.Count)
                                   w.lstAdGil.Text = "50"
                                   ' Selecting row 2 of the body grid is saved as GufIdW 3, as
                                   ' asserted below.
                                   w.dtgGuf.CurrentCell = w.dtgGuf.Rows(2).Cells(1)
                                   w.btnUpdate.PerformClick()
                               End Sub)
        Run(Sub() s.btnSaveSearchManuy.PerformClick())
        Assert.Contains("עדכון פרטי המנוי בוצע בהצלחה", TakeSaid())
        Dim r = Query("SELECT * FROM tblManuy WHERE Fname = 'אבי'").Rows(0)
        ' Integers come back as Long, hence 30L. SafaIdW is 1 although the test never touched the
        ' language grid.
        Assert.Equal(30L, r("MegilW")) : Assert.Equal(50L, r("AdGilW"))
        Assert.Equal(3L, r("DatIdW")) : Assert.Equal(3L, r("GufIdW")) : Assert.Equal(1L, r("SafaIdW"))
        Assert.Equal("רק מהמרכז", r("RemarkW"))
        Exec("UPDATE tblManuy SET GufIdW = 2, RemarkW = NULL WHERE Fname = 'אבי'")
        ' The form reopens from the changed table: the lower age stays 30, and the NULL remark
        ' shows as an empty box.
        Expect(Of frmMevukash)(Sub(m)
                                   Assert.Equal("30", m.lstMegil.Text)
                                   Assert.Equal("", m.txtRemarkW.Text)
                               End Sub)
        Run(Sub() s.btnSaveSearchManuy.PerformClick())
        Run(Sub()
                ' With the lower bound now 30, הדס (25) also drops out, so בתיה is the only listed
                ' match.
                s.btnMevukash.PerformClick()
                Assert.Equal("בתיה", s.dtgManuyList.Rows(0).Cells(2).Value)
                Assert.Equal(1, s.dtgManuyList.Rows.Count)
                s.btnMevukash.PerformClick()
                Assert.Equal("אבי", s.dtgManuyList.Rows(0).Cells(2).Value)
                Assert.Equal(1, s.dtgManuyList.Rows.Count)
                s.Close()
            End Sub)
    End Sub
End Class
