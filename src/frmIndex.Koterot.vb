' Event handlers on the index form that maintain lookup lists and their headings in an OleDb
' database. Seven heading buttons each rewrite one fixed row of tblKotarot (KoteretId 1 to 7) from
' the matching text box through a fill, edit and Update cycle, then copy the text into the
' matching label and call the matching Load routine. The eyes delete button checks tblManuy for
' references to EyesIdChoose, asks for confirmation and then deletes from tbleyes. All handlers
' share the class-level connection con and the class-level adapters, datasets and SQL strings, and
' each one opens con itself, so con must be closed when a handler starts or Open throws.
Imports System.Data.OleDb
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Partial Public Class frmIndex
    Inherits System.Windows.Forms.Form

#Region "הגדרות קבועות לטבלת מיון שיערות וגבות-עיניים"
    ''' <summary>
    ''' Deletes the eye entry held in EyesIdChoose. txtEyes only gates the action, while the row
    ''' removed and the name shown in the confirmation come from EyesIdChoose and EyesNameChoose.
    ''' </summary>
    Private Sub btnDeleteEyes_Click(sender As Object, e As EventArgs) Handles btnDeleteEyes.Click
        ''''מחיקה
        If txtEyes.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtEyes.Text) Then
            ' The prompt names the field by the current heading in lblEyes, which
            ' btnKoteretEyes_Click may already have changed.
            MsgBox("יש להקליד " & lblEyes.Text, MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtEyes.Focus()
            Exit Sub
        Else
            '''''ראשית בדיקה האם קיימת רשומה זו בטבלה ובאם כן אסור למחוק
            con.Open()
            Try
                ' Clearing the shared ds empties all of its tables, so the count below reflects
                ' only this query and not rows left over from an earlier fill.
                ds.Clear()
                ' EyesIdChoose is joined into the SQL unquoted, so it must hold a numeric id. For
                ' example, an id of 4 gives WHERE EyesId = 4.
                sql = "SELECT EyesId FROM tblManuy WHERE EyesId = " & EyesIdChoose
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "EyesCheck")
                MaxRows = ds.Tables("EyesCheck").Rows.Count
                ' Any reference blocks the delete. If two tblManuy rows carry EyesId 4, MaxRows is
                ' 2 and the handler stops without touching tbleyes.
                If MaxRows > 0 Then
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "מחיקה")
                    con.Close()
                    txtEyes.Focus()
                    Exit Sub
                End If
                ' The confirmation text is built line by line with vbCrLf and shows
                ' EyesNameChoose, which must match EyesIdChoose for the prompt to describe the row
                ' actually deleted.
                Dim ms As String
                Dim Result As Int64
                ms = ""
                ms += vbCrLf
                ms += "פעולה זו תבצע מחיקה של" & vbCrLf
                ms += "צבע עיניים: " + EyesNameChoose + vbCrLf
                ms += vbCrLf
                ms += "האם לבצע פעולה זו" + vbCrLf
                ms += vbCrLf
                Result = MsgBox(ms, MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "מחיקה")
                If Result = MsgBoxResult.Yes Then
                    dsEY.Clear()
                    ' The DELETE runs when Fill executes the adapter's select command. It returns
                    ' no result set, so nothing is loaded into dsEY.
                    sqlEY = "DELETE FROM tbleyes WHERE eyesId = " & EyesIdChoose
                    daEY = New OleDbDataAdapter(sqlEY, con)
                    daEY.Fill(dsEY, "Mechakeyes")
                Else
                    ' Cancelling closes con before the message and exits with tbleyes untouched.
                    con.Close()
                    MsgBox("פעולת המחיקה בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
                    Exit Sub
                End If
                ' Only after a confirmed delete does the handler show the success message, set the
                ' shared YeshShinuy flag to 1 and call LoadEyes, with con already closed.
                con.Close()
                MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
                YeshShinuy = 1
                LoadEyes()
            Finally
                ' Closing an already closed OleDbConnection does nothing, so the earlier Close
                ' calls on each exit path and this one do not conflict.
                con.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the heading stored in tblKotarot row 1 and shows it in lblEyes. The six handlers
    ''' below repeat this with ids 2 to 7 and their own text box, label and Load routine.
    ''' </summary>
    Private Sub btnKoteretEyes_Click(sender As Object, e As EventArgs) Handles btnKoteretEyes.Click
        If txtEyes.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtEyes.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtEyes.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                ' KoteretId is selected along with Koteret because OleDbCommandBuilder needs a key
                ' column in the select to generate the UPDATE command.
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 1"
                daKT = New OleDbDataAdapter(sqlKT, con)
                ' Each handler fills its own table name in the shared dsKT, so headings edited by
                ' different buttons never share a DataTable.
                daKT.Fill(dsKT, "KotereteyesIdkun")
                ' Creating the builder attaches it to daKT. The variable itself is never read, and
                ' Update uses the commands the builder generates.
                Dim cmd As New OleDbCommandBuilder(daKT)
                ' Rows(0) assumes row 1 exists. If it does not, this throws, Finally closes con,
                ' and the label and text box stay unchanged.
                dsKT.Tables("KotereteyesIdkun").Rows(0)("Koteret") = txtEyes.Text
                daKT.Update(dsKT, "KotereteyesIdkun")
                con.Close()
                ' The label is updated only after Update has written the new heading to the
                ' database.
                lblEyes.Text = txtEyes.Text
                ' Clearing the box means a second click without new text hits the empty-text
                ' message.
                txtEyes.Text = ""
                LoadEyes()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same cycle as btnKoteretEyes_Click for tblKotarot row 2, shown in lblHairType and followed
    ''' by LoadHairType.
    ''' </summary>
    Private Sub btnKoteretHairType_Click(sender As Object, e As EventArgs) Handles btnKoteretHairType.Click
        If txtHairType.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtHairType.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtHairType.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 2"
                daKT = New OleDbDataAdapter(sqlKT, con)
                daKT.Fill(dsKT, "KoteretHairTypeIdkun")
                Dim cmd As New OleDbCommandBuilder(daKT)
                dsKT.Tables("KoteretHairTypeIdkun").Rows(0)("Koteret") = txtHairType.Text
                daKT.Update(dsKT, "KoteretHairTypeIdkun")
                con.Close()
                lblHairType.Text = txtHairType.Text
                txtHairType.Text = ""
                LoadHairType()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same cycle for tblKotarot row 3, shown in lblHairColor and followed by LoadHairColor.
    ''' </summary>
    Private Sub btnKoteretHairColor_Click(sender As Object, e As EventArgs) Handles btnKoteretHairColor.Click
        If txtHairColor.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtHairColor.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtHairColor.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 3"
                daKT = New OleDbDataAdapter(sqlKT, con)
                daKT.Fill(dsKT, "KoteretHairColorIdkun")
                Dim cmd As New OleDbCommandBuilder(daKT)
                dsKT.Tables("KoteretHairColorIdkun").Rows(0)("Koteret") = txtHairColor.Text
                daKT.Update(dsKT, "KoteretHairColorIdkun")
                con.Close()
                lblHairColor.Text = txtHairColor.Text
                txtHairColor.Text = ""
                LoadHairColor()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same cycle for tblKotarot row 4, shown in lblGuf and followed by LoadGuf.
    ''' </summary>
    Private Sub btnKoteretGuf_Click(sender As Object, e As EventArgs) Handles btnKoteretGuf.Click
        If txtGuf.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtGuf.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtGuf.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 4"
                daKT = New OleDbDataAdapter(sqlKT, con)
                daKT.Fill(dsKT, "KoteretGufIdkun")
                Dim cmd As New OleDbCommandBuilder(daKT)
                dsKT.Tables("KoteretGufIdkun").Rows(0)("Koteret") = txtGuf.Text
                daKT.Update(dsKT, "KoteretGufIdkun")
                con.Close()
                lblGuf.Text = txtGuf.Text
                txtGuf.Text = ""
                LoadGuf()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                con.Close()
            End Try
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Same cycle for tblKotarot row 5, shown in lblSafa and followed by LoadSafa.
    ''' </summary>
    Private Sub btnKoteretSafa_Click(sender As Object, e As EventArgs) Handles btnKoteretSafa.Click
        If txtSafa.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtSafa.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtSafa.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                ' Only the id in this select, the table name and the controls differ from the
                ' other heading handlers. Changing the id changes which heading row is rewritten.
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 5"
                daKT = New OleDbDataAdapter(sqlKT, con)
                daKT.Fill(dsKT, "KoteretSafaIdkun")
                Dim cmd As New OleDbCommandBuilder(daKT)
                dsKT.Tables("KoteretSafaIdkun").Rows(0)("Koteret") = txtSafa.Text
                daKT.Update(dsKT, "KoteretSafaIdkun")
                con.Close()
                lblSafa.Text = txtSafa.Text
                txtSafa.Text = ""
                LoadSafa()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same cycle for tblKotarot row 6, shown in lblDat and followed by LoadDat.
    ''' </summary>
    Private Sub btnKoteretDat_Click(sender As Object, e As EventArgs) Handles btnKoteretDat.Click
        If txtDat.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtDat.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtDat.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 6"
                daKT = New OleDbDataAdapter(sqlKT, con)
                daKT.Fill(dsKT, "KoteretDatIdkun")
                Dim cmd As New OleDbCommandBuilder(daKT)
                dsKT.Tables("KoteretDatIdkun").Rows(0)("Koteret") = txtDat.Text
                daKT.Update(dsKT, "KoteretDatIdkun")
                con.Close()
                lblDat.Text = txtDat.Text
                txtDat.Text = ""
                LoadDat()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                con.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same cycle for tblKotarot row 7, shown in lblHaskala and followed by LoadHaskala.
    ''' </summary>
    Private Sub btnKoteretHaskala_Click(sender As Object, e As EventArgs) Handles btnKoteretHaskala.Click
        If txtHaskala.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "לא ניתן לבצע פעולה זו")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtHaskala.Text) Then
            MsgBox("יש להקליד כותרת חדשה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Critical, "שגיאה")
            txtHaskala.Focus()
            Exit Sub
        Else
            con.Open()
            Try
                sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot WHERE KoteretId = 7"
                daKT = New OleDbDataAdapter(sqlKT, con)
                daKT.Fill(dsKT, "KoteretHaskalaIdkun")
                Dim cmd As New OleDbCommandBuilder(daKT)
                dsKT.Tables("KoteretHaskalaIdkun").Rows(0)("Koteret") = txtHaskala.Text
                daKT.Update(dsKT, "KoteretHaskalaIdkun")
                con.Close()
                lblHaskala.Text = txtHaskala.Text
                txtHaskala.Text = ""
                LoadHaskala()
                MsgBox("החלפת הכותרת בוצעה בהצלחה", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.Information, "שינוי כותרת")
            Finally
                ' As in every handler, this Finally also covers the exception path, where the
                ' earlier Close was skipped.
                con.Close()
            End Try
        End If
    End Sub

End Class
