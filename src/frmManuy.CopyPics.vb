Imports System.IO

Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

#Region " Variables Definitions "
    Private Enum EnumManuyIndicator As Byte
        Hosafa = 1
        Idkun = 2
    End Enum

#End Region

    ''' <summary>
    ''' Copies the photo of slot 4. ManuyIndicator picks the field: Hosafa uses ShemTmuna4 and Idkun
    ''' uses NativManuy4. On a save, that field is replaced by the new path in Pics, and picLoad and
    ''' ShemPic hold the 400 by 400 copy.
    ''' </summary>
    Private Sub CopyPic4()

        ' Every skip below leaves through Exit Sub, so it also skips the 3-second sleep at the
        ' end. The sleep runs only after a save, or when ManuyIndicator is neither Hosafa nor
        ' Idkun, and it blocks the calling thread.
        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa

                ' Return If the pic wasn't uploaded
                If ShemTmuna4 = MalePic Or _
                    ShemTmuna4 = FemalePic Or _
                    ShemTmuna4 = NoPic Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(ShemTmuna4)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ' This Bitmap constructor stretches the image to exactly 400 by 400, so a photo
                ' that isn't square loses its aspect ratio.
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                ' The bytes are always written as JPEG, so the name ends "jpg" whatever the source's
                ' extension.
                KovetzExtension = "jpg"
                ' Month and day are not zero-padded, and HH is the 24-hour hour. So
                ' the name is only as distinct as these digits and the time to the second: month 1
                ' day 12 and month 11 day 2 both give "112".
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                ' The Pics folder under App_Path() must already exist or Save throws. After this
                ' the field holds the copy's path, so a later Idkun call stops at the folder
                ' check instead of copying again.
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                ShemTmuna4 = DestinationFile

            Case EnumManuyIndicator.Idkun

                ' Return If the pic wasn't uploaded
                If NativManuy4 = MalePic Or _
                    NativManuy4 = FemalePic Or _
                    NativManuy4 = NoPic Then
                    Exit Sub
                End If

                ' Return if the pic exists - don't save a new pic, because it's already saved
                Dim shem As New FileInfo(NativManuy4)
                Dim PicPath As String = shem.DirectoryName()
                ' DirectoryName has no trailing separator, so the compare uses "Pics" without the
                ' backslash that DestinationFile gets. Only the Idkun branch has this check, so a
                ' Hosafa photo already in Pics is loaded and saved again under a new name.
                If PicPath = App_Path() & "Pics" Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(NativManuy4)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                NativManuy4 = DestinationFile

        End Select

        ' Wait 3 seconds for the pic to be completely copied.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyPic4, for ShemTmuna5 and NativManuy5.
    ''' </summary>
    Private Sub CopyPic5()

        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa

                ' Return If the pic wasn't uploaded
                If ShemTmuna5 = MalePic Or _
                    ShemTmuna5 = FemalePic Or _
                    ShemTmuna5 = NoPic Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(ShemTmuna5)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                ShemTmuna5 = DestinationFile

            Case EnumManuyIndicator.Idkun

                ' Return If the pic wasn't uploaded
                If NativManuy5 = MalePic Or _
                    NativManuy5 = FemalePic Or _
                    NativManuy5 = NoPic Then
                    Exit Sub
                End If

                ' Return if the pic exists - don't save a new pic, because it's already saved
                Dim shem As New FileInfo(NativManuy5)
                Dim PicPath As String = shem.DirectoryName()
                If PicPath = App_Path() & "Pics" Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(NativManuy5)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                NativManuy5 = DestinationFile

        End Select

        ' Wait 3 seconds for the pic to be completely copied.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyPic4, for ShemTmuna6 and NativManuy6.
    ''' </summary>
    Private Sub CopyPic6()

        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa

                ' Return If the pic wasn't uploaded
                If ShemTmuna6 = MalePic Or _
                    ShemTmuna6 = FemalePic Or _
                    ShemTmuna6 = NoPic Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(ShemTmuna6)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                ShemTmuna6 = DestinationFile

            Case EnumManuyIndicator.Idkun

                ' Return If the pic wasn't uploaded
                If NativManuy6 = MalePic Or _
                    NativManuy6 = FemalePic Or _
                    NativManuy6 = NoPic Then
                    Exit Sub
                End If

                ' Return if the pic exists - don't save a new pic, because it's already saved
                Dim shem As New FileInfo(NativManuy6)
                Dim PicPath As String = shem.DirectoryName()
                If PicPath = App_Path() & "Pics" Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(NativManuy6)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                NativManuy6 = DestinationFile

        End Select

        ' Wait 3 seconds for the pic to be completely copied.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyPic4, for ShemTmuna7 and NativManuy7.
    ''' </summary>
    Private Sub CopyPic7()

        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa

                ' Return If the pic wasn't uploaded
                If ShemTmuna7 = MalePic Or _
                    ShemTmuna7 = FemalePic Or _
                    ShemTmuna7 = NoPic Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(ShemTmuna7)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                ShemTmuna7 = DestinationFile

            Case EnumManuyIndicator.Idkun

                ' Return If the pic wasn't uploaded
                If NativManuy7 = MalePic Or _
                    NativManuy7 = FemalePic Or _
                    NativManuy7 = NoPic Then
                    Exit Sub
                End If

                ' Return if the pic exists - don't save a new pic, because it's already saved
                Dim shem As New FileInfo(NativManuy7)
                Dim PicPath As String = shem.DirectoryName()
                If PicPath = App_Path() & "Pics" Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(NativManuy7)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                NativManuy7 = DestinationFile

        End Select

        ' Wait 3 seconds for the pic to be completely copied.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyPic4, for ShemTmuna8 and NativManuy8.
    ''' </summary>
    Private Sub CopyPic8()

        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa

                ' Return If the pic wasn't uploaded
                If ShemTmuna8 = MalePic Or _
                    ShemTmuna8 = FemalePic Or _
                    ShemTmuna8 = NoPic Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(ShemTmuna8)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                ShemTmuna8 = DestinationFile

            Case EnumManuyIndicator.Idkun

                ' Return If the pic wasn't uploaded
                If NativManuy8 = MalePic Or _
                    NativManuy8 = FemalePic Or _
                    NativManuy8 = NoPic Then
                    Exit Sub
                End If

                ' Return if the pic exists - don't save a new pic, because it's already saved
                Dim shem As New FileInfo(NativManuy8)
                Dim PicPath As String = shem.DirectoryName()
                If PicPath = App_Path() & "Pics" Then
                    Exit Sub
                End If

                ' Resize the Image in the picturebox
                picLoad.Image = Image.FromFile(NativManuy8)
                Dim PicSize As New System.Drawing.Size(400, 400)
                ShemPic = New System.Drawing.Bitmap(picLoad.Image, PicSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic

                ' Copy the pic to a new place for the new renuy
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & _
                                        DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, Imaging.ImageFormat.Jpeg)

                ' Set the new pic path to be saved in the db
                NativManuy8 = DestinationFile

        End Select

        ' Wait 3 seconds for the pic to be completely copied.
        System.Threading.Thread.Sleep(3000)

    End Sub

End Class
