' Search form code that filters and acts on members chosen from a set of lookup grids. Each
' criteria grid's CellEnter handler stores the chosen id in shared variables and, for the
' attribute grids, a SQL condition fragment as well, then calls LoadManuy to re-query unless
' KnisaRishonaLeSearch is 1. Choosing a row in dtgManuyList stores ManuyIdChoose, relabels every
' action button with the member's name, and runs single-member queries for the picture, the two
' counts and the e-mail. Action buttons open modal forms and afterwards refresh a count or the
' list. The shared datasets dsSK, dsSC, dsDE and dsMV are cleared before each reuse so that tables
' from earlier fills do not linger.
Partial Public Class frmSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column 1 of the member grid holds the id and columns 2 and 3 hold the name parts. The
    ''' CurrentRow read comes before On Error Resume Next, so it is not covered. Any error after
    ''' that line, including one raised inside the four helper calls that have no handler of their
    ''' own, resumes at the next statement of this handler.
    ''' </summary>
    Private Sub dtgManuyList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgManuyList.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgManuyList.CurrentRow.Index
        On Error Resume Next

        'Put in Varible the ManuyId choosen

        ManuyIdChoose = dtgManuyList.Item(1, intCurrentRowIndex).Value.ToString

        'Write on Labels and Buttons the Username and its fathers
        If ManuyZihuy = True Then
            ' When ManuyZihuy is True the label joins columns 2 and 3 with a space, so "A" and "B"
            ' give "A B". Otherwise it shows column 2 only.
            lblShemManuy.Text = dtgManuyList.Item(2, intCurrentRowIndex).Value.ToString & " " & dtgManuyList.Item(3, intCurrentRowIndex).Value.ToString
        Else
            lblShemManuy.Text = dtgManuyList.Item(2, intCurrentRowIndex).Value.ToString
        End If
        ' Every caption below ends with lblShemManuy.Text, so the label has to be set first.
        btnSaveSearchManuy.Text = "מאפייני חיפוש של " & lblShemManuy.Text
        btnMevukash.Text = "הצג תוצאות למאפייני החיפוש של " & lblShemManuy.Text
        btnManuyShow.Text = "פתח כרטיס של " & lblShemManuy.Text

        btnManuyDelete.Text = "מחק את " & lblShemManuy.Text
        btnEmail.Text = "שלח אי-מייל ל" & lblShemManuy.Text
        btnManuyExtra.Text = "פרטים נוספים של " & lblShemManuy.Text

        ' All four helpers query by ManuyIdChoose, which is set above. SichotManuyMone and
        ' PgishotManuyMone share dsSC, daSC and MaxRowsSC, and each clears them before its own
        ' fill.
        HaaleTmunatManuy()
        SichotManuyMone()
        PgishotManuyMone()
        ManuyEmail()

    End Sub

    ''' <summary>
    ''' Reads the Email column of the chosen member into ManuyEmailForSend. Rows(0) needs at least
    ''' one matching row, otherwise indexing raises an error.
    ''' </summary>
    Private Sub ManuyEmail()
        dsSK.Clear()
        ' OleDb binds parameters by position to each ?, so the "@ManuyId" name is only a label.
        sqlSK = "SELECT ManuyId, Email FROM tblManuy WHERE (((ManuyId)=?))"
        daSK = New OleDb.OleDbDataAdapter(sqlSK, con)
        daSK.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
        daSK.Fill(dsSK, "ManuyEmail")
        ManuyEmailForSend = dsSK.Tables("ManuyEmail").Rows(0).Item("Email")
    End Sub


    ''' <summary>
    ''' Counts tblPgishot rows in which the member appears on either side. With zero rows the
    ''' caption has no number; with 3 rows it becomes "3 " followed by the caption text.
    ''' </summary>
    Private Sub PgishotManuyMone()
        dsSC.Clear()
        sqlSC = "SELECT MaleManuyId,FemaleManuyId FROM tblPgishot WHERE (MaleManuyId = ?) OR (FemaleManuyId = ?)"
        daSC = New OleDb.OleDbDataAdapter(sqlSC, con)
        ' Two parameters in the same order as the two placeholders, both bound to the same id.
        daSC.SelectCommand.Parameters.AddWithValue("@MaleManuyId", ManuyIdChoose)
        daSC.SelectCommand.Parameters.AddWithValue("@FemaleManuyId", ManuyIdChoose)
        daSC.Fill(dsSC, "PgishotMone")
        MaxRowsSC = dsSC.Tables("PgishotMone").Rows.Count
        If MaxRowsSC = 0 Then
            btnPgishot.Text = "פגישות של " & lblShemManuy.Text
        Else
            btnPgishot.Text = MaxRowsSC & " פגישות של " & lblShemManuy.Text
        End If
    End Sub


    ''' <summary>
    ''' Only the row count is used here. For example, 5 rows turn the caption into "5 " plus the
    ''' text, and zero rows leave the number off.
    ''' </summary>
    Private Sub SichotManuyMone()
        dsSC.Clear()
        sqlSC = "SELECT SichaId,ManuyId,Sdate,Stime,Sicha FROM tblSichot WHERE ManuyId = ? ORDER BY Sdate DESC,Stime DESC;"
        daSC = New OleDb.OleDbDataAdapter(sqlSC, con)
        daSC.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
        daSC.Fill(dsSC, "SichotMone")
        MaxRowsSC = dsSC.Tables("SichotMone").Rows.Count
        If MaxRowsSC = 0 Then
            btnSichot.Text = "שיחות עם " & lblShemManuy.Text
        Else
            btnSichot.Text = MaxRowsSC & " שיחות עם " & lblShemManuy.Text
        End If
    End Sub

    ''' <summary>
    ''' The picMain column holds either one of three fixed default file names, which are loaded from
    ''' App_Path() &amp; "Pics/", or any other value, which is passed to Load as it stands.
    ''' </summary>
    Private Sub HaaleTmunatManuy()
        dsSK.Clear()
        sqlSK = "SELECT ManuyId, picMain FROM tblManuy WHERE (((ManuyId)=?))"
        daSK = New OleDb.OleDbDataAdapter(sqlSK, con)
        daSK.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
        daSK.Fill(dsSK, "ManuyPicMain")
        Dim tmpCheck As String = dsSK.Tables("ManuyPicMain").Rows(0).Item("picMain")
        If tmpCheck = "male.jpg" Or tmpCheck = "female.jpg" Or tmpCheck = "NoPic.jpg" Then
            picMain.Load(App_Path() & "Pics/" & tmpCheck)
        Else : picMain.Load(tmpCheck)
        End If

        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        picMain.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Sets ManuyIndicator to 2 and a caption built from the member name before showing frmManuy.
    ''' The card gets this form's size and is centred on screen.
    ''' </summary>
    Private Sub btnManuyShow_Click(sender As Object, e As System.EventArgs) Handles btnManuyShow.Click
        ManuyIndicator = 2
        KoteretManuy = "כרטיס מנוי של " & lblShemManuy.Text
        With frmManuy
            .Text = KoteretManuy
            .Width = Me.Width
            .Height = Me.Height
            .StartPosition = FormStartPosition.CenterScreen
        End With
        frmManuy.ShowDialog()
        ' After the dialog closes the default instance is disposed, so the next access to frmManuy
        ' creates a fresh one. LoadManuy then reloads the list so that changes made in the card
        ' appear.
        frmManuy.Dispose()
        LoadManuy()
    End Sub

    ''' <summary>
    ''' Each hover pair swaps the button image between btnBlue (on leave) and btnGreen (on move) and
    ''' sets a default or hand cursor.
    ''' </summary>
    Private Sub btnManuyShow_MouseLeave(sender As Object, e As System.EventArgs) Handles btnManuyShow.MouseLeave

        btnManuyShow.BackgroundImage = btnBlue.BackgroundImage
        btnManuyShow.Cursor = Cursors.Default
    End Sub

    Private Sub btnManuyShow_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnManuyShow.MouseMove

        btnManuyShow.BackgroundImage = btnGreen.BackgroundImage
        btnManuyShow.Cursor = Cursors.Hand

    End Sub

    ''' <summary>
    ''' Deletion passes through three checks in order: a gender count, then references in
    ''' tblPgishot, then a Yes/No confirmation. Only after all three does the DELETE run.
    ''' </summary>
    Private Sub btnManuyDelete_Click(sender As Object, e As System.EventArgs) Handles btnManuyDelete.Click
        Dim ansr As Long
        dsDE.Clear()
        sqlDE = "SELECT ManuyId,GenderId FROM tblManuy WHERE (GenderId = ?)"
        daDE = New OleDb.OleDbDataAdapter(sqlDE, con)
        daDE.SelectCommand.Parameters.AddWithValue("@GenderId", GenderIdChoose)
        daDE.Fill(dsDE, "CheckKamutBforeDelete")
        MaxRowsDE = dsDE.Tables("CheckKamutBforeDelete").Rows.Count
        ' Only a count of exactly 1 for GenderIdChoose blocks the delete. A count of 2 or more, or
        ' of 0, goes on to the next check.
        If MaxRowsDE = 1 Then
            MsgBox("לא ניתן לבצע מחיקה זו" & vbCrLf &
                   "יש להוסיף מנוי חדש ולאחר מכן למחוק מנוי זה. מסד הנתונים חייב לכלול גבר אחד או אשה אחת", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "שגיאה")
        Else
            dsDE.Clear()
            sqlDE = "SELECT MaleManuyId,FemaleManuyId FROM tblPgishot WHERE (MaleManuyId = ?) OR (FemaleManuyId = ?)"
            daDE = New OleDb.OleDbDataAdapter(sqlDE, con)
            daDE.SelectCommand.Parameters.AddWithValue("@MaleManuyId", ManuyIdChoose)
            daDE.SelectCommand.Parameters.AddWithValue("@FemaleManuyId", ManuyIdChoose)
            daDE.Fill(dsDE, "CheckPgishotBforeDelete")
            MaxRowsDE = dsDE.Tables("CheckPgishotBforeDelete").Rows.Count
            ' Any meeting row that names this member on either side stops the delete.
            If MaxRowsDE > 0 Then
                MsgBox("לא ניתן לבצע מחיקה זו" & vbCrLf &
                   "מנוי זה מופיע ברשימת הפגישות", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "שגיאה")
            Else
                ansr = MsgBox("אזהרה" & vbCrLf & vbCrLf &
                              "פעולה זו תבצע מחיקה של :" & vbCrLf &
                              lblShemManuy.Text & vbCrLf & vbCrLf &
                              "ממסד הנתונים" & vbCrLf & vbCrLf &
                              "האם לבצע את הפעולה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                ' 7 is MsgBoxResult.No. Any other answer goes ahead with the delete.
                If ansr = 7 Then
                    MsgBox("פעולת מחיקת המנוי בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
                Else
                    dsDE.Clear()
                    ' The DELETE is placed in the adapter's select command, and Fill executes it.
                    ' It returns no rows into "MechakManuy".
                    sqlDE = "DELETE FROM tblManuy WHERE ManuyId = ?"
                    daDE = New OleDb.OleDbDataAdapter(sqlDE, con)
                    daDE.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
                    daDE.Fill(dsDE, "MechakManuy")
                    MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
                    ' Reloads the list so the deleted member disappears from the grid.
                    LoadManuy()

                End If
            End If
        End If
    End Sub

    Private Sub btnManuyDelete_MouseLeave(sender As Object, e As System.EventArgs) Handles btnManuyDelete.MouseLeave

        btnManuyDelete.BackgroundImage = btnBlue.BackgroundImage
        btnManuyDelete.Cursor = Cursors.Default
    End Sub

    Private Sub btnManuyDelete_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnManuyDelete.MouseMove

        btnManuyDelete.BackgroundImage = btnGreen.BackgroundImage
        btnManuyDelete.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Hands the same Image object to frmPicSingle and shows that form modally.
    ''' </summary>
    Private Sub picMain_Click(sender As Object, e As System.EventArgs) Handles picMain.Click
        frmPicSingle.picMain.Image = picMain.Image
        frmPicSingle.ShowDialog()
    End Sub

    Private Sub picMain_MouseLeave(sender As Object, e As System.EventArgs) Handles picMain.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub picMain_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picMain.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Loads the member's stored search criteria (the W columns) and moves each criteria grid to
    ''' the row whose column 0 equals the stored id. Setting CurrentCell raises that grid's
    ''' CellEnter, which updates the matching *Choose variables and may call LoadManuy once per
    ''' grid.
    ''' </summary>
    Private Sub btnMevukash_Click(sender As Object, e As System.EventArgs) Handles btnMevukash.Click
        dsMV.Clear()
        sqlMV = "SELECT ManuyId,MegilW,AdGilW,MishpachtiIdW,MotzaIdW,SafaIdW,DatIdW,HaskalaIdW,GufIdW,RemarkW FROM tblManuy WHERE ManuyId = ?"
        daMV = New OleDb.OleDbDataAdapter(sqlMV, con)
        daMV.SelectCommand.Parameters.AddWithValue("@ManuyId", ManuyIdChoose)
        daMV.Fill(dsMV, "MevukashWanted")
        ' Setting lstMegil first can raise its SelectedIndexChanged, and LoadAdGil then resets
        ' lstAdGil to the same value. lstAdGil must therefore be set after lstMegil, or the stored
        ' upper age would be overwritten.
        lstMegil.Text = dsMV.Tables("MevukashWanted").Rows(0).Item("MegilW")
        lstAdGil.Text = dsMV.Tables("MevukashWanted").Rows(0).Item("AdGilW")

        Dim C As Integer
        Dim rowGender As DataGridViewRow
        Dim rowMishpachti As DataGridViewRow
        Dim rowMotza As DataGridViewRow
        Dim rowSafa As DataGridViewRow
        Dim rowDat As DataGridViewRow
        Dim rowHaskala As DataGridViewRow
        Dim rowGuf As DataGridViewRow
        Dim rowOtherGender As DataGridViewRow
        ' Gender is not read from the stored row. When GenderIdChoose is 2 the row with id 3 is
        ' chosen, and for any other value the row with id 2 is chosen.
        If GenderIdChoose = 2 Then
            C = 0
            ' C counts the row index alongside For Each, and the loop variable itself is unused.
            ' Exit For stops at the first match, and when nothing matches the current cell stays
            ' where it was.
            For Each rowGender In dtgGender.Rows
                If dtgGender.Rows(C).Cells(0).Value = 3 Then
                    dtgGender.CurrentCell = dtgGender.Rows(C).Cells(1)
                    dtgGender.Select()
                    Exit For
                End If
                C = C + 1
            Next
        Else
            C = 0
            For Each rowOtherGender In dtgGender.Rows
                If dtgGender.Rows(C).Cells(0).Value = 2 Then
                    dtgGender.CurrentCell = dtgGender.Rows(C).Cells(1)
                    dtgGender.Select()
                    Exit For
                End If
                C = C + 1
            Next
        End If

        C = 0
        For Each rowMishpachti In dtgMishpachti.Rows
            ' The late-bound = compares the grid cell with the DataRow item, so 4 equals 4
            ' whatever their boxed types.
            If dtgMishpachti.Rows(C).Cells(0).Value = dsMV.Tables("MevukashWanted").Rows(0).Item("MishpachtiIdW") Then
                dtgMishpachti.CurrentCell = dtgMishpachti.Rows(C).Cells(1)
                dtgMishpachti.Select()
                Exit For
            End If
            C = C + 1
        Next

        C = 0
        For Each rowMotza In dtgMotza.Rows
            If dtgMotza.Rows(C).Cells(0).Value = dsMV.Tables("MevukashWanted").Rows(0).Item("MotzaIdW") Then
                dtgMotza.CurrentCell = dtgMotza.Rows(C).Cells(1)
                dtgMotza.Select()
                Exit For
            End If
            C = C + 1
        Next

        C = 0
        For Each rowSafa In dtgSafa.Rows
            If dtgSafa.Rows(C).Cells(0).Value = dsMV.Tables("MevukashWanted").Rows(0).Item("SafaIdW") Then
                dtgSafa.CurrentCell = dtgSafa.Rows(C).Cells(1)
                dtgSafa.Select()
                Exit For
            End If
            C = C + 1
        Next

        C = 0
        For Each rowDat In dtgDat.Rows
            If dtgDat.Rows(C).Cells(0).Value = dsMV.Tables("MevukashWanted").Rows(0).Item("DatIdW") Then
                dtgDat.CurrentCell = dtgDat.Rows(C).Cells(1)
                dtgDat.Select()
                Exit For
            End If
            C = C + 1
        Next

        C = 0
        For Each rowHaskala In dtgHaskala.Rows
            If dtgHaskala.Rows(C).Cells(0).Value = dsMV.Tables("MevukashWanted").Rows(0).Item("HaskalaIdW") Then
                dtgHaskala.CurrentCell = dtgHaskala.Rows(C).Cells(1)
                dtgHaskala.Select()
                Exit For
            End If
            C = C + 1
        Next

        C = 0
        For Each rowGuf In dtgGuf.Rows
            If dtgGuf.Rows(C).Cells(0).Value = dsMV.Tables("MevukashWanted").Rows(0).Item("GufIdW") Then
                dtgGuf.CurrentCell = dtgGuf.Rows(C).Cells(1)
                dtgGuf.Select()
                Exit For
            End If
            C = C + 1
        Next
    End Sub
    Private Sub btnMevukash_MouseLeave(sender As Object, e As System.EventArgs) Handles btnMevukash.MouseLeave

        btnMevukash.BackgroundImage = btnBlue.BackgroundImage
        btnMevukash.Cursor = Cursors.Default
    End Sub

    Private Sub btnMevukash_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMevukash.MouseMove

        btnMevukash.BackgroundImage = btnGreen.BackgroundImage
        btnMevukash.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Fills the lower-age list with 18 to 64 inclusive, 47 entries, and selects 18.
    ''' </summary>
    Private Sub LoadGilaim()

        lstMegil.Items.Clear()
        For I As Integer = 18 To 64
            lstMegil.Items.Add(I)
        Next
        lstMegil.Text = 18

    End Sub
    ''' <summary>
    ''' The upper list starts at the current lower age, so the range cannot be inverted. With a
    ''' lower age of 30 it holds 30 to 64 (35 entries) and selects 30. A lower age above 64 gives an
    ''' empty list, and non-numeric text gives Val 0.
    ''' </summary>
    Private Sub LoadAdGil()

        lstAdGil.Items.Clear()
        For I As Integer = Val(lstMegil.Text) To 64
            lstAdGil.Items.Add(I)
        Next
        lstAdGil.Text = lstMegil.Text

    End Sub
    ''' <summary>
    ''' Rebuilding the upper list sets lstAdGil.Text, which can raise lstAdGil_SelectedIndexChanged
    ''' and so reload the member list.
    ''' </summary>
    Private Sub lstMegil_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstMegil.SelectedIndexChanged
        Megil = lstMegil.Text
        Call LoadAdGil()

    End Sub
    ''' <summary>
    ''' While KnisaRishonaLeSearch is 1, AdGil is forced to 64 whatever was selected and no reload
    ''' happens. Otherwise the list is reloaded with the new range.
    ''' </summary>
    Private Sub lstAdGil_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstAdGil.SelectedIndexChanged
        AdGil = lstAdGil.Text
        If KnisaRishonaLeSearch = 1 Then
            AdGil = 64
        Else
            LoadManuy()
        End If


    End Sub
    ''' <summary>
    ''' Selects the first gender row. Setting CurrentCell raises dtgGender_CellEnter.
    ''' </summary>
    Private Sub GenderClick()
        dtgGender.MultiSelect = False
        dtgGender.CurrentCell = dtgGender.Rows(0).Cells(1)
        dtgGender.Select()
    End Sub

    ''' <summary>
    ''' Stores the gender id and name. Unlike the attribute grids, it builds no SQL fragment.
    ''' </summary>
    Private Sub dtgGender_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGender.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgGender.CurrentRow.Index

        'Put in Varible the GenderId choosen

        GenderIdChoose = dtgGender.Item(0, intCurrentRowIndex).Value.ToString
        GenderNameChoose = dtgGender.Item(1, intCurrentRowIndex).Value.ToString

        'Load Manuy List of the choosen Gender 

        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If

    End Sub
    ''' <summary>
    ''' Binds the lookup table to the grid. Column 0, the id, is hidden, and column 1 takes the grid
    ''' width minus 80.
    ''' </summary>
    Private Sub LoadMishpachti()

        dsMP.Clear()
        sqlMP = "SELECT MishpachtiId,Mishpachti FROM tblMishpachti"
        daMP = New OleDb.OleDbDataAdapter(sqlMP, con)
        daMP.Fill(dsMP, "MishpachtiList")
        With dtgMishpachti
            .DataSource = dsMP.Tables("MishpachtiList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "מצב משפחתי"
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    ''' <summary>
    ''' Builds the condition fragment that LoadManuy can combine with the others. The trailing space
    ''' lets fragments be joined directly.
    ''' </summary>
    Private Sub dtgMishpachti_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMishpachti.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgMishpachti.CurrentRow.Index

        'Put in Varible the MishpachtiId choosen

        MishpachtiIdChoose = dtgMishpachti.Item(0, intCurrentRowIndex).Value.ToString
        MishpachtiNameChoose = dtgMishpachti.Item(1, intCurrentRowIndex).Value.ToString
        ' The sentinel row gives a condition true for every row whose value differs from that
        ' sentinel text. Any other name gives an equality with single quotes doubled, so O'Neil
        ' becomes 'O''Neil'.
        If MishpachtiNameChoose = "לא משנה" Then
            MishpachtiNameChoose = "(Mishpachti <> 'לא משנה') "
        Else : MishpachtiNameChoose = "(Mishpachti = '" & Replace(MishpachtiNameChoose, "'", "''") & "') "
        End If

        'Load Manuy List of the choosen Mishpachti

        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If

    End Sub
    ''' <summary>
    ''' Moves to row 0. Setting CurrentCell raises dtgMishpachti_CellEnter, which rebuilds the
    ''' fragment.
    ''' </summary>
    Private Sub MishpachtiClick()
        dtgMishpachti.MultiSelect = False
        dtgMishpachti.CurrentCell = dtgMishpachti.Rows(0).Cells(1)
        dtgMishpachti.Select()
    End Sub
    ''' <summary>
    ''' Uses the same sentinel and quoting scheme as dtgMishpachti_CellEnter, producing a condition
    ''' on the Motza column in MotzaNameChoose.
    ''' </summary>
    Private Sub dtgMotza_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgMotza.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgMotza.CurrentRow.Index

        'Put in Varible the MotzaId choosen

        MotzaIdChoose = dtgMotza.Item(0, intCurrentRowIndex).Value.ToString
        MotzaNameChoose = dtgMotza.Item(1, intCurrentRowIndex).Value.ToString
        If MotzaNameChoose = "לא משנה" Then
            MotzaNameChoose = "(Motza <> 'לא משנה') "
        Else : MotzaNameChoose = "(Motza = '" & Replace(MotzaNameChoose, "'", "''") & "') "
        End If

        'Load Manuy List of the choosen Motza
        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme to build a condition on the Safa column in SafaNameChoose.
    ''' </summary>
    Private Sub dtgSafa_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgSafa.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgSafa.CurrentRow.Index

        'Put in Varible the SafaId choosen

        SafaIdChoose = dtgSafa.Item(0, intCurrentRowIndex).Value.ToString
        SafaNameChoose = dtgSafa.Item(1, intCurrentRowIndex).Value.ToString
        If SafaNameChoose = "לא משנה" Then
            SafaNameChoose = "(Safa <> 'לא משנה') "
        Else : SafaNameChoose = "(Safa = '" & Replace(SafaNameChoose, "'", "''") & "') "
        End If

        'Load Manuy List of the choosen Safa
        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme to build a condition on the Dat column in DatNameChoose.
    ''' </summary>
    Private Sub dtgDat_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgDat.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgDat.CurrentRow.Index

        'Put in Varible the DatId choosen

        DatIdChoose = dtgDat.Item(0, intCurrentRowIndex).Value.ToString
        DatNameChoose = dtgDat.Item(1, intCurrentRowIndex).Value.ToString
        If DatNameChoose = "לא משנה" Then
            DatNameChoose = "(Dat <> 'לא משנה') "
        Else : DatNameChoose = "(Dat = '" & Replace(DatNameChoose, "'", "''") & "') "
        End If

        'Load Manuy List of the choosen Dat
        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme to build a condition on the Haskala column in HaskalaNameChoose.
    ''' </summary>
    Private Sub dtgHaskala_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHaskala.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgHaskala.CurrentRow.Index

        'Put in Varible the HaskalaId choosen

        HaskalaIdChoose = dtgHaskala.Item(0, intCurrentRowIndex).Value.ToString
        HaskalaNameChoose = dtgHaskala.Item(1, intCurrentRowIndex).Value.ToString
        If HaskalaNameChoose = "לא משנה" Then
            HaskalaNameChoose = "(Haskala <> 'לא משנה') "
        Else : HaskalaNameChoose = "(Haskala = '" & Replace(HaskalaNameChoose, "'", "''") & "') "
        End If

        'Load Manuy List of the choosen Haskala
        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme to build a condition on the Guf column in GufNameChoose.
    ''' </summary>
    Private Sub dtgGuf_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGuf.CellEnter
        Dim intCurrentRowIndex As Integer
        intCurrentRowIndex = dtgGuf.CurrentRow.Index

        'Put in Varible the GufId choosen


        GufIdChoose = dtgGuf.Item(0, intCurrentRowIndex).Value.ToString
        GufNameChoose = dtgGuf.Item(1, intCurrentRowIndex).Value.ToString
        If GufNameChoose = "לא משנה" Then
            GufNameChoose = "(Guf <> 'לא משנה') "
        Else : GufNameChoose = "(Guf = '" & Replace(GufNameChoose, "'", "''") & "') "
        End If

        'Load Manuy List of the choosen Guf
        If KnisaRishonaLeSearch = 1 Then
        Else
            LoadManuy()
        End If
    End Sub
    ''' <summary>
    ''' The caption already holds the member name set in dtgManuyList_CellEnter, and it becomes both
    ''' the form title and its header label.
    ''' </summary>
    Private Sub btnSaveSearchManuy_Click(sender As Object, e As System.EventArgs) Handles btnSaveSearchManuy.Click
        With frmMevukash
            .Text = btnSaveSearchManuy.Text
            .lblKoteret.Text = btnSaveSearchManuy.Text
        End With
        frmMevukash.ShowDialog()
    End Sub
    Private Sub btnSaveSearchManuy_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSaveSearchManuy.MouseLeave

        btnSaveSearchManuy.BackgroundImage = btnBlue.BackgroundImage
        btnSaveSearchManuy.Cursor = Cursors.Default
    End Sub
    Private Sub btnSaveSearchManuy_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSaveSearchManuy.MouseMove

        btnSaveSearchManuy.BackgroundImage = btnGreen.BackgroundImage
        btnSaveSearchManuy.Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Recounts after the dialog closes so the caption shows the current number of rows.
    ''' </summary>
    Private Sub btnSichot_Click(sender As Object, e As System.EventArgs) Handles btnSichot.Click
        frmSichot.ShowDialog()
        SichotManuyMone()
    End Sub
    Private Sub btnSichot_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSichot.MouseLeave

        btnSichot.BackgroundImage = btnBlue.BackgroundImage
        btnSichot.Cursor = Cursors.Default
    End Sub
    Private Sub btnSichot_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSichot.MouseMove

        btnSichot.BackgroundImage = btnGreen.BackgroundImage
        btnSichot.Cursor = Cursors.Hand
    End Sub
    Private Sub btnPgishot_Click(sender As Object, e As System.EventArgs) Handles btnPgishot.Click
        ' Sets PgishotTypeIndicator to 2 before opening the list, and recounts afterwards.
        PgishotTypeIndicator = 2
        frmPgishotList.ShowDialog()
        PgishotManuyMone()
    End Sub
    Private Sub btnPgishot_MouseLeave(sender As Object, e As System.EventArgs) Handles btnPgishot.MouseLeave

        btnPgishot.BackgroundImage = btnBlue.BackgroundImage
        btnPgishot.Cursor = Cursors.Default
    End Sub
    Private Sub btnPgishot_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnPgishot.MouseMove

        btnPgishot.BackgroundImage = btnGreen.BackgroundImage
        btnPgishot.Cursor = Cursors.Hand
    End Sub

    Private Sub btnEmail_Click(sender As Object, e As System.EventArgs) Handles btnEmail.Click
        ' Sets EmailIndicator to 1 and prefills the subject with fixed text plus the member name
        ' before showing the form.
        EmailIndicator = 1
        frmEmail.txtSubject.Text = "הודעה עבור " & lblShemManuy.Text
        frmEmail.ShowDialog()
    End Sub

    Private Sub btnEmail_MouseLeave(sender As Object, e As System.EventArgs) Handles btnEmail.MouseLeave

        btnEmail.BackgroundImage = btnBlue.BackgroundImage
        btnEmail.Cursor = Cursors.Default
    End Sub

    Private Sub btnEmail_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnEmail.MouseMove

        btnEmail.BackgroundImage = btnGreen.BackgroundImage
        btnEmail.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Resets the age range and moves the criteria grids to their default rows. Each move can raise
    ''' a CellEnter that reloads the list, so the wait cursor is shown for the whole reset.
    ''' </summary>
    Private Sub btnShowAll_Click(sender As Object, e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor

        ' Setting 18 can rebuild the upper list starting at 18, so 64 is set afterwards to widen
        ' the range again.
        lstMegil.Text = 18
        lstAdGil.Text = 64
        MishpachtiClick()
        MotzaClick()
        SafaClick()
        HaskalaClick()
        GufClick()
        DatClick()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnManuyExtra_Click(sender As Object, e As System.EventArgs) Handles btnManuyExtra.Click
        ' Shows frmManuyExtra modally and refreshes nothing afterwards.
        frmManuyExtra.ShowDialog()
    End Sub
End Class
