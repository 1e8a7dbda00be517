Imports System.Text.RegularExpressions
Imports Renterel

''' <summary>E-mail to a subscriber (frmEmail), sent through the SMTP stand-in that stubs/SmtpStandIn serves here.</summary>
<Collection("UI")>
Public Class EmailTests
    Private Shared ReadOnly Mail As String = IO.Path.Combine(IO.Path.GetTempPath(), "renterel-mail")
    ''' <summary>
    ''' Lazy starts the listener on port 587 once per test run, however many tests call Seed,
    ''' because a second listener on that port would fail. SmtpHost is pointed at localhost at the
    ''' same moment.
    ''' </summary>
    Private Shared ReadOnly Served As New Lazy(Of Boolean)(
        Function()
            SmtpStandIn.Server.Start(587, Mail, AppDomain.CurrentDomain.BaseDirectory & "smtp-localhost.pfx")
            Renterel.My.MySettings.Default("SmtpHost") = "localhost"
            Return True
        End Function)

    ''' <summary>Chooses the first subscriber of a gender (row 0 גבר, 1 אשה) in the search window and runs the check in the e-mail form.</summary>
    Private Function InEmail(genderRow As Integer, check As Action(Of frmEmail)) As frmSearch
        ' Run applies the choices on the UI thread. The gender row is set before the subscriber
        ' row, so row 0 of the list is the first subscriber of that gender.
        Dim s = SearchWindow()
        Run(Sub()
                If Not s.Visible Then s.Show()
                s.dtgGender.CurrentCell = s.dtgGender.Rows(genderRow).Cells(1)
                s.dtgManuyList.CurrentCell = s.dtgManuyList.Rows(0).Cells(2)
            End Sub)
        ' The check is registered with Expect before btnEmail is clicked, so it is already waiting
        ' when the click opens frmEmail.
        Expect(Of frmEmail)(check)
        Run(Sub() s.btnEmail.PerformClick())
        Return s
    End Function

    Private Sub Seed()
        FreshDb()
        ' Reading Served.Value is what triggers the one-time server start; the variable itself is
        ' not used.
        Dim unused = Served.Value
        For Each f In IO.Directory.GetFiles(Mail) : IO.File.Delete(f) : Next
        ' Deleting LogIn.txt drops any sender remembered by an earlier test, so each test begins
        ' without a remembered login.
        IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "LogIn.txt")
        AddManuy("אבי", "לוי", 2, 30, email:="avi@example.com")
        AddManuy("בתיה", "כץ", 3, 25, email:="batya@example.com")
        Start()
    End Sub

    ''' <summary>The stored message with its encoded subject and base64 parts decoded after it.</summary>
    Private Function Stored() As String
        Dim eml = IO.File.ReadAllText(IO.Directory.GetFiles(Mail).Single())
        Dim all As New Text.StringBuilder(eml)
        ' This handles Q-encoded subjects. Underscores become spaces, each =XX becomes the
        ' character with that code, and those 0–255 characters are turned back into bytes and read
        ' as UTF-8. For example, "=D7=94" gives two bytes that form one Hebrew letter.
        For Each m As Match In Regex.Matches(eml, "=\?utf-8\?Q\?([^?]*)\?=", RegexOptions.IgnoreCase)
            Dim latin = Regex.Replace(m.Groups(1).Value.Replace("_", " "), "=([0-9A-F]{2})", Function(h) ChrW(Convert.ToInt32(h.Groups(1).Value, 16)))
            all.AppendLine(Text.Encoding.UTF8.GetString(latin.Select(Function(c) CByte(AscW(c))).ToArray()))
        Next
        ' The pattern skips the part's other headers and the blank line, then takes the base64
        ' lines. Line breaks are stripped so the lines decode as one string. The decoded text is
        ' appended after the raw message, so Contains finds Hebrew text however it was encoded.
        For Each m As Match In Regex.Matches(eml, "Content-Transfer-Encoding: base64\r?\n(?:.+\r?\n)*\r?\n((?:[A-Za-z0-9+/=]+\r?\n)+)", RegexOptions.IgnoreCase)
            all.AppendLine(Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value.Replace(vbCr, "").Replace(vbLf, ""))))
        Next
        Return all.ToString()
    End Function

    <Fact>
    Public Sub TheFormIsAddressedToTheChosenSubscriberAndDeliversTheMessage()
        Seed()
        Dim attach = IO.Path.Combine(IO.Path.GetTempPath(), "pratim.txt")
        IO.File.WriteAllText(attach, "attached")
        Dim s = InEmail(0, Sub(m)
                               Assert.Equal("avi@example.com", m.txtTo.Text)
                               Assert.Equal("הודעה עבור אבי לוי", m.txtSubject.Text)
                               ' The sender is entered without a domain, and the X-Envelope-From
                               ' assertion below shows that the form adds @gmail.com.
                               m.txtSenderEmail.Text = "office"
                               m.txtSismaEmail.Text = "secret"
                               ' A second address is appended after a comma, and the envelope line
                               ' must then list both recipients, in the order typed.
                               m.txtTo.Text &= ",batya@example.com"
                               m.txtMessage.Text = "שלום אבי, נמצאה התאמה"
                               m.txtAttach.Text = attach
                               m.btnSend.PerformClick()
                               ' A successful send hides the form. Its confirmation is read
                               ' afterwards through TakeSaid.
                               Assert.False(m.Visible)
                           End Sub)
        Assert.Contains("שליחה בוצעה", TakeSaid())
        Dim message = Stored()
        Assert.Contains("X-Envelope-From: <office@gmail.com>", message)
        Assert.Contains("X-Envelope-To: <avi@example.com>, <batya@example.com>", message)
        Assert.Contains("הודעה עבור אבי לוי", message)
        Assert.Contains("שלום אבי, נמצאה התאמה", message)
        Assert.Contains("pratim.txt", message)
        ' The second round uses the other gender row. It checks that the form is filled anew from
        ' the new subscriber instead of keeping the previous address and subject.
        InEmail(1, Sub(m)
                       Assert.Equal("batya@example.com", m.txtTo.Text)
                       Assert.Equal("הודעה עבור בתיה כץ", m.txtSubject.Text)
                   End Sub)
        Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub WithNoRecipientSendRefusesAndSendsNothing()
        Seed()
        Dim s = InEmail(0, Sub(m)
                               m.txtTo.Text = ""
                               m.btnSend.PerformClick()
                               Assert.Contains("יש להוסיף נמענים לקבלת דואר אלקטרוני", TakeSaid())
                               ' The trailing comma leaves an empty address. The send reports an
                               ' exception instead of refusing up front, the form stays open, and
                               ' no file is written.
                               m.txtTo.Text = "avi@example.com,"
                               m.btnSend.PerformClick()
                               Assert.Contains("Exception", TakeSaid())
                               Assert.True(m.Visible)
                           End Sub)
        Assert.Empty(IO.Directory.GetFiles(Mail))
        Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub RememberMeKeepsTheSenderAndTheProtectedPassword()
        Seed()
        InEmail(0, Sub(m)
                       m.txtSenderEmail.Text = "office"
                       m.txtSismaEmail.Text = "secret"
                       m.chkRememberMe.Checked = True
                       m.btnSend.PerformClick()
                   End Sub)
        Dim login = IO.File.ReadAllLines(AppDomain.CurrentDomain.BaseDirectory & "LogIn.txt")
        Assert.Equal("office", login(0))
        ' LogIn.txt holds the sender on its first line and the password, not in plain text, on its
        ' second. The next form reads both back and shows the password as typed.
        Assert.DoesNotContain("secret", login(1))
        Dim s = InEmail(1, Sub(m)
                               Assert.Equal("office", m.txtSenderEmail.Text)
                               Assert.Equal("secret", m.txtSismaEmail.Text)
                           End Sub)
        Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub TheQuestionnaireFillsTheBodyAndTheFormIsClearedOrClosed()
        Seed()
        ' The business address stored in tblBus ends up as the questionnaire's last line, which
        ' the EndsWith below checks.
        Exec("UPDATE tblBus SET Email = 'office@example.com'")
        Dim s = InEmail(0, Sub(m)
                               m.btnMiluyPratimManuy.PerformClick()
                               Assert.EndsWith("ונשתמע בקרוב" & vbCrLf & vbCrLf & "office@example.com" & vbCrLf, m.txtMessage.Text)
                               Assert.Equal("הודעה עבור אבי לוי למילוי פרטים", m.txtSubject.Text)
                               Assert.Contains("לכבוד: אבי לוי", m.txtMessage.Text)
                               Assert.Contains("צבע עיניים" & vbCrLf & "צבע שיער" & vbCrLf & "סוג שיער", m.txtMessage.Text)
                               Assert.Contains("שפת אם", m.txtMessage.Text)
                               m.btnCleanTofes.PerformClick()
                               ' Joining the three texts checks that all of them are empty with
                               ' one assertion.
                               Assert.Equal("", m.txtMessage.Text & m.txtTo.Text & m.txtSubject.Text)
                               m.btnBitul.PerformClick()
                               Assert.False(m.Visible)
                           End Sub)
        Assert.Contains("ביטול", TakeSaid())
        Run(Sub() s.Close())
    End Sub
End Class
