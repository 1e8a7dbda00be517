''' <summary>
''' Lets the user pick a destination folder, then copies the Renterel.mdb database and the Pics
''' folder from App_Path() into a new time-stamped subfolder there. The backup button is disabled on
''' load and whenever the destination text is empty. The text box itself is disabled, so the path
''' can only be set through the folder dialog.
''' </summary>
Public Class frmGibuy

    Private Sub btnDirectoryChoose_Click(sender As System.Object, e As System.EventArgs) Handles btnDirectoryChoose.Click
        Dim fldrBrowser As New FolderBrowserDialog
        With fldrBrowser
            .Description = "בחר תיקיית יעד לגיבוי"
            .ShowNewFolderButton = False
        End With
        Dim result As DialogResult = fldrBrowser.ShowDialog

        Select Case result
            ' Cancelling the dialog leaves the current destination unchanged.
            Case Windows.Forms.DialogResult.OK
                txtDirectoryDestination.Text = fldrBrowser.SelectedPath
        End Select
    End Sub

    Private Sub btnGibuy_Click(sender As System.Object, e As System.EventArgs) Handles btnGibuy.Click
        Me.Cursor = Cursors.WaitCursor
        Dim zman, pathRenterel, pathPics, pathDb, pathCompleteDB, pathCompPics As String
        zman = Format(Now, "hh-mm-ss")
        pathPics = "/Pics"
        pathCompleteDB = "/Renterel.mdb"
        pathDb = App_Path() & "Renterel.mdb"
        ' Day and month are not zero-padded, so day 3 of month 5 gives "-3-5-" in the folder name.
        pathRenterel = txtDirectoryDestination.Text & "/GibuyRenterel-" & DatePart("d", Now) & "-" & DatePart("m", Now) & "-" & DatePart("yyyy", Now) & "-" & zman
        System.IO.Directory.CreateDirectory(pathRenterel)
        pathCompPics = pathRenterel & pathPics
        System.IO.Directory.CreateDirectory(pathCompPics)
        pathCompleteDB = pathRenterel & pathCompleteDB
        FileCopy(pathDb, pathCompleteDB)
        pathPics = App_Path() & "Pics"
        ' The True argument overwrites any files already at the target.
        My.Computer.FileSystem.CopyDirectory(pathPics, pathCompPics, True)
        Me.Cursor = Cursors.Default
        MsgBox("הגיבוי בוצע בהצלחה", vbMsgBoxRtlReading + vbInformation + vbOKOnly, "גיבוי")

        Me.Close()
        ' Close does not end this handler, so the log entry is still appended.
        Peilut = Peilut & "ביצע גיבוי נתונים" & Now & vbCrLf
    End Sub

    Private Sub frmGibuy_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        btnGibuy.Enabled = False
        txtDirectoryDestination.Enabled = False
        txtDirectoryDestination.Text = ""
    End Sub

    Private Sub txtDirectoryDestination_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDirectoryDestination.TextChanged
        If Len(txtDirectoryDestination.Text) = 0 Then
            btnGibuy.Enabled = False
        Else : btnGibuy.Enabled = True
        End If
    End Sub
End Class
