Imports System.Data.OleDb
Imports System.IO
Imports System.Threading

Imports System.Net
Imports System.Globalization
Partial Public Class frmSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The hover effect uses two template buttons, btnBlue and btnGreen, as image sources: leaving
    ''' a menu button copies btnBlue's background back onto it and restores the default cursor.
    ''' Every menu button in this form repeats this same pair of handlers.
    ''' </summary>
    Private Sub btnManuyExtra_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnManuyExtra.MouseLeave
        btnManuyExtra.BackgroundImage = btnBlue.BackgroundImage
        btnManuyExtra.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' MouseMove fires again for every pointer movement inside the button, so the green image and
    ''' hand cursor are reassigned many times. The button stays green until MouseLeave puts the blue
    ''' image back.
    ''' </summary>
    Private Sub btnManuyExtra_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnManuyExtra.MouseMove
        btnManuyExtra.BackgroundImage = btnGreen.BackgroundImage
        btnManuyExtra.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub HatzegYomDate() 'כל מה שקשור לתאריכים 	
        ' In a .NET custom format the "/" is replaced by the current culture's date separator, so
        ' the text shown can use a separator other than a slash.
        lblDate.Text = Format(Today.Date, "dd/MM/yyyy")
        ' The cases cover all seven DayOfWeek values, so lblDay always receives a Hebrew day name.
        Select Case Today.DayOfWeek
            Case DayOfWeek.Sunday
                lblDay.Text = "יום ראשון"
            Case DayOfWeek.Monday
                lblDay.Text = "יום שני"
            Case DayOfWeek.Tuesday
                lblDay.Text = "יום שלישי"
            Case DayOfWeek.Wednesday
                lblDay.Text = "יום רביעי"
            Case DayOfWeek.Thursday
                lblDay.Text = "יום חמישי"
            Case DayOfWeek.Friday
                lblDay.Text = "יום שישי"
            Case DayOfWeek.Saturday
                lblDay.Text = "יום שבת"
        End Select
    End Sub

    'Within each form that is to be filled in the spaces 
    'where the form will appear  in terms of size
    'and state of the screen
    Private Sub HagadarotTefasim()

        ' Each dialog gets the main form's size minus 110 pixels in both dimensions; for example,
        ' a 1024x768 main form gives 914x658. This must run after this form has reached its final
        ' size and before any dialog opens. btnKartisNew_Click later gives frmManuy the full size
        ' instead.
        With frmIndex
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With

        With frmShonot
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With

        With frmManuy
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With

        With frmPicSingle
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With

        With frmMevukash
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
        With frmTizkorot
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
        With frmSichot
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With

        With frmPgishot
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
        With frmPgishotList
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
        With frmVideo
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
        With frmEmail
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
        With frmManuyExtra
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With


    End Sub

    'in backgound we need to find data reminder every day how many tasks are not done 
    Private Sub KamutTizkorotLoButzuo()
        ' Uses the shared connection, so con must be closed when this is called. Clearing dsTZ
        ' first matters because Fill appends rows to an existing table, and repeated calls would
        ' otherwise add to the count.
        con.Open()
        dsTZ.Clear()
        sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE Butza = False ORDER BY TDate DESC,TTime DESC"
        daTZ = New OleDb.OleDbDataAdapter(sqlTZ, con)
        daTZ.Fill(dsTZ, "TizkoretMone")
        ' Only the number of rows is used. The ORDER BY has no effect on the result.
        MaxRowsTZ = dsTZ.Tables("TizkoretMone").Rows.Count
        ' With three undone reminders the button reads "3" plus the Hebrew suffix. With zero it
        ' shows a generic to-do caption instead.
        If MaxRowsTZ > 0 Then
            btnTizkorot.Text = MaxRowsTZ & " משימות לא בוצעו"
        Else
            btnTizkorot.Text = "משימות לביצוע"
        End If
        con.Close()

    End Sub

    'At each entry to the program, we need to download the history of entries to the program 
    'as well as prevent retroactive date scan

    Private Sub KnisotLaTochna()
        ' Both flags are reset on every call. Callers can read ShgiatZmanIndicator = 1 to know
        ' that the form is closing because of a clock error.
        ShgiatZmanIndicator = 0
        KnisaRishona = 0
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblEntries"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "Knisot")


        ' An empty tblEntries marks this as the first run, and the date check is skipped.
        MaxRows = ds.Tables("Knisot").Rows.Count
        If MaxRows < 1 Then
            KnisaRishona = 1
        Else
            ' The last row in the order the SELECT returned it is taken as the most recent entry,
            ' and its column 1 holds that entry's date.
            incDec = MaxRows - 1
            Dim dateDB As Date
            Dim dateToday As Date
            dateDB = (ds.Tables("Knisot").Rows(incDec)(1))
            dateToday = Today
            Dim date1 As Date
            ' Round-tripping through the formatted string leaves date1 with today's date and no
            ' time part, so it compares cleanly against the stored date.
            date1 = Format(dateToday.Date, "dd/MM/yyyy")

            ' Only a date strictly earlier than the last recorded entry counts as a clock error; a
            ' second run on the same day passes. For example, if the last entry is 10/05 and today
            ' reads 09/05, the flag is set and the form closes without recording an entry.
            If date1 < dateDB Then
                ShgiatZmanIndicator = 1
                MsgBox("תאריך מערכת ההפעלה שלך שגוי. נא בדוק ושנה לתאריך הנוכחי" & vbNewLine &
                       "התוכנה תיסגר בשלב זה עד לביצוע שינוי התאריך", +MsgBoxStyle.Critical +
                       MsgBoxStyle.MsgBoxRight, "שגיאת תאריך נוכחי")
                Me.Close()
                Exit Sub
            End If

        End If

        ' The command builder derives an INSERT command from the SELECT, and da.Update needs that
        ' command to write the new row.
        Dim commandbuild As New OleDb.OleDbCommandBuilder(da)


        Dim r As DataRow
        ' Column 1 receives the date and columns 2 and 3 both receive the current HH:mm time.
        ' Column 0 is left unset here.
        r = ds.Tables("Knisot").NewRow()
        r(1) = Format(Today.Date, "dd/MM/yyyy")
        r(2) = Format(Now, "HH:mm")
        r(3) = Format(Now, "HH:mm")
        ds.Tables("Knisot").Rows.Add(r)
        da.Update(ds, "Knisot")
        con.Close()
        ' This is reached only when the date check passed.
        HagderMaleFemaleNoPic() ' this function make that the none pictures will be as defults

    End Sub

    'According to the status of the application, we need to do the relevant variables visible or disappear as well as 
    'the info of the status text is full
    'So that the software versions that are rented or not will appear only relevant text for that version.
    Private Sub hatzegStatusTochna()

        ' Only the three codes "Demo", "Rent" and "Ownr" are handled. Any other value leaves the
        ' bar and labels as designed.
        Select Case NihulModoulType

            Case "Demo"
                prgYamimLeft.Visible = True
                ' Maximum is set before Value. A ProgressBar throws if Value is outside
                ' 0..Maximum, so YamimLeft must not exceed 30 here.
                prgYamimLeft.Maximum = 30
                lblStatusTochna.Text = "חינם ל 30 יום נסיון"
                lblSochenOrStatus.Text = "להפעלה צור קשר: " & SochenFullName & "/" & SochenPel
                ' Zero or negative remaining days show the expired text and an empty bar.
                If YamimLeft <= 0 Then

                    lblSochenOrStatus.Text = "זמן השימוש בתוכנה הסתיים" & vbNewLine & SochenFullName & "/" & SochenPel


                    prgYamimLeft.Value = 0
                Else
                    lblSochenOrStatus.Text = "נותרו עוד: " & YamimLeft & " יום לשימוש בתוכנה"
                    prgYamimLeft.Value = YamimLeft
                End If
            Case "Rent"

                prgYamimLeft.Visible = True
                ' The rental bar spans 365 days, so YamimLeft above 365 would throw on the Value
                ' assignment.
                prgYamimLeft.Maximum = 365
                lblStatusTochna.Text = "תוכנה בשכירות לתקופה מוגבלת"
                If YamimLeft <= 0 Then

                    lblSochenOrStatus.Text = "זמן השימוש בתוכנה הסתיים" & vbNewLine & "צור קשר. 050-5550100 משה"


                    prgYamimLeft.Value = 0
                Else
                    lblSochenOrStatus.Text = "נותרו עוד: " & YamimLeft & " יום לשימוש בתוכנה"
                    prgYamimLeft.Value = YamimLeft
                End If
                prgYamimLeft.Visible = True
            ' Owned copies hide both the bar and the status label, because no time limit applies.
            Case "Ownr"
                lblStatusTochna.Text = "תוכנה ברכישה ללא הגבלת זמן"
                prgYamimLeft.Visible = False
                lblSochenOrStatus.Visible = False
        End Select
    End Sub

    'From the Internet version, we can check what is new and import a file of the new application 
    'version, and if there is a new version, we show a notice about the upgrade


    Private Sub BdokNeedUpdate()
        ' With Resume Next, each failing statement is skipped. If the server is unreachable,
        ' urlText stays Nothing and the button text becomes empty. The empty check below then puts
        ' the current version there, so no upgrade is offered.
        On Error Resume Next

        txtHodaot.Text = ""
        Dim request As HttpWebRequest = WebRequest.Create("http://software.example/renterel/Hafaala/SqlUpdate.txt")
        Dim response As HttpWebResponse = request.GetResponse()
        Dim sr As StreamReader = New StreamReader(response.GetResponseStream())
        Dim urlText As String = sr.ReadToEnd()
        sr.Close()
        response.Close()
        lblCurrentVersion.Text = Application.ProductVersion
        btnShidrug.Text = urlText
        If btnShidrug.Text = "" Then
            btnShidrug.Text = lblCurrentVersion.Text
        End If
        If btnShidrug.Text = lblCurrentVersion.Text Then
            btnShidrug.Enabled = False
            ' The upgrade button on frmShonot is switched together with this one, so both show the
            ' same state.
            frmShonot.btnShadregNow.Enabled = False
        Else
            btnShidrug.Enabled = True
            frmShonot.btnShadregNow.Enabled = True
            ' The caption is replaced only after the comparison, because the comparison reads the
            ' version from this same Text.
            btnShidrug.Text = "שדרג תוכנה כעת"

            Dim Hodaa As String = ""
            Hodaa &= "שימו לב!" & vbNewLine
            Hodaa &= "התוכנה עברה שדרוג נוסף" & vbNewLine
            Hodaa &= "נא לחצו על שדרג כעת בחלק העליון השמאלי" & vbNewLine
            Hodaa &= "ובמסך שונות לחצו על שדרג כעת בחלק העליון האמצעי" & vbNewLine
            Hodaa &= "המתינו כ 2 דקות לביצוע השדרוג עד הסוף" & vbNewLine
            Hodaa &= "נא בצעו גיבוי נתונים לפני השדרוג" & vbNewLine
            Hodaa &= "בהצלחה" & vbNewLine
            Hodaa &= "זוג" & vbNewLine
            Hodaa &= "תוכנה לשידוכים"

            txtHodaot.Text = Hodaa

        End If
    End Sub


    Private Sub HatzegAtarUser()
        ' The start page shown in the browser depends on the licence type. An unknown type leaves
        ' the browser where it is.
        Select Case NihulModoulType

            Case "Demo"
                wbrMain.Navigate("http://software.example/renterel/start/RenterelDemo.htm")

            Case "Rent"
                wbrMain.Navigate("http://software.example/renterel/start/RenterelRent.htm")

            Case "Ownr"
                wbrMain.Navigate("http://software.example/renterel/start/RenterelOwner.htm")

        End Select


    End Sub

    'conversion table column title program

    Private Sub HaaleKotarot()
        ' The connection is opened outside the Try. The catch therefore has to close it before
        ' TzorKotarotTable opens it again.
        con.Open()
        Try
            dsKT.Clear()
            sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot"
            daKT = New OleDb.OleDbDataAdapter(sqlKT, con)

            daKT.Fill(dsKT, "Kotarot")

            MaxRowsKT = dsKT.Tables("Kotarot").Rows.Count
            ' The seven headings are matched to labels purely by row position 0 to 6, in the order
            ' the query returns them. If there are fewer than seven rows, Rows(n) throws and the
            ' catch path runs.
            frmIndex.lblEyes.Text = dsKT.Tables("Kotarot").Rows(0)("Koteret")
            frmIndex.lblHairType.Text = dsKT.Tables("Kotarot").Rows(1)("Koteret")
            frmIndex.lblHairColor.Text = dsKT.Tables("Kotarot").Rows(2)("Koteret")
            frmIndex.lblGuf.Text = dsKT.Tables("Kotarot").Rows(3)("Koteret")
            frmIndex.lblSafa.Text = dsKT.Tables("Kotarot").Rows(4)("Koteret")
            frmIndex.lblDat.Text = dsKT.Tables("Kotarot").Rows(5)("Koteret")
            frmIndex.lblHaskala.Text = dsKT.Tables("Kotarot").Rows(6)("Koteret")

        Catch ex As Exception
            con.Close()
            ' Where the table is there already, CREATE TABLE fails: the labels then keep the
            ' headings read so far and their own texts.
            Try
                TzorKotarotTable()
            Catch exTable As Exception
                con.Close()
                Exit Sub
            End Try
            ' After the table has been created and seeded, the method calls itself to load the
            ' headings just inserted.
            HaaleKotarot()
        End Try
        con.Close()

    End Sub


    ''' <summary>
    ''' Opens and closes con itself, so the caller must have closed it first. If any statement
    ''' throws, the connection stays open and the caller's catch closes it.
    ''' </summary>
    Private Sub TzorKotarotTable()
        Dim cmdCreateTable As OleDbCommand = Nothing
        con.Open()
        ' KoteretId is an IDENTITY key. The inserts below still give explicit ids 1 to 7, whose
        ' order matches the row positions HaaleKotarot maps to labels.
        sql = "CREATE TABLE tblKotarot(KoteretId IDENTITY PRIMARY KEY NOT NULL,Koteret" &
              " VARCHAR)"
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()
        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (1, 'צבע עיניים' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (2, 'סוג שיער' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (3, 'צבע שיער' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (4, 'מבנה גוף' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (5, 'שפת אם' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (6, 'זיקה לדת' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (7, 'השכלה' ) "
        cmdCreateTable = New OleDbCommand(sql, con)
        cmdCreateTable.ExecuteNonQuery()
        con.Close()
    End Sub

    'To upload business details

    Private Sub HatzegPirteyEsek()

        con.Open()
        ' Any failure while reading the first tblBus row lands in the catch: no row at all, a
        ' field that cannot be assigned, or a logo file that imgLogo.Load cannot open. The catch
        ' treats every one of these as the missing default logo image.
        Try ' First Time - Check if Bus info is all entry
            ds.Clear() 'Clear dataset so as not to display a result as many times as 
            'button click again
            sql = "SELECT * FROM tblBus"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "PirteyEsek")

            MaxRows = ds.Tables("PirteyEsek").Rows.Count
            lblShem.Text = ds.Tables("PirteyEsek").Rows(0)("Shem")
            lblKtovetEirMikud.Text = ds.Tables("PirteyEsek").Rows(0)("Ktovet") & ", " & ds.Tables("PirteyEsek").Rows(0)("Eir") & "   " & ds.Tables("PirteyEsek").Rows(0)("Mikud")
            lblTelFax.Text = "טלפון: " & ds.Tables("PirteyEsek").Rows(0)("Tel") & " / " & "פקס: " & ds.Tables("PirteyEsek").Rows(0)("Fax")

            lblEmail.Text = ds.Tables("PirteyEsek").Rows(0)("Email")
            ' The email address and the SadeText1 value are kept in shared fields for use outside
            ' this method.
            UserEmail = lblEmail.Text
            UserEmailGmailSisma = ds.Tables("PirteyEsek").Rows(0)("SadeText1") 'The E-mail Password
            ' The logo path is App_Path() plus "Pics/" plus the file name stored in the Logo
            ' column.
            LogoEsek = App_Path() & "Pics/" & ds.Tables("PirteyEsek").Rows(0)("Logo")
            imgLogo.Load(LogoEsek)
            imgLogo.SizeMode = PictureBoxSizeMode.Zoom
        Catch ex As Exception
            Dim Hodaa As String = ""
            Dim dir As String
            Dim Response As Integer
            Hodaa &= "שדרוג זה מחייב הורדת קובץ תמונה" & vbNewLine
            Hodaa &= "המהווה ברירת מחדל ללוגו עסק" & vbNewLine
            Hodaa &= "מאחר וקובץ זה אינו קיים בגרסה זו" & vbNewLine
            Hodaa &= "יש לבצע הורדה מאתר התוכנה" & vbNewLine
            Hodaa &= vbNewLine
            Hodaa &= "האם ברצונך לבצע זאת כעת" & vbNewLine
            Response = MsgBox(Hodaa, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "קובץ לא קיים")
            ' The current process is fetched up front so that the No branch can end the program at
            ' once.
            Dim NowProcess As Process = Process.GetCurrentProcess()
            If Response = vbYes Then ' User chose Yes.
                Try
                    Me.Cursor = Cursors.WaitCursor
                    dir = "http://software.example/renterel/download/NoPic.jpg"
                    Dim target As String = App_Path() & "Pics/" & "NoPic.jpg"
                    ' This overload means: no credentials, no progress UI, a 200000 ms (200 s)
                    ' connection timeout, and overwrite of any existing file. It returns only
                    ' after the transfer ends or fails.
                    My.Computer.Network.DownloadFile(dir, target, "", "", False, 200000, True)
                    Me.Cursor = Cursors.Default

                    MsgBox("ההורדה מתבצעת כעת.", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "הורדה החלה")
                Catch exDownload As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox(exDownload.Message, MsgBoxStyle.Critical)
                End Try


            Else ' User chose No.
                ' Kill ends the process immediately, so the connection close and any code after
                ' this never run.
                MsgBox("התוכנה אנה יכולה להמשיך לפעול ללא הורדה זו ונאלצת להיסגר", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול שדרוג")
                NowProcess.Kill()


            End If


        End Try
        ' Reached after a successful read, and after the Yes branch of the download prompt.
        con.Close()

    End Sub

    'Sends the program's version and usage details through the contact form of the web page

    Private Sub ShelachToSql()
        Me.Cursor = Cursors.WaitCursor
        Dim curr As String
        Dim wLocal As String
        Dim currentVersion As String
        currentVersion = Application.ProductVersion
        wLocal = CultureInfo.CurrentCulture.ToString
        ' Refreshes SachMenuyim before the report is built. It opens con itself, so con must be
        ' closed at this point.
        KamutMenuyim()


        ' The report combines shared licence fields, the labels filled by HatzegPirteyEsek, and
        ' the Peilut log that button handlers such as btnIndex_Click append to.
        curr = "תוכנה - זוג" & vbNewLine &
        "גירסה= " & currentVersion & vbNewLine &
        "סוג משתמש= " & NihulModoulType & vbNewLine &
        "תאריך התחלה= " & NihulRegStartDate & vbNewLine &
        "תאריך סיום= " & NihulRegEndDate & vbNewLine &
        "שם שדכן= " & lblShem.Text & vbNewLine &
        "כתובת ומיקוד= " & lblKtovetEirMikud.Text & vbNewLine &
        "אימייל= " & lblEmail.Text & vbNewLine &
        "סיסמת כניסה= " & NihulPasValid & vbNewLine &
        "מדינה= " & wLocal & vbNewLine &
        "hdsn= " & NihulHdSn & vbNewLine &
        "כמות מנויים= " & SachMenuyim & vbNewLine &
        "סיכום: " & Peilut
        Try


            ' Fills fields on the page already loaded in frmVideo's browser. If the page is not
            ' loaded or an id is absent, the resulting exception is swallowed by the empty catch
            ' and nothing is sent.
            frmVideo.wbrInternet.Document.GetElementById("your-name").SetAttribute("value", "זוג פעילה")
            frmVideo.wbrInternet.Document.GetElementById("your-email").SetAttribute("value", "contact@software.example")
            frmVideo.wbrInternet.Document.GetElementById("your-subject").SetAttribute("value", "זוג פעילה")
            frmVideo.wbrInternet.Document.GetElementById("your-message").SetAttribute("value", curr)

            ' Sleep blocks the UI thread for one second before navigation is allowed and the form
            ' is submitted.
            Thread.Sleep(1000)
            frmVideo.wbrInternet.AllowNavigation = True


            ' The first form on the page is the one submitted.
            frmVideo.wbrInternet.Document.Forms(0).InvokeMember("submit")

        Catch ex As Exception


        End Try

        ' Because the catch swallows every error, the cursor is always restored here.
        Me.Cursor = Cursors.Default
    End Sub

    'Calculation of how many members there are in the system
    Private Sub KamutMenuyim()
        con.Open()
        Try
            ' ds is shared with other methods, and ds.Clear empties every table in it, including
            ' "Knisot" and "PirteyEsek" filled earlier.
            ds.Clear() 'Clear dataset so as not to display a result as many times as 
            'button click again
            sql = "SELECT * FROM tblManuy"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "Kamut")
            MaxRows = ds.Tables("Kamut").Rows.Count
            SachMenuyim = MaxRows
        Catch ex As Exception
            ' If the query fails, the count falls back to 1 rather than 0.
            SachMenuyim = 1

        End Try
        con.Close()
    End Sub

    Private Sub btnShidrug_Click(sender As System.Object, e As System.EventArgs) Handles btnShidrug.Click
        ' Opens the dialog whose upgrade button BdokNeedUpdate enabled or disabled.
        frmShonot.ShowDialog()

    End Sub

    ' Click on the button to add a first entry form menuyim
    Private Sub btnKartisNew_Click(sender As System.Object, e As System.EventArgs) Handles btnKartisNew.Click
        ' ManuyIndicator and the caption are shared values set before the dialog opens, so
        ' frmManuy can read them on load.
        ManuyIndicator = 1
        KoteretManuy = "הוספת מנוי חדש"
        With frmManuy
            .Text = KoteretManuy
            ' Full size here replaces the size set in HagadarotTefasim, which is 110 pixels
            ' smaller.
            .Width = Me.Width
            .Height = Me.Height
            .StartPosition = FormStartPosition.CenterScreen
        End With

        frmManuy.ShowDialog()
        ' Disposing the default instance makes the next reference to frmManuy create a fresh form.
        ' LoadManuy then reloads the data after the dialog closes.
        frmManuy.Dispose()
        LoadManuy()
    End Sub

    'Here we are seeing a change of background on the button when moving on it 

    Private Sub btnKartisNew_MouseLeave(sender As Object, e As EventArgs) Handles btnKartisNew.MouseLeave
        btnKartisNew.BackgroundImage = btnBlue.BackgroundImage
        btnKartisNew.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnKartisNew_MouseMove(sender As Object, e As MouseEventArgs) Handles btnKartisNew.MouseMove
        btnKartisNew.BackgroundImage = btnGreen.BackgroundImage
        btnKartisNew.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub


    'open the selected forms meetings list

    Private Sub btnPgishotMain_Click(sender As System.Object, e As System.EventArgs) Handles btnPgishotMain.Click
        ' The indicator must be set before ShowDialog so that the list form sees it while loading.
        PgishotTypeIndicator = 1
        frmPgishotList.ShowDialog()

    End Sub



    'Here we are seeing a change of background on the button when moving on it 
    Private Sub btnPgishotMain_MouseLeave(sender As Object, e As EventArgs) Handles btnPgishotMain.MouseLeave
        btnPgishotMain.BackgroundImage = btnBlue.BackgroundImage
        btnPgishotMain.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnPgishotMain_MouseMove(sender As Object, e As MouseEventArgs) Handles btnPgishotMain.MouseMove
        btnPgishotMain.BackgroundImage = btnGreen.BackgroundImage
        btnPgishotMain.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub


    'open the selected forms Tasks

    Private Sub btnTizkorot_Click(sender As System.Object, e As System.EventArgs) Handles btnTizkorot.Click
        frmTizkorot.ShowDialog()

        ' The count is taken again after the reminders dialog closes, so reminders marked done
        ' there are reflected on the button.
        KamutTizkorotLoButzuo()

    End Sub
    'Here we are seeing a change of background on the button when moving on it 
    Private Sub btnTizkorot_MouseLeave(sender As Object, e As EventArgs) Handles btnTizkorot.MouseLeave
        btnTizkorot.BackgroundImage = btnBlue.BackgroundImage
        btnTizkorot.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnTizkorot_MouseMove(sender As Object, e As MouseEventArgs) Handles btnTizkorot.MouseMove
        btnTizkorot.BackgroundImage = btnGreen.BackgroundImage
        btnTizkorot.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    'open the selected forms Files

    Private Sub btnShonot_Click(sender As System.Object, e As System.EventArgs) Handles btnShonot.Click
        frmShonot.ShowDialog()

    End Sub
    'Here we are seeing a change of background on the button when moving on it 
    Private Sub btnShonot_MouseLeave(sender As Object, e As EventArgs) Handles btnShonot.MouseLeave
        btnShonot.BackgroundImage = btnBlue.BackgroundImage
        btnShonot.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnShonot_MouseMove(sender As Object, e As MouseEventArgs) Handles btnShonot.MouseMove
        btnShonot.BackgroundImage = btnGreen.BackgroundImage
        btnShonot.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    'Open of the form data index
    Private Sub btnIndex_Click(sender As System.Object, e As System.EventArgs) Handles btnIndex.Click
        frmIndex.ShowDialog()
        ' Appended after the dialog closes, with the timestamp directly after the text.
        ' ShelachToSql later sends this log.
        Peilut &= "נכנס לטופס אינדקסים" & Now & vbNewLine
    End Sub

    'Here we are seeing a change of background on the button when moving on it 
    Private Sub btnIndex_MouseLeave(sender As Object, e As EventArgs) Handles btnIndex.MouseLeave
        btnIndex.BackgroundImage = btnBlue.BackgroundImage
        btnIndex.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub btnIndex_MouseMove(sender As Object, e As MouseEventArgs) Handles btnIndex.MouseMove
        btnIndex.BackgroundImage = btnGreen.BackgroundImage
        btnIndex.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    'Open of the form business details 

    Private Sub btnEsek_Click(sender As System.Object, e As System.EventArgs) Handles btnEsek.Click
        frmBus.ShowDialog()

    End Sub

    'Change the value of a variable according to the type of user

    Private Sub chkZihuy_CheckedChanged(sender As Object, e As EventArgs) Handles chkZihuy.CheckedChanged

        ' CheckState is stored as its integer value: 0 for unchecked, 1 for checked, 2 for
        ' indeterminate.
        ManuyZihuy = chkZihuy.CheckState

    End Sub

    ' click directive in data grid view gender

    Private Sub dtgGender_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgGender.CellContentClick

    End Sub
End Class
