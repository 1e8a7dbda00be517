' Runs the program's opening window: on load it logs this start in tblEntries, refuses a system
' date earlier than the last logged entry, and shows the business details, the open-task count,
' headings for frmIndex, the licence status and whether a newer version is published. On close it
' writes the close time and shows a farewell box. Every database step goes through the one
' connection con, which each method opens and closes itself, so a method must not start while
' another holds it open; only AdkenZmanSgiratTochna checks first. Several methods reuse ds and da,
' each clearing ds before filling its own named table. Buttons open the other forms as dialogs,
' and hover handlers swap button images.
Imports System.Data.OleDb

Public Class frmMainRenterel
    ''' <summary>
    ''' Runs on every close, including the one KnisotLaTochna starts when it refuses the date;
    ''' ShgiatZmanIndicator, set there, tells the two cases apart.
    ''' </summary>
    Private Sub frmMainRenterel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing 'סיום הפעלת התוכנה
        ' The close time is written before the farewell message. A start refused for its date added
        ' no row of its own, so the last row, an earlier session's, keeps its close time.
        If ShgiatZmanIndicator = 0 Then AdkenZmanSgiratTochna()
        Dim Hodaa As String = ""
        Hodaa &= "תודה שהשתמשתם בתוכנה זוג - תוכנה לשידוכים" & vbNewLine
        Hodaa &= "אנא ספרו גם לאחרים" & vbNewLine
        Hodaa &= vbNewLine
        Hodaa &= "חברת התוכנה" & vbNewLine
        ' Contact lines come from the Sochen globals unless SochenFullName equals one fixed name,
        ' in which case fixed lines are used instead. In both branches the name and phone lines
        ' are added only when NihulModoulType is "Demo".
        If SochenFullName <> "ישראל ישראלי" Then
            Hodaa &= SochenWebSite & vbNewLine
            Hodaa &= SochenEmail & vbNewLine
            Hodaa &= vbNewLine
            If NihulModoulType = "Demo" Then
                Hodaa &= SochenFullName & vbNewLine
                Hodaa &= SochenPel & vbNewLine
            End If
        Else
            Hodaa &= "http://www.matchmaking-site.example/" & vbNewLine
            Hodaa &= "support@matchmaking-site.example" & vbNewLine
            Hodaa &= vbNewLine
            If NihulModoulType = "Demo" Then
                Hodaa &= "ישראל ישראלי" & vbNewLine
                Hodaa &= "050-0000000 / 052-0000000" & vbNewLine
            End If
        End If
        ' vbMsgBoxRight and vbMsgBoxRtlReading align the box and read it right to left for the
        ' Hebrew text.
        MsgBox(Hodaa, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "יציאה")
    End Sub

    ''' <summary>
    ''' Shared by the methods below. ds, da, sql and MaxRows are reused by several of them, so each
    ''' call clears ds before filling its own named table, and MaxRows holds only the last query's
    ''' count.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim SachMenuyim As Integer

    ''' <summary>
    ''' A separate set for the open-task count, which keeps its rows apart from ds.
    ''' </summary>
    Dim dsTZ As New DataSet
    Dim daTZ As New OleDbDataAdapter
    Dim sqlTZ As String
    Dim incDecTZ As Integer
    Dim MaxRowsTZ As Integer

    ''' <summary>
    ''' A separate set for the heading rows read by HaaleKotarot.
    ''' </summary>
    Dim dsKT As New DataSet
    Dim daKT As New OleDbDataAdapter
    Dim sqlKT As String
    Dim incDecKT As Integer
    Dim MaxRowsKT As Integer

    ''' <summary>
    ''' The connection string must be set first, because every later call opens con. KnisotLaTochna
    ''' runs before the status, version, heading and business steps. When it refuses the date it
    ''' calls Close, and Load still goes on with the remaining calls after it returns.
    ''' </summary>
    Private Sub frmMainRenterel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        Me.WindowState = FormWindowState.Maximized
        HatzegYomDate() 'זמן ותאריך
        HagadarotTefasim() 'מאפיינים כלליים של כל הטפסים
        ManuyZihuy = True 'ברירת מחדל להצגת פרטים מזהים
        KamutTizkorotLoButzuo() 'חישוב כמות המשימות לביצוע
        KnisotLaTochna()
        hatzegStatusTochna()
        BdokNeedUpdate()
        HatzegAtarUser()
        HaaleKotarot()
        HatzegPirteyEsek()
        ShelachToSql()
    End Sub

    Private Sub ShelachToSql()
    End Sub

    ''' <summary>
    ''' Counts the rows of tblManuy into SachMenuyim. A failed query sets 1 rather than 0, while a
    ''' failure in con.Open lies outside the Try and reaches the caller.
    ''' </summary>
    Private Sub KamutMenuyim()
        con.Open()
        Try

            ds.Clear()
            sql = "SELECT * FROM tblManuy"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "Kamut")
            MaxRows = ds.Tables("Kamut").Rows.Count
            SachMenuyim = MaxRows
        Catch ex As Exception
            SachMenuyim = 1
        End Try
        con.Close()
    End Sub

    ''' <summary>
    ''' Fills the business labels from the first tblBus row and publishes the email, a second mail
    ''' field and the logo path through globals. Any exception in the Try, such as one from an empty
    ''' table or from a logo file that cannot be loaded, leads to the download prompt in the Catch.
    ''' </summary>
    Private Sub HatzegPirteyEsek()
        con.Open()
        Try
            ds.Clear()
            sql = "SELECT * FROM tblBus"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "PirteyEsek")
            MaxRows = ds.Tables("PirteyEsek").Rows.Count

            lblShem.Text = ds.Tables("PirteyEsek").Rows(0).Item("Shem")
            lblKtovetEirMikud.Text = ds.Tables("PirteyEsek").Rows(0).Item("Ktovet") & ", " & ds.Tables("PirteyEsek").Rows(0).Item("Eir") & "   " & ds.Tables("PirteyEsek").Rows(0).Item("Mikud")
            lblTelFax.Text = "טלפון: " & ds.Tables("PirteyEsek").Rows(0).Item("Tel") & " / " & "פקס: " & ds.Tables("PirteyEsek").Rows(0).Item("Fax")
            lblEmail.Text = ds.Tables("PirteyEsek").Rows(0).Item("Email")
            UserEmail = lblEmail.Text
            UserEmailGmailSisma = ds.Tables("PirteyEsek").Rows(0).Item("SadeText1")
            ' Logo holds only a file name, which is resolved under the Pics folder of App_Path().
            LogoEsek = App_Path() & "Pics/" & ds.Tables("PirteyEsek").Rows(0).Item("Logo")

            imgLogo.Load(LogoEsek)
            imgLogo.SizeMode = PictureBoxSizeMode.Zoom

        Catch ex As Exception
            Dim Hodaa As String = ""
            Hodaa &= "שדרוג זה מחייב הורדת קובץ תמונה" & vbNewLine
            Hodaa &= "המהווה ברירת מחדל ללוגו עסק" & vbNewLine
            Hodaa &= "מאחר וקובץ זה אינו קיים בגרסה זו" & vbNewLine
            Hodaa &= "יש לבצע הורדה מאתר התוכנה" & vbNewLine
            Hodaa &= vbNewLine
            Hodaa &= "האם ברצונך לבצע זאת כעת" & vbNewLine

            Dim Result As Integer = MsgBox(Hodaa, vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "קובץ לא קיים")
            ' The No branch ends the process through this handle with Kill, which stops it at
            ' once. FormClosing then does not run, and no close time is written for this start.
            Dim NowProcess As Process = Process.GetCurrentProcess()

            If Result = vbYes Then
                Try
                    Me.Cursor = Cursors.WaitCursor
                    Dim DownLink As String = "http://www.software-house.example/progrun/renterel/download/NoPic.jpg"
                    Dim DownSaveTo As String = App_Path() & "Pics/NoPic.jpg"
                    ' The arguments give an empty user name and password, no progress dialog, a
                    ' 200000 millisecond timeout, and permission to overwrite an existing
                    ' NoPic.jpg. Any exception from the call is shown by the inner Catch.
                    My.Computer.Network.DownloadFile(DownLink, DownSaveTo, "", "", False, 200000, True)

                    Me.Cursor = Cursors.Default
                    MsgBox("ההורדה מתבצעת כעת.", vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "הורדה החלה")
                Catch exDownload As Exception
                    MsgBox(exDownload.Message, vbCritical)
                End Try
            Else
                MsgBox("התוכנה אנה יכולה להמשיך לפעול ללא הורדה זו ונאלצת להיסגר", vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "ביטול שדרוג")
                NowProcess.Kill()
            End If


        End Try
        ' Also reached after a Yes answer, so Load goes on while imgLogo has no logo loaded.
        con.Close()
    End Sub

    ''' <summary>
    ''' Reads the heading rows and puts the first seven, in the order the query returns them, on
    ''' seven labels of frmIndex. If the read fails, it tries to create and seed the table and then
    ''' calls itself again. A second failure ends at the failed CREATE TABLE, so the recursion stops
    ''' there.
    ''' </summary>
    Private Sub HaaleKotarot()
        con.Open()
        Try
            dsKT.Clear()
            sqlKT = "SELECT KoteretId,Koteret FROM tblKotarot"
            daKT = New OleDb.OleDbDataAdapter(sqlKT, con)
            daKT.Fill(dsKT, "Kotarot")
            MaxRowsKT = dsKT.Tables("Kotarot").Rows.Count
            frmIndex.lblEyes.text = dsKT.Tables("Kotarot").Rows(0).Item("Koteret")
            frmIndex.lblHairType.text = dsKT.Tables("Kotarot").Rows(1).Item("Koteret")
            frmIndex.lblHairColor.text = dsKT.Tables("Kotarot").Rows(2).Item("Koteret")
            frmIndex.lblGuf.text = dsKT.Tables("Kotarot").Rows(3).Item("Koteret")
            frmIndex.lblSafa.text = dsKT.Tables("Kotarot").Rows(4).Item("Koteret")
            frmIndex.lblDat.text = dsKT.Tables("Kotarot").Rows(5).Item("Koteret")
            frmIndex.lblHaskala.text = dsKT.Tables("Kotarot").Rows(6).Item("Koteret")
        Catch ex As Exception
            ' Closed before TzorKotarotTable, which opens con itself and would fail on a
            ' connection that is already open.
            con.Close()
            ' Any read failure, not only a missing table, leads here. Where the table is there
            ' already (fewer than seven headings, or a failed read), CREATE TABLE fails: the
            ' labels then keep the headings read so far and their own texts.
            Try
                TzorKotarotTable()
            Catch exTable As Exception
                ' TzorKotarotTable leaves con open when one of its commands throws, so it is
                ' closed here.
                con.Close()
                Exit Sub
            End Try
            ' The nested call closes con before returning, and the Close below then acts on a
            ' closed connection, which OleDbConnection allows.
            HaaleKotarot()
        End Try
        con.Close()
    End Sub

    ''' <summary>
    ''' Creates tblKotarot with an autonumber key and a text column, then inserts the seven default
    ''' headings with keys 1 to 7. Their order matters because HaaleKotarot maps rows by position,
    ''' from row 0 on the eye-colour label through row 6 on the education label.
    ''' </summary>
    Private Sub TzorKotarotTable()
        Dim command As OleDbCommand = Nothing
        con.Open()
        sql = "CREATE TABLE tblKotarot(KoteretId " _
        & "IDENTITY PRIMARY KEY " _
        & "NOT NULL," _
        & "Koteret VARCHAR)"
        command = New OleDbCommand(sql, con)
        ' Each command runs on its own with no transaction, so a failure part way leaves the table
        ' holding only the rows inserted so far.
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (1, 'צבע עיניים' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (2, 'סוג שיער' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (3, 'צבע שיער' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (4, 'מבנה גוף' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (5, 'שפת אם' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (6, 'זיקה לדת' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        sql = "INSERT INTO tblKotarot(KoteretId, Koteret) VALUES (7, 'השכלה' ) "
        command = New OleDbCommand(sql, con)
        command.ExecuteNonQuery()

        con.Close()

    End Sub

    ''' <summary>
    ''' Loads the start page for the licence mode into wbrMain; any other NihulModoulType leaves the
    ''' browser unchanged.
    ''' </summary>
    Private Sub HatzegAtarUser()
        Select Case NihulModoulType
            Case "Demo"
                wbrMain.Navigate("http://www.software-house.example/progrun/renterel/progrun/start/RenterelDemo.htm")
            Case "Rent"
                wbrMain.Navigate("http://www.software-house.example/progrun/renterel/progrun/start/RenterelRent.htm")
            Case "Ownr"
                wbrMain.Navigate("http://www.software-house.example/progrun/renterel/progrun/start/RenterelOwner.htm")
        End Select
    End Sub

    Private Sub BdokNeedUpdate()
        ' Each failed statement is skipped. If the server cannot be reached, WritedVersion stays
        ' Nothing and btnShidrug's text becomes empty. The check below then copies the current
        ' version into it, so the button ends up disabled and no notice is shown.
        On Error Resume Next
        txtHodaot.Text = ""
        Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create("http://www.software-house.example/progrun/renterel/Hafaala/SqlUpdate.txt")
        Dim response As System.Net.HttpWebResponse = request.GetResponse()
        Dim SR As New IO.StreamReader(response.GetResponseStream)
        Dim WritedVersion As String = SR.ReadToEnd()
        SR.Close()
        response.Close()

        lblCurrentVersion.Text = Application.ProductVersion
        btnShidrug.text = WritedVersion
        If btnShidrug.Text = "" Then btnShidrug.Text = lblCurrentVersion.Text
        ' An exact string comparison with Application.ProductVersion: a file text that differs in
        ' any character, even a trailing line break, enables the upgrade path.
        If btnShidrug.Text = lblCurrentVersion.Text Then
            btnShidrug.Enabled = False
            ' The upgrade button on frmShonot follows the same state, so the upgrade can be
            ' reached from either form.
            frmShonot.btnShadregNow.Enabled = False
        Else
            btnShidrug.Enabled = True
            frmShonot.btnShadregNow.Enabled = True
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

    ''' <summary>
    ''' For Demo and Rent the progress bar's Maximum is 30 or 365 days and its Value is YamimLeft,
    ''' or 0 when YamimLeft is zero or negative. For example, 12 days left in Demo fills 12 of 30.
    ''' ProgressBar throws when Value is above Maximum, so YamimLeft must not exceed that length.
    ''' </summary>
    Private Sub hatzegStatusTochna()
        Select Case NihulModoulType
            Case "Demo"
                prgYamimLeft.Visible = True
                prgYamimLeft.Maximum = 30
                lblStatusTochna.Text = "חינם ל 30 יום נסיון"
                lblSochenOrStatus.Text = "להפעלה צור קשר: " & SochenFullName & "/" & SochenPel
                If YamimLeft <= 0 Then
                    lblSochenOrStatus.Text = "זמן השימוש בתוכנה הסתיים" & vbNewLine & SochenFullName & "/" & SochenPel
                    prgYamimLeft.Value = 0
                Else
                    lblSochenOrStatus.Text = "נותרו עוד: " & YamimLeft & " יום לשימוש בתוכנה"
                    prgYamimLeft.Value = YamimLeft
                End If

            Case "Rent"
                prgYamimLeft.Visible = True
                prgYamimLeft.Maximum = 365
                lblStatusTochna.Text = "תוכנה בשכירות לתקופה מוגבלת"
                If YamimLeft <= 0 Then
                    lblSochenOrStatus.Text = "זמן השימוש בתוכנה הסתיים" & vbNewLine & "צור קשר. 050-0000000 ישראל"
                    prgYamimLeft.Value = 0
                Else
                    lblSochenOrStatus.Text = "נותרו עוד: " & YamimLeft & " יום לשימוש בתוכנה"
                    prgYamimLeft.Value = YamimLeft
                End If
                prgYamimLeft.Visible = True
            ' Owned copies hide both the progress bar and the status line.
            Case "Ownr"
                lblStatusTochna.Text = "תוכנה ברכישה ללא הגבלת זמן"
                prgYamimLeft.Visible = False
                lblSochenOrStatus.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' Writes the current time as HH:mm into column 3 of the row at the end of the fill order,
    ''' which the code treats as this start's entry; with 5 rows, incDec is 4. The command builder
    ''' derives the UPDATE from the SELECT, which needs a primary key on tblEntries.
    ''' </summary>
    Private Sub AdkenZmanSgiratTochna()
        ' The connection can already be open here, as when the window closes while a method holds it.
        If con.State = ConnectionState.Closed Then con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblEntries"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "AdkenZmanSgira")
        MaxRows = ds.Tables("AdkenZmanSgira").Rows.Count
        incDec = MaxRows - 1
        Dim cmdbldr As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        ds.Tables("AdkenZmanSgira").Rows(incDec).Item(3) = Format(Now, "HH:mm")
        da.Update(ds, "AdkenZmanSgira")
        con.Close()
    End Sub

    ''' <summary>
    ''' Logs this start: column 1 holds the date, and columns 2 and 3 both hold the start time, with
    ''' column 3 overwritten by AdkenZmanSgiratTochna on close. The two flags are reset first, and
    ''' KnisaRishona becomes 1 when the table is empty. The date check reads the last row in fill
    ''' order.
    ''' </summary>
    Private Sub KnisotLaTochna()
        ShgiatZmanIndicator = 0
        KnisaRishona = 0
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblEntries"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "Knisot")
        MaxRows = ds.Tables("Knisot").Rows.Count
        If MaxRows < 1 Then
            KnisaRishona = 1
        Else
            incDec = MaxRows - 1
            Dim LastKnisaDate As Date
            ' Example: a last entry one day after today gives Compare -1 and the start is refused,
            ' while equal dates give 0 and the start is logged.
            LastKnisaDate = CDate(ds.Tables("Knisot").Rows(incDec).Item(1))
            Dim DateToday As Date
            DateToday = Date.Today
            ' Stops the start when today is earlier than the last logged entry date. Exit Sub
            ' skips the insert below, so a backward date is never written to tblEntries. The dates
            ' are compared as dates, whatever the culture's day and month order.
            If Date.Compare(DateToday, LastKnisaDate) < 0 Then
                ShgiatZmanIndicator = 1
                con.Close()
                MsgBox("תאריך מערכת ההפעלה שלך שגוי. נא בדוק ושנה לתאריך הנוכחי" & vbNewLine & "התוכנה תיסגר בשלב זה עד לביצוע שינוי התאריך", vbCritical + vbMsgBoxRight, "שגיאת תאריך נוכחי")
                ' Close raises FormClosing, which reads the indicator set above and skips the
                ' close-time update.
                Me.Close()
                Exit Sub
            End If
        End If

        ' Built before Update so that da has an INSERT command derived from its SELECT.
        Dim cmdbldr As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        Dim selectedRow As DataRow = ds.Tables("Knisot").NewRow
        ' Column 1 holds the date itself, so CDate reads it back under any culture.
        selectedRow.Item(1) = Date.Today.Date
        selectedRow(2) = Format(Now, "HH:mm")
        selectedRow(3) = Format(Now, "HH:mm")
        ds.Tables("Knisot").Rows.Add(selectedRow)
        da.Update(ds, "Knisot")
        con.Close()
        ' Runs only when the start is logged, since a refused start has already exited above.
        HagderMaleFemaleNoPic()
    End Sub

    ''' <summary>
    ''' Counts tasks with Butza False and shows the count on btnTizkorot, or a plain caption at
    ''' zero; the ORDER BY has no effect on the count. It runs at load and again after the task
    ''' dialog closes, so the caption follows changes made there.
    ''' </summary>
    Private Sub KamutTizkorotLoButzuo()
        con.Open()
        dsTZ.Clear()
        sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret " _
                & "WHERE Butza = False ORDER BY TDate DESC,TTime DESC"
        daTZ = New OleDb.OleDbDataAdapter(sqlTZ, con)
        daTZ.Fill(dsTZ, "TizkoretMone")
        MaxRowsTZ = dsTZ.Tables("TizkoretMone").Rows.Count
        If MaxRowsTZ > 0 Then
            btnTizkorot.Text = MaxRowsTZ & " משימות לא בוצעו"
        Else
            btnTizkorot.Text = "משימות לביצוע"
        End If
        con.Close()
    End Sub


    ''' <summary>
    ''' Hover styling shared by each menu button: moving over a button copies btnGreen's background
    ''' image and shows a hand cursor, and leaving restores btnBlue's image and the default cursor.
    ''' </summary>
    Private Sub btnSearch_MouseLeave(sender As Object, e As EventArgs) Handles btnSearch.MouseLeave
        btnSearch.BackgroundImage = btnBlue.BackgroundImage
        btnSearch.Cursor = Cursors.Default
    End Sub
    Private Sub btnSearch_MouseMove(sender As Object, e As MouseEventArgs) Handles btnSearch.MouseMove
        btnSearch.BackgroundImage = btnGreen.BackgroundImage
        btnSearch.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Sizes each child form 110 pixels narrower and shorter than this window (90 for frmSearch)
    ''' and centres it on screen. The settings apply to the default instances, so a form that is
    ''' disposed and recreated loses them.
    ''' </summary>
    Private Sub HagadarotTefasim()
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
        With frmSearch
            .Width = Me.Width - 90
            .Height = Me.Height - 90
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

    Private Sub btnShonot_Click(sender As Object, e As EventArgs) Handles btnShonot.Click
        frmShonot.ShowDialog()
    End Sub

    Private Sub btnShonot_MouseLeave(sender As Object, e As EventArgs) Handles btnShonot.MouseLeave
        btnShonot.BackgroundImage = btnBlue.BackgroundImage
        btnShonot.Cursor = Cursors.Default
    End Sub

    Private Sub btnShonot_MouseMove(sender As Object, e As MouseEventArgs) Handles btnShonot.MouseMove
        btnShonot.BackgroundImage = btnGreen.BackgroundImage
        btnShonot.Cursor = Cursors.Hand
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        frmSearch.ShowDialog()
    End Sub

    ''' <summary>
    ''' CheckState converts to Boolean: Unchecked gives False, and Checked or Indeterminate give
    ''' True. Load sets ManuyZihuy to True before the box is touched.
    ''' </summary>
    Private Sub chkZihuy_CheckedChanged(sender As Object, e As EventArgs) Handles chkZihuy.CheckedChanged
        ManuyZihuy = chkZihuy.CheckState
    End Sub

    Private Sub btnTizkorot_Click(sender As Object, e As EventArgs) Handles btnTizkorot.Click
        frmTizkorot.ShowDialog()
        ' Refreshes the task caption once the dialog has closed.
        KamutTizkorotLoButzuo()
    End Sub

    Private Sub btnTizkorot_MouseLeave(sender As Object, e As EventArgs) Handles btnTizkorot.MouseLeave
        btnTizkorot.BackgroundImage = btnBlue.BackgroundImage
        btnTizkorot.Cursor = Cursors.Default
    End Sub

    Private Sub btnTizkorot_MouseMove(sender As Object, e As MouseEventArgs) Handles btnTizkorot.MouseMove
        btnTizkorot.BackgroundImage = btnGreen.BackgroundImage
        btnTizkorot.Cursor = Cursors.Hand
    End Sub

    Private Sub btnPgishot_Click(sender As Object, e As EventArgs) Handles btnPgishot.Click
        ' Set before the dialog opens, so the value is in place when frmPgishotList loads.
        PgishotTypeIndicator = 1 'בס"ד
        frmPgishotList.ShowDialog()

    End Sub

    Private Sub btnPgishot_MouseLeave(sender As Object, e As EventArgs) Handles btnPgishot.MouseLeave
        btnPgishot.BackgroundImage = btnBlue.BackgroundImage
        btnPgishot.Cursor = Cursors.Default
    End Sub

    Private Sub btnPgishot_MouseMove(sender As Object, e As MouseEventArgs) Handles btnPgishot.MouseMove
        btnPgishot.BackgroundImage = btnGreen.BackgroundImage
        btnPgishot.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Only the time is refreshed on each tick; the date and day labels are set once by
    ''' HatzegYomDate at load.
    ''' </summary>
    Private Sub tmrNow_Tick(sender As Object, e As EventArgs) Handles tmrNow.Tick 'זמן ותאריך
        lblTime.text = Format(Now, "HH:mm:ss")
    End Sub

    ''' <summary>
    ''' DayOfWeek counts Sunday as 0, so adding 1 maps Sunday to 1 through Saturday to 7. For
    ''' example, Tuesday is 2, becomes 3, and shows the third day's name.
    ''' </summary>
    Private Sub HatzegYomDate()
        lblDate.Text = Format(Date.Today.Date, "dd/MM/yyyy")
        Dim ShemYom As Integer
        ShemYom = Date.Today.DayOfWeek
        ShemYom += 1
        Select Case ShemYom
            Case 1
                lblDay.Text = "יום ראשון"
            Case 2
                lblDay.Text = "יום שני"
            Case 3
                lblDay.Text = "יום שלישי"
            Case 4
                lblDay.Text = "יום רביעי"
            Case 5
                lblDay.Text = "יום חמישי"
            Case 6
                lblDay.Text = "יום שישי"
            Case 7
                lblDay.Text = "יום שבת"
        End Select
    End Sub

    ''' <summary>
    ''' Sets ManuyIndicator to 1 and a caption for adding a new member, and gives frmManuy the size
    ''' of frmSearch. Dispose after the dialog makes the next use of the default frmManuy create a
    ''' new instance, which drops the size set by HagadarotTefasim, so the size is set here each
    ''' time.
    ''' </summary>
    Private Sub btnKartisNew_Click(sender As Object, e As EventArgs) Handles btnKartisNew.Click
        ManuyIndicator = 1
        KoteretManuy = "הוספת מנוי חדש"
        With frmManuy
            .Text = KoteretManuy
            .Width = frmSearch.Width
            .Height = frmSearch.Height
            .StartPosition = FormStartPosition.CenterScreen
        End With
        frmManuy.ShowDialog()
        frmManuy.Dispose()
    End Sub

    Private Sub btnKartisNew_MouseLeave(sender As Object, e As EventArgs) Handles btnKartisNew.MouseLeave
        btnKartisNew.BackgroundImage = btnBlue.BackgroundImage
        btnKartisNew.Cursor = Cursors.Default
    End Sub

    Private Sub btnKartisNew_MouseMove(sender As Object, e As MouseEventArgs) Handles btnKartisNew.MouseMove
        btnKartisNew.BackgroundImage = btnGreen.BackgroundImage
        btnKartisNew.Cursor = Cursors.Hand
    End Sub

    Private Sub btnIndex_Click(sender As Object, e As EventArgs) Handles btnIndex.Click
        frmIndex.ShowDialog()
    End Sub

    Private Sub btnIndex_MouseLeave(sender As Object, e As EventArgs) Handles btnIndex.MouseLeave
        btnIndex.BackgroundImage = btnBlue.BackgroundImage
        btnIndex.Cursor = Cursors.Default
    End Sub

    Private Sub btnIndex_MouseMove(sender As Object, e As MouseEventArgs) Handles btnIndex.MouseMove
        btnIndex.BackgroundImage = btnGreen.BackgroundImage
        btnIndex.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Opens frmShonot, whose upgrade button BdokNeedUpdate enables together with btnShidrug.
    ''' </summary>
    Private Sub btnShidrug_Click(sender As Object, e As EventArgs) Handles btnShidrug.Click
        frmShonot.ShowDialog()
    End Sub

    Private Sub btnEsek_Click(sender As Object, e As EventArgs) Handles btnEsek.Click
        frmBus.ShowDialog()
    End Sub
End Class
