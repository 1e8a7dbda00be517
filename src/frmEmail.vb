' Lets the user compose and send one email through an SMTP server, optionally with one attached
' file. On load the fields are cleared, the saved sender name and password are read back from
' LogIn.txt, and a recipient and subject passed in from the search window are restored. Sending
' builds a MailMessage from the text boxes and sends it over port 587 with SSL. After a successful
' send with the remember box checked, the password is written back to the same file in protected
' form. A template button fills the body with a details form.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text


Public Class frmEmail

    Dim con As New OleDbConnection
    Private Sub frmEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        ' The search window sets the subject before it opens this form, and EmailIndicator 1 with
        ' the subscriber's address in ManuyEmailForSend.
        Dim NoseMeHamazmin As String = txtSubject.Text
        ' NakeSadot empties every field, subject included, so the subject was copied into
        ' NoseMeHamazmin first and is put back below only when EmailIndicator is 1; otherwise it
        ' stays empty.
        Call NakeSadot()
        ' Runs after the clearing so the saved sender and password are not wiped again.
        Call BdokEimSismaShmura()
        If EmailIndicator = 1 Then
            txtTo.Text = ManuyEmailForSend
            txtSubject.Text = NoseMeHamazmin
        End If
    End Sub


    ''' <summary>
    ''' Reads LogIn.txt, whose first line is the sender name and whose second is the password as
    ''' written by ShmorSisma. An empty or newly created file gives Nothing for both lines, which
    ''' leaves the boxes empty.
    ''' </summary>
    Private Sub BdokEimSismaShmura()
        Dim file As String = App_Path() & "LogIn.txt"
        ' Creating an empty file first lets the reader open without throwing on a first run.
        If Not IO.File.Exists(file) Then IO.File.Create(file).Dispose()
        Dim reader As New IO.StreamReader(file)
        Try
            Me.txtSenderEmail.Text = reader.ReadLine
            Me.txtSismaEmail.Text = PtachSisma(reader.ReadLine)
            reader.Close()
        Catch ex As Exception
            Me.txtSenderEmail.Text = ""
            Me.txtSismaEmail.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Reverses ShmorSisma: Base64 text is decoded and then unprotected with DPAPI for the current
    ''' Windows user. A line that is not Base64, or cannot be unprotected (for example under another
    ''' user), is returned unchanged, so a plain-text password line still loads as typed.
    ''' </summary>
    Private Shared Function PtachSisma(ByVal shmura As String) As String
        If String.IsNullOrEmpty(shmura) Then Return ""
        Try
            Return Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(shmura), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return shmura
        Catch ex As CryptographicException
            Return shmura
        End Try
    End Function

    Private ds As New DataSet
    ''' <summary>
    ''' Resets the sender, password, recipient, subject and body boxes; the attachment box is left
    ''' as it is.
    ''' </summary>
    Private Sub NakeSadot()
        Me.txtSenderEmail.Text = ""
        Me.txtSismaEmail.Text = ""
        Me.txtTo.Text = ""
        Me.txtSubject.Text = ""
        Me.txtMessage.Text = ""
    End Sub

    Private da As New OleDbDataAdapter
    Private sql As String

    Private incDec As Integer
    Private MaxRows As Integer


    ''' <summary>
    ''' Cancel shows an information box saying nothing was done, then closes the form without
    ''' sending.
    ''' </summary>
    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        Me.Close()
    End Sub


    ''' <summary>
    ''' Hover effect: the button borrows the blue or green round image from the search form's
    ''' buttons and switches the cursor.
    ''' </summary>
    Private Sub btnBitul_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBitul.MouseLeave
        btnBitul.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        Me.btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBitul.MouseMove
        btnBitul.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        Me.btnBitul.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' The only path that sends mail; an empty recipient box stops it before any SMTP object is
    ''' used.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If String.IsNullOrEmpty(txtTo.Text) Then
            MsgBox("יש להוסיף נמענים לקבלת דואר אלקטרוני", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim message As New MailMessage()
        Dim smtp As New SmtpClient(My.Settings.SmtpHost)
        Dim fromAddress As String = txtSenderEmail.Text & "@gmail.com"

        ' A malformed recipient or a missing attachment throws here, and the Catch below shows it.
        Try
            Dim toAdress() As String = txtTo.Text.Split(",")

            message.Subject = txtSubject.Text

            For i As Byte = 0 To toAdress.Length - 1
                message.To.Add(toAdress(i))
            Next

            message.From = New System.Net.Mail.MailAddress(fromAddress, fromAddress, System.Text.Encoding.UTF8)
            message.Body = txtMessage.Text


            ' An empty path means no attachment; otherwise the file named in the box is attached
            ' as it is.
            If String.IsNullOrEmpty(txtAttach.Text) Then
            Else
                Dim Attachments As New System.Net.Mail.Attachment(txtAttach.Text)
                message.Attachments.Add(Attachments)
            End If

            smtp.EnableSsl = True

            smtp.Credentials = New System.Net.NetworkCredential( _
            fromAddress, _
            txtSismaEmail.Text)

            ' Port 587 with EnableSsl upgrades the connection to TLS after connecting, and the
            ' credentials are sent only after that.
            smtp.Port = 587
            smtp.Send(message)

            Cursor.Current = Cursors.Default

            ' The password is saved only after Send returns, so a failed login never overwrites
            ' the stored one.
            If chkRememberMe.Checked Then
                Call ShmorSisma()
            End If

            MsgBox("ההודעה נשלחה בהצלחה", MsgBoxStyle.MsgBoxRtlReading + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Information, "שליחה בוצעה")
            ' Appends a line stamped with the current time to the shared Peilut activity text.
            Peilut &= "שלח אימייל בהצלחה מהתוכנה" & Now & vbCrLf

            Me.Close()

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ' Any failure, from address parsing to authentication, is shown with its full
            ' exception text and leaves the form open for another try.
            MsgBox(ex.ToString)
        Finally
            ' Disposing the message closes the attached file too.
            message.Dispose()
        End Try


    End Sub

    Private HodatSyum As String
    Private ShalomManuy As String


    ''' <summary>
    ''' Opening the writer replaces LogIn.txt, so it keeps only the latest sender name and password.
    ''' The password is protected with DPAPI for the current Windows user and stored as Base64,
    ''' which PtachSisma undoes. An error while writing is ignored, and the writer is still closed.
    ''' </summary>
    Private Sub ShmorSisma()
        Dim file As String = App_Path() & "LogIn.txt"
        Dim writer As New IO.StreamWriter(file)

        Try
            writer.WriteLine(txtSenderEmail.Text)
            writer.WriteLine(Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(txtSismaEmail.Text), Nothing, DataProtectionScope.CurrentUser)))
        Catch ex As Exception
        End Try

        writer.Close()
    End Sub


    Private Sub btnSend_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.MouseLeave
        btnSend.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        Me.btnSend.Cursor = Cursors.Default
    End Sub

    Private Sub btnSend_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSend.MouseMove
        btnSend.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        Me.btnSend.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Clears the form through the same reset used on load, so the saved sender and password are
    ''' emptied as well.
    ''' </summary>
    Private Sub btnCleanTofes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCleanTofes.Click
        Call NakeSadot()
    End Sub

    Private Sub btnCleanTofes_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCleanTofes.MouseLeave
        btnCleanTofes.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        Me.btnCleanTofes.Cursor = Cursors.Default
    End Sub

    Private Sub btnCleanTofes_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCleanTofes.MouseMove
        btnCleanTofes.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        Me.btnCleanTofes.Cursor = Cursors.Hand
    End Sub


    ''' <summary>
    ''' Fills the body with a details request addressed to the subscriber named on the search form.
    ''' Part of the field captions is taken from labels on frmIndex, so changing those labels
    ''' changes the email text.
    ''' </summary>
    Private Sub btnMiluyPratimManuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMiluyPratimManuy.Click
        ' The suffix is appended, not set, so each click adds it to the subject again.
        txtSubject.Text &= " למילוי פרטים"


        ' The body is replaced, not appended, so anything typed earlier is lost.
        txtMessage.Text = ""

        Dim MerkazHodaa As String

        MerkazHodaa = "בסד" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "לכבוד: " & frmSearch.lblShemManuy.Text & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "כדי לשפר את ההתאמה שלך" & vbCrLf
        MerkazHodaa &= "ולהשיג תוצאות טובות יותר" & vbCrLf
        MerkazHodaa &= "דרוש לנו ככל שיותר פרטים על מנת שנוכל" & vbCrLf
        MerkazHodaa &= "לבצע את ההתאמה המושלמת עבורך" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "נשמח אם יש באפשרותך" & vbCrLf
        MerkazHodaa &= "לצרף עד 11 תמונות עדכניות" & vbCrLf
        MerkazHodaa &= "התמונות יישארו ברשותינו בדיסקרטיות מלאה" & vbCrLf
        MerkazHodaa &= "ויוצגו באישורך בלבד" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "יש להשלים את כל הפרטים האפשריים" & vbCrLf
        MerkazHodaa &= "והלחזיר אלינו בהקדם" & vbCrLf
        MerkazHodaa &= "לכתובת דואר האלקטרוני המצויינת" & vbCrLf
        MerkazHodaa &= "בסוף ההודעה למטה" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "חלק א" & vbCrLf
        MerkazHodaa &= "------" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "שם פרטי" & vbCrLf
        MerkazHodaa &= "שם משפחה" & vbCrLf
        MerkazHodaa &= "גובה בסנטימטר" & vbCrLf
        MerkazHodaa &= "ת.לידה לועזי" & vbCrLf
        MerkazHodaa &= "מצב משפחתי - רווק / גרוש / אלמן" & vbCrLf
        MerkazHodaa &= "ילדים: יש / אין" & vbCrLf
        MerkazHodaa &= "מספר ילדים" & vbCrLf
        MerkazHodaa &= "הילדים גרים עם: איתי / אבא / אמא / אחר" & vbCrLf
        MerkazHodaa &= "פרטים נוספים על הילדים" & vbCrLf
        MerkazHodaa &= "מעשן: כן / לא" & vbCrLf
        MerkazHodaa &= "שירות צבאי: כן / לא" & vbCrLf
        MerkazHodaa &= "מצב כלכלי: מתחת לממוצע / ממוצע / מעל הממוצע" & vbCrLf
        MerkazHodaa &= "תחום עיסוק" & vbCrLf
        MerkazHodaa &= "מוצא: ספרדי / אשכנזי" & vbCrLf
        MerkazHodaa &= "שפה" & vbCrLf
        MerkazHodaa &= "זיקה לדת" & vbCrLf
        MerkazHodaa &= "השכלה" & vbCrLf
        MerkazHodaa &= frmIndex.lblEyes.Text & vbCrLf
        MerkazHodaa &= frmIndex.lblHairColor.Text & vbCrLf
        MerkazHodaa &= frmIndex.lblHairType.Text & vbCrLf
        MerkazHodaa &= "היכן אתה גר: לבד / שותפים בדירה / שכירות לבד / בית שלי" & vbCrLf
        MerkazHodaa &= "מוכן לעבור מקום? כן / לא" & vbCrLf
        MerkazHodaa &= "רשיון נהיגה? כן / לא" & vbCrLf
        MerkazHodaa &= "בריא/ה? כן / לא" & vbCrLf
        MerkazHodaa &= "פירוט לגבי בריאות" & vbCrLf
        MerkazHodaa &= "שלוש תכונות שמאפיינות אותך" & vbCrLf
        MerkazHodaa &= "תחביבים" & vbCrLf
        MerkazHodaa &= "כתובת מגורים ומספר" & vbCrLf
        MerkazHodaa &= "עיר" & vbCrLf
        MerkazHodaa &= "אזור: מרכז / שפלה / דרום / צפון / חוץ לארץ" & vbCrLf
        MerkazHodaa &= "טלפון" & vbCrLf
        MerkazHodaa &= "אי-מייל עדכני" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "חלק ב" & vbCrLf
        MerkazHodaa &= "------" & vbCrLf
        MerkazHodaa &= "יש לציין בפרטים הבאים מה הנך מחפש בדיוק" & vbCrLf
        MerkazHodaa &= "במידה ואין עבורך משמעות לאחד מהפרטים הבאים" & vbCrLf
        MerkazHodaa &= "יש לציין -  לא משנה" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "טווח גילאים מגיל: ___  עד גיל: ____" & vbCrLf
        MerkazHodaa &= "מצב משפחתי: לא משנה / רווק / גרוש / אלמנה" & vbCrLf
        MerkazHodaa &= "מוצא: לא משנה / ספרדי / אשכנזי" & vbCrLf
        MerkazHodaa &= frmIndex.lblSafa.Text & vbCrLf
        MerkazHodaa &= frmIndex.lblDat.Text & vbCrLf
        MerkazHodaa &= frmIndex.lblHaskala.Text & vbCrLf
        MerkazHodaa &= frmIndex.lblGuf.Text & vbCrLf
        MerkazHodaa &= "הערות נוספות לגבי הבן/ת זוג" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= "תודה רבה על הזמן שהקדשת למילוי הפרטים" & vbCrLf
        MerkazHodaa &= "נעמוד בקשר" & vbCrLf
        MerkazHodaa &= "ונשתמע בקרוב" & vbCrLf
        MerkazHodaa &= vbCrLf
        MerkazHodaa &= ""
        ' The closing names the business's address, where the filled details are sent back.
        HodatSyum = UserEmail & vbCrLf

        ' The template ends with the business address in HodatSyum, so replies come back there.
        txtMessage.Text = MerkazHodaa & HodatSyum
    End Sub

    ''' <summary>
    ''' Lets the user pick any file to attach; only its path is stored, and btnSend_Click opens it
    ''' when building the message.
    ''' </summary>
    Private Sub btnFileLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileLoad.Click
        Dim ofdOpenFile As New OpenFileDialog

        With ofdOpenFile
            .Title = "צרף קובץ להודעה"

            .Filter = "כל הקבצים|*.*"
            .ShowDialog()
        End With

        ' The dialog result is not checked, so cancelling a new dialog leaves FileName empty,
        ' which clears the box and means no attachment.
        txtAttach.Text = ofdOpenFile.FileName

    End Sub

End Class
