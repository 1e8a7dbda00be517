' Lets the user pick, show and store the pictures of a record, and pick hair colour, eye colour
' and hair type from grids. The click handlers for the main picture and pictures 1 to 10 put one
' chosen path into both ShemTmunaN and NativManuyN and load it into the matching picture box.
' CopyPic9 and CopyPic10 then copy picture 9 or 10 into the Pics folder as a resized JPEG and
' point the path field at the copy. Variables.ManuyIndicator decides which of the two fields they
' read. Clicking a picture box opens it modally in frmPicSingle, and CellEnter on each grid stores
' the current row's id and name.
Imports System.IO

Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies picture 9 into the program's Pics folder as a 400 by 400 JPEG, then points the path
    ''' variable at the copy. Hosafa works on ShemTmuna9 and Idkun on NativManuy9. Any other
    ''' value copies nothing.
    ''' </summary>
    Private Sub CopyPic9()

        ' Only Hosafa and Idkun do work here. Any other value leaves the Select at once, but the
        ' call still reaches the three-second pause at the end.
        Select Case Variables.ManuyIndicator

            Case EnumManuyIndicator.Hosafa
                ' The male, female and no-picture placeholders stay as they are. This Exit Sub
                ' also skips the pause at the end of the method.
                If ShemTmuna9 = Variables.MalePic _
            Or ShemTmuna9 = Variables.FemalePic _
            Or ShemTmuna9 = Variables.NoPic Then
                    Exit Sub
                End If

                ' Bitmap.FromFile keeps the source file open while the image lives. So the resize
                ' and the Dispose below must finish before anything else writes to or removes that
                ' file.
                picLoad.Image = Bitmap.FromFile(ShemTmuna9)

                Dim size As New Drawing.Size(400, 400)
                ' This constructor stretches the picture to exactly 400 by 400 and does not keep
                ' the aspect ratio. An 800 by 600 source is scaled by 0.5 across and by about 0.67
                ' down.
                ShemPic = New Bitmap(picLoad.Image, size)
                ' ShemPic is built before this Dispose, so disposing the loaded image closes the
                ' source file while the box goes on to show the resized bitmap.
                picLoad.Image.Dispose()
                Me.picLoad.Image = ShemPic

                ' Format "HH" is the 24-hour clock. At 22:05:09 this gives "22-05-09".
                ShaaNow = Format(Now(), "HH-mm-ss")

                ' The copy is JPEG data whatever the source's type, so its name ends "jpg".
                KovetzExtension = "jpg"


                ' The name is "pic", then OdShem, the four-digit year, the month, the day, the
                ' time and ".jpg". Month and day have no leading zero, so month 1 day 12 and month
                ' 11 day 2 both add "112". Two calls in the same second with the same OdShem build
                ' the same name.
                ShemKovetzChadash = "pic" & _
                                    OdShem & _
                                    DatePart("yyyy", Now()) & _
                                     DatePart("m", Now()) & _
                                     DatePart("d", Now()) & _
                                    ShaaNow & _
                                    "." & _
                                    KovetzExtension


                ' The forward slash after "Pics" works as a separator in Windows paths. The folder
                ' must already exist, because Save does not create it.
                DestinationFile = App_Path() & "Pics/" & _
                                         ShemKovetzChadash

                ' The data is always written as JPEG, as the name's "jpg" says.
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' From here on, later code sees the Pics copy. Hosafa has no Pics check, so
                ' calling this again makes another copy.
                ShemTmuna9 = DestinationFile

            ' In Idkun the path lives in NativManuy9, so ShemTmuna9 is neither read nor changed
            ' here.
            Case EnumManuyIndicator.Idkun

                ' The same placeholder values as in Hosafa are skipped. Here, too, the pause at
                ' the end of the method is not reached.
                If NativManuy9 = Variables.MalePic _
           Or NativManuy9 = Variables.FemalePic _
           Or NativManuy9 = Variables.NoPic Then
                    Exit Sub
                End If

                ' FileInfo only parses the path here. DirectoryName gives the folder part without
                ' the file name, and the file does not need to exist for this.
                Dim fi As System.IO.FileInfo
                fi = New System.IO.FileInfo(NativManuy9)
                Dim strFilePath As String
                strFilePath = fi.DirectoryName

                ' DirectoryName has no trailing separator, so this compares against "Pics" without
                ' the separator that DestinationFile adds. Both forms assume App_Path() ends with
                ' a separator. A path already inside Pics, including one set by an earlier call,
                ' is not copied again.
                If strFilePath = App_Path() & "Pics" Then
                    Exit Sub
                End If
                ' The steps from here on match the Hosafa branch, but they read NativManuy9
                ' instead of ShemTmuna9.
                picLoad.Image = Bitmap.FromFile(NativManuy9)

                Dim size As New Drawing.Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, size)
                picLoad.Image.Dispose()
                Me.picLoad.Image = ShemPic

                ShaaNow = Format(Now(), "HH-mm-ss")

                KovetzExtension = "jpg"


                ShemKovetzChadash = "pic" & _
                                    OdShem & _
                                    DatePart("yyyy", Now()) & _
                                     DatePart("m", Now()) & _
                                     DatePart("d", Now()) & _
                                    ShaaNow & _
                                    "." & _
                                    KovetzExtension


                ' The destination is built the same way as in Hosafa, so a copy made in either
                ' mode lands in the same Pics folder.
                DestinationFile = App_Path() & "Pics/" & _
                                         ShemKovetzChadash

                ' The bitmap saved is the 400 by 400 ShemPic now in picLoad, not the original
                ' file.
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' After this, a later Idkun call sees a folder of App_Path() plus "Pics" and
                ' leaves at the check above without making a new copy.
                NativManuy9 = DestinationFile

           

        End Select
        ' Blocks the calling thread for three seconds, so the form does not respond during the
        ' pause. It runs after a copy and when ManuyIndicator matches no case, but not after any
        ' of the early exits.
        System.Threading.Thread.Sleep(3000)

    End Sub
    ''' <summary>
    ''' Does what CopyPic9 does, but for picture 10 through ShemTmuna10 and NativManuy10. It writes
    ''' the same form fields, such as picLoad, ShemPic, ShaaNow, ShemKovetzChadash and
    ''' DestinationFile, so after a call they hold picture 10's values and no longer picture 9's.
    ''' </summary>
    Private Sub CopyPic10()

        Select Case Variables.ManuyIndicator

            Case EnumManuyIndicator.Hosafa
                ' Placeholder paths are left alone, and leaving here skips the three-second pause.
                If ShemTmuna10 = Variables.MalePic _
            Or ShemTmuna10 = Variables.FemalePic _
            Or ShemTmuna10 = Variables.NoPic Then
                    Exit Sub
                End If


                ' The source stays locked until the Dispose two steps below, once the 400 by 400
                ' copy exists.
                picLoad.Image = Bitmap.FromFile(ShemTmuna10)

                Dim size As New Drawing.Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, size)
                picLoad.Image.Dispose()
                Me.picLoad.Image = ShemPic

                ShaaNow = Format(Now(), "HH-mm-ss")

                KovetzExtension = "jpg"


                ' The same name pattern as CopyPic9: "pic", OdShem, year, month, day, time and
                ' ".jpg". If both methods run in the same second with the same OdShem, they build
                ' the same file name.
                ShemKovetzChadash = "pic" & _
                                    OdShem & _
                                    DatePart("yyyy", Now()) & _
                                     DatePart("m", Now()) & _
                                     DatePart("d", Now()) & _
                                    ShaaNow & _
                                    "." & _
                                    KovetzExtension


                DestinationFile = App_Path() & "Pics/" & _
                                         ShemKovetzChadash

                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Like picture 9 in Hosafa, there is no Pics-folder check, so each Hosafa call
                ' saves a fresh copy of whatever path ShemTmuna10 holds.
                ShemTmuna10 = DestinationFile

            Case EnumManuyIndicator.Idkun

                If NativManuy10 = Variables.MalePic _
           Or NativManuy10 = Variables.FemalePic _
           Or NativManuy10 = Variables.NoPic Then
                    Exit Sub
                End If

                Dim fi As System.IO.FileInfo
                fi = New System.IO.FileInfo(NativManuy10)
                Dim strFilePath As String
                strFilePath = fi.DirectoryName

                ' The same test as for picture 9. A NativManuy10 already inside Pics, such as one
                ' set by an earlier call, is not copied again.
                If strFilePath = App_Path() & "Pics" Then
                    Exit Sub
                End If
                ' From here the steps match the Hosafa branch, applied to NativManuy10.
                picLoad.Image = Bitmap.FromFile(NativManuy10)

                Dim size As New Drawing.Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, size)
                picLoad.Image.Dispose()
                Me.picLoad.Image = ShemPic

                ShaaNow = Format(Now(), "HH-mm-ss")

                KovetzExtension = "jpg"


                ShemKovetzChadash = "pic" & _
                                    OdShem & _
                                    DatePart("yyyy", Now()) & _
                                     DatePart("m", Now()) & _
                                     DatePart("d", Now()) & _
                                    ShaaNow & _
                                    "." & _
                                    KovetzExtension


                DestinationFile = App_Path() & "Pics/" & _
                                         ShemKovetzChadash

                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)


                ' Later code that reads NativManuy10 now gets the resized copy in Pics.
                NativManuy10 = DestinationFile


        End Select
        ' The same three-second pause as CopyPic9. Every path that does not leave early reaches
        ' it.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Takes the button images from the two round buttons on frmSearch. Moving over the button
    ''' shows the green one, and leaving brings back the blue one.
    ''' </summary>
    Private Sub btnSave_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.BackgroundImage = frmSearch.btnBlueRound.BackgroundImage
        btnSave.Cursor = Cursors.Default
    End Sub

    Private Sub btnSave_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSave.MouseMove
        btnSave.BackgroundImage = frmSearch.btnGreenRound.BackgroundImage
        ' MouseMove fires again and again while the pointer moves, so the image and cursor are set
        ' each time. MouseLeave undoes both.
        btnSave.Cursor = Cursors.Hand
    End Sub


#Region "Load Pictures PROPERTY"

    ''' <summary>
    ''' The dialog's result is not checked. The file name is copied into both ShemTmunaMain and
    ''' NativManuyMain before the empty test, so an empty name leaves both fields empty, shows a
    ''' warning and loads nothing.
    ''' </summary>
    Private Sub btnPicMain_Click(sender As System.Object, e As System.EventArgs) Handles btnPicMain.Click
        Ofd.Title = "בחר תמונה ראשית"
        ' Six formats, one per filter entry. The user sees one type at a time, starting with JPEG.
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmunaMain = Ofd.FileName
        NativManuyMain = ShemTmunaMain
        If String.IsNullOrEmpty(ShemTmunaMain) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        ' PictureBox.Load reads the image straight from the chosen path for display.
        picMain.Load(ShemTmunaMain)
        ' Only the main picture adds a line to the Variables.Peilut log. The line has a fixed
        ' text, the current date and time, and a line break.
        Variables.Peilut = Variables.Peilut & "העלה תמונת מנוי ראשית" & Now & vbNewLine

    End Sub
    ''' <summary>
    ''' Follows the same steps as the main picture button for picture 1, with the same dialog, the
    ''' same path-pair update and the same empty-name warning, but nothing is logged.
    ''' </summary>
    Private Sub btnPic1_Click(sender As System.Object, e As System.EventArgs) Handles btnPic1.Click
        Ofd.Title = "בחר תמונה 1"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna1 = Ofd.FileName
        NativManuy1 = ShemTmuna1
        If String.IsNullOrEmpty(ShemTmuna1) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic1.Load(ShemTmuna1)
    End Sub
    Private Sub btnPic2_Click(sender As System.Object, e As System.EventArgs) Handles btnPic2.Click
        Ofd.Title = "בחר תמונה 2"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna2 = Ofd.FileName
        NativManuy2 = ShemTmuna2
        If String.IsNullOrEmpty(ShemTmuna2) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic2.Load(ShemTmuna2)
    End Sub
    Private Sub btnPic3_Click(sender As System.Object, e As System.EventArgs) Handles btnPic3.Click
        Ofd.Title = "בחר תמונה 3"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna3 = Ofd.FileName
        NativManuy3 = ShemTmuna3
        If String.IsNullOrEmpty(ShemTmuna3) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic3.Load(ShemTmuna3)
    End Sub
    Private Sub btnPic4_Click(sender As System.Object, e As System.EventArgs) Handles btnPic4.Click
        Ofd.Title = "בחר תמונה 4"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna4 = Ofd.FileName
        NativManuy4 = ShemTmuna4
        If String.IsNullOrEmpty(ShemTmuna4) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic4.Load(ShemTmuna4)
    End Sub
    Private Sub btnPic5_Click(sender As System.Object, e As System.EventArgs) Handles btnPic5.Click
        Ofd.Title = "בחר תמונה 5"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna5 = Ofd.FileName
        NativManuy5 = ShemTmuna5
        If String.IsNullOrEmpty(ShemTmuna5) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic5.Load(ShemTmuna5)
    End Sub
    Private Sub btnPic6_Click(sender As System.Object, e As System.EventArgs) Handles btnPic6.Click
        Ofd.Title = "בחר תמונה 6"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna6 = Ofd.FileName
        NativManuy6 = ShemTmuna6
        If String.IsNullOrEmpty(ShemTmuna6) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic6.Load(ShemTmuna6)
    End Sub
    Private Sub btnPic7_Click(sender As System.Object, e As System.EventArgs) Handles btnPic7.Click
        Ofd.Title = "בחר תמונה 7"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna7 = Ofd.FileName
        NativManuy7 = ShemTmuna7
        If String.IsNullOrEmpty(ShemTmuna7) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic7.Load(ShemTmuna7)
    End Sub
    Private Sub btnPic8_Click(sender As System.Object, e As System.EventArgs) Handles btnPic8.Click
        Ofd.Title = "בחר תמונה 8"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna8 = Ofd.FileName
        NativManuy8 = ShemTmuna8
        If String.IsNullOrEmpty(ShemTmuna8) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic8.Load(ShemTmuna8)
    End Sub
    ''' <summary>
    ''' The path stored here is what CopyPic9 later reads: ShemTmuna9 in Hosafa and NativManuy9 in
    ''' Idkun.
    ''' </summary>
    Private Sub btnPic9_Click(sender As System.Object, e As System.EventArgs) Handles btnPic9.Click
        Ofd.Title = "בחר תמונה 9"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna9 = Ofd.FileName
        NativManuy9 = ShemTmuna9
        If String.IsNullOrEmpty(ShemTmuna9) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If
        pic9.Load(ShemTmuna9)
    End Sub
    ''' <summary>
    ''' CopyPic10 later reads the two fields set here, ShemTmuna10 in Hosafa and NativManuy10 in
    ''' Idkun.
    ''' </summary>
    Private Sub btnPic10_Click(sender As System.Object, e As System.EventArgs) Handles btnPic10.Click
        Ofd.Title = "בחר תמונה 10"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png|tif(*.tif)|*.tif|wmf(*.wmf)|*.wmf"
        Ofd.ShowDialog()
        ShemTmuna10 = Ofd.FileName
        NativManuy10 = ShemTmuna10
        If String.IsNullOrEmpty(ShemTmuna10) Then
            MsgBox("לא נבחרה תמונה חדשה", MsgBoxStyle.Exclamation, "ביטול פעולה")
            Exit Sub
        End If

        pic10.Load(ShemTmuna10)
    End Sub

#End Region

#Region "View IMG"
    ''' <summary>
    ''' Hands the box's current image to frmPicSingle and shows that form modally, so this form
    ''' waits until the viewer closes. If no picture has been loaded, the viewer gets whatever the
    ''' box holds.
    ''' </summary>
    Private Sub picMain_Click(sender As System.Object, e As System.EventArgs) Handles picMain.Click
        frmPicSingle.picMain.Image = picMain.Image
        frmPicSingle.ShowDialog()
    End Sub
    ''' <summary>
    ''' The cursor is set on the whole form, not on the picture box. MouseLeave has to put it back,
    ''' or the hand cursor would stay over the rest of the form.
    ''' </summary>
    Private Sub picMain_MouseLeave(sender As System.Object, e As System.EventArgs) Handles picMain.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub picMain_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles picMain.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub


    ''' <summary>
    ''' Each numbered box, 1 to 10, works like the main one: a click opens its image in
    ''' frmPicSingle, and the move and leave handlers switch the form's cursor.
    ''' </summary>
    Private Sub pic1_Click(sender As System.Object, e As System.EventArgs) Handles pic1.Click
        frmPicSingle.picMain.Image = pic1.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic1_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic2_Click(sender As System.Object, e As System.EventArgs) Handles pic2.Click
        frmPicSingle.picMain.Image = pic2.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic2_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic2.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic3_Click(sender As System.Object, e As System.EventArgs) Handles pic3.Click
        frmPicSingle.picMain.Image = pic3.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic3_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic3.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic4_Click(sender As System.Object, e As System.EventArgs) Handles pic4.Click
        frmPicSingle.picMain.Image = pic4.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic4_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic4.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic5_Click(sender As System.Object, e As System.EventArgs) Handles pic5.Click
        frmPicSingle.picMain.Image = pic5.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic5_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic5.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic6_Click(sender As System.Object, e As System.EventArgs) Handles pic6.Click
        frmPicSingle.picMain.Image = pic6.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic6_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic6.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic7_Click(sender As System.Object, e As System.EventArgs) Handles pic7.Click
        frmPicSingle.picMain.Image = pic7.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic8_Click(sender As System.Object, e As System.EventArgs) Handles pic8.Click
        frmPicSingle.picMain.Image = pic8.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic9_Click(sender As System.Object, e As System.EventArgs) Handles pic9.Click
        frmPicSingle.picMain.Image = pic9.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic9_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic9.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic8_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic8.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic7_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic7.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pic10_Click(sender As System.Object, e As System.EventArgs) Handles pic10.Click
        frmPicSingle.picMain.Image = pic10.Image
        frmPicSingle.ShowDialog()
    End Sub
    Private Sub pic10_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pic10.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub pic1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic1.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic2_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic2.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic3_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic3.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic4_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic4.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic5_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic5.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic6_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic6.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic7_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic7.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic8_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic8.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic9_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic9.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub pic10_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pic10.MouseMove
        Me.Cursor = Cursors.Hand
    End Sub

#End Region

#Region "Eyes PAKARIT HEIT"
    Private Sub dtgEyes_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgEyes.CellContentClick

    End Sub
#End Region

#Region "HairColor PAKARIT HEIT"

    Private Sub dtgHairColor_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairColor.CellContentClick

    End Sub
    ''' <summary>
    ''' CellEnter fires when the current cell changes, including by keyboard. The row comes from
    ''' CurrentRow rather than from e, and columns 0 and 1 are read as the id and the name.
    ''' </summary>
    Private Sub dtgHairColor_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairColor.CellEnter
        Dim Index As Integer = dtgHairColor.CurrentRow.Index

        ' The chosen id and name are kept as strings in HairColorIdChoose and HairColorNameChoose,
        ' and each new row entered replaces them.
        HairColorIdChoose = dtgHairColor(0, Index).Value.ToString
        HairColorNameChoose = dtgHairColor(1, Index).Value.ToString

    End Sub
    ''' <summary>
    ''' The same pattern for the eyes grid: column 0 goes to EyesIdChoose and column 1 to
    ''' EyesNameChoose.
    ''' </summary>
    Private Sub dtgEyes_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgEyes.CellEnter
        Dim Index As Integer = dtgEyes.CurrentRow.Index

        EyesIdChoose = dtgEyes(0, Index).Value.ToString
        EyesNameChoose = dtgEyes(1, Index).Value.ToString

    End Sub

#End Region

#Region "HairType PAKARIT HEIT"
    Private Sub dtgHairType_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairType.CellContentClick

    End Sub

    ''' <summary>
    ''' The same pattern again for hair type. Entering any cell of a row records that row's id and
    ''' name.
    ''' </summary>
    Private Sub dtgHairType_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairType.CellEnter
        Dim Index As Integer = dtgHairType.CurrentRow.Index

        HairTypeIdChoose = dtgHairType(0, Index).Value.ToString
        HairTypeNameChoose = dtgHairType(1, Index).Value.ToString
    End Sub

#End Region

End Class
