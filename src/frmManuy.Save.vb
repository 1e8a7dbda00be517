' Saves a new member record from the form into tblManuy through an OleDb adapter, and first copies
' each chosen picture into the application's Pics folder. btnSave checks the names and age, opens
' the shared connection, and loads tblManuy into ds. That load gives it a row with the right
' columns and a generated INSERT command. It then fills the row from controls and form-level
' variables, calling CopyMainPic and CopyPic1 to CopyPic10 in order so each picture variable holds
' its copied path before it is stored. The copy methods share picLoad, ShemPic, ShaaNow,
' KovetzExtension, ShemKovetzChadash and DestinationFile, and each reads ManuyIndicator to decide
' which variables to work on.
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Drawing
Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Inserts one new tblManuy row built from the form, after copying the pictures into Pics, then
    ''' reports success, calls NakeTofes and appends a line to Peilut.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click


        ' Both names must be non-empty, but whitespace-only text passes this check.
        If String.IsNullOrEmpty(txtFname.Text) Or String.IsNullOrEmpty(txtLname.Text) Then
            MsgBox("בדוק שם פרטי ושם משפחה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            Exit Sub
        End If
        ' Val reads only a leading number, so an empty or non-numeric age such as "" or "abc"
        ' gives 0 and blocks the save, while "35 years" gives 35 and passes. Focus moves to
        ' txtBdate, not txtGil.
        If Val(txtGil.Text) = 0 Then
            MsgBox("לא צוין תאריך לידה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            txtBdate.Focus()
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' The connection is opened before the Try, so the Finally below closes it only for
        ' failures after this point.
        con.Open()
        Try
            ds.Clear()
            ' Fill gives SaveManuy its column schema. Every column written through r(...) below
            ' must appear in this SELECT, or that assignment throws.
            sql = "SELECT HDate,Fname,Lname,Gova,Bdate,HebrewBdate,Gil, GenderId,MishpachtiId,Yeladim,YeladimNum,YeladimGarimEim,Meashen, Army,YeladimPratim,Kalkali,Eisuk,MotzaId,SafaId,DatId,HaskalaId,EyesId,HairTypeId,HairColorId, GufId,EifoGar,LaavorMakom,RishayonNehiga,Barie,BariePerut,Offi,Hobbies,AboutYou, picMain,pic1,pic2,pic3,pic4,pic5,pic6,pic7,pic8,pic9,pic10,Paeil, Address,City,Ezor,Tel,Email,MegilW,AdGilW,MishpachtiIdW,MotzaIdW,SafaIdW,DatIdW,HaskalaIdW,GufIdW,RemarkW FROM tblManuy"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.Fill(ds, "SaveManuy")
            Dim bu As OleDb.OleDbCommandBuilder
            ' The command builder derives the INSERT command from the SELECT, which da.Update
            ' needs to write the added row. It must exist before Update is called.
            bu = New OleDb.OleDbCommandBuilder(da)
            Dim r As DataRow
            ' NewRow returns a detached row with the table's columns; it joins the table only at
            ' Rows.Add.
            r = ds.Tables("SaveManuy").NewRow
            ' Each value is converted to the column type loaded by Fill. Text that can't convert,
            ' for example a malformed date in a date column, throws here, and the Finally runs
            ' without anything being saved.
            r("HDate") = txtHDate.Text
            r("Fname") = txtFname.Text
            r("Lname") = txtLname.Text
            r("Gova") = cmbGova.Text
            r("Bdate") = txtBdate.Text
            r("HebrewBdate") = txtHebrewBdate.Text
            r("Gil") = txtGil.Text
            ' The Id columns come from form-level variables rather than controls, so they hold
            ' whatever was set before Save was pressed.
            r("GenderId") = GenderIdChoose
            r("MishpachtiId") = MishpachtiIdChoose
            ' CheckState stores as its integer value: 0 unchecked, 1 checked, 2 indeterminate.
            r("Yeladim") = chkYeladim.CheckState
            r("YeladimNum") = cmbYeladimNum.Text
            r("YeladimGarimEim") = cmbYeladimGarimEim.Text
            r("Meashen") = chkMeashen.CheckState
            r("Army") = chkArmy.CheckState
            r("YeladimPratim") = txtYeladimPratim.Text
            r("Kalkali") = cmbKalkali.Text
            r("Eisuk") = txtEisuk.Text
            r("MotzaId") = MotzaIdChoose
            r("SafaId") = SafaIdChoose
            r("DatId") = DatIdChoose
            r("HaskalaId") = HaskalaIdChoose
            r("GufId") = GufIdChoose
            r("EyesId") = EyesIdChoose
            r("HairTypeId") = HairTypeIdChoose
            r("HairColorId") = HairColorIdChoose
            r("EifoGar") = cmbEifoGar.Text
            r("LaavorMakom") = chkLaavorMakom.CheckState
            r("RishayonNehiga") = chkRishayonNehiga.CheckState
            r("Barie") = chkBarie.CheckState
            r("BariePerut") = txtBariePerut.Text
            r("HDate") = txtHDate.Text
            r("Offi") = txtOffi.Text
            r("Hobbies") = txtHobbies.Text
            r("AboutYou") = txtAboutYou.Text

            ' picLoad is shown while the copies run, and each copy also puts its resized image
            ' into it.
            picLoad.Visible = True
            ' Each copy runs before its assignment, so the row receives the path the copy left in
            ' the variable. A slot still holding a placeholder keeps its value unchanged.
            CopyMainPic() : r("picMain") = ShemTmunaMain
            CopyPic1() : r("pic1") = ShemTmuna1
            CopyPic2() : r("pic2") = ShemTmuna2
            CopyPic3() : r("pic3") = ShemTmuna3
            CopyPic4() : r("pic4") = ShemTmuna4
            CopyPic5() : r("pic5") = ShemTmuna5
            CopyPic6() : r("pic6") = ShemTmuna6
            CopyPic7() : r("pic7") = ShemTmuna7
            CopyPic8() : r("pic8") = ShemTmuna8
            CopyPic9() : r("pic9") = ShemTmuna9
            CopyPic10() : r("pic10") = ShemTmuna10
            picLoad.Visible = False


            r("Paeil") = chkPaeil.CheckState
            r("Address") = txtAddress.Text
            r("City") = cmbCity.Text
            r("Ezor") = cmbEzor.Text
            r("Tel") = txtTel.Text
            r("Email") = txtEmail.Text
            ' Every new record starts with the same W values: MegilW 18, AdGilW 64, each Id W
            ' column 1, and a fixed RemarkW text.
            r("MegilW") = 18
            r("AdGilW") = 64
            r("MishpachtiIdW") = 1
            r("MotzaIdW") = 1
            r("SafaIdW") = 1
            r("DatIdW") = 1
            r("HaskalaIdW") = 1
            r("GufIdW") = 1
            r("RemarkW") = "ללא הערות"

            ' Adding the row marks it Added, so Update sends it through the builder's INSERT
            ' command.
            ds.Tables("SaveManuy").Rows.Add(r)
            da.Update(ds, "SaveManuy")
            con.Close()
            Cursor = Cursors.Default
            MsgBox("שמירת מנוי חדש בוצעה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, "שמירה")
            ' NakeTofes and the Peilut entry are reached only when Update succeeded and the modal
            ' message has been dismissed.
            NakeTofes()
            Peilut = Peilut & "שמר מנוי חדש" & Now & vbNewLine
        Finally
            ' This runs on success and on failure alike. Closing an already closed connection does
            ' nothing. Exceptions are not caught here, so they still reach the caller.
            con.Close()
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Copies the main picture into Pics as a 400×400 JPEG and points the matching variable at the
    ''' copy.
    ''' </summary>
    Private Sub CopyMainPic()
        ' Hosafa works on the ShemTmuna variables and Idkun on the NativManuy variables. Any
        ' other ManuyIndicator value copies nothing.
        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa
                ' The placeholders MalePic, FemalePic and NoPic are never copied. Because this
                ' exits before the Sleep, no pause happens either.
                If ShemTmunaMain = MalePic Or ShemTmunaMain = FemalePic Or ShemTmunaMain = NoPic Then
                    Exit Sub
                End If
                ' Image.FromFile keeps the source file locked until the image is disposed.
                picLoad.Image = System.Drawing.Image.FromFile(ShemTmunaMain)
                Dim picSize As New Size(400, 400)
                ' The Bitmap is scaled to exactly 400×400, so a 800×400 source is squeezed to a
                ' square rather than cropped.
                ShemPic = New Bitmap(picLoad.Image, picSize)
                ' Disposing the loaded image releases the source file lock before the resized copy
                ' takes its place.
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                ' The file is always written with the JPEG encoder, so its name ends "jpg" whatever
                ' the source's extension.
                KovetzExtension = "jpg"
                ' The name is "pic", then OdShem, then the year, month and day without zero
                ' padding, then a 24-hour "HH-mm-ss" time, then "jpg". For example, month 3, day 7
                ' and 2:05:09 in the afternoon give "pic" & OdShem & year & "37" & "14-05-09.jpg".
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                ' App_Path() is expected to end with a separator. Image.Save throws if the Pics
                ' folder doesn't exist.
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                ' After this the variable points into Pics, so btnSave stores the copy's path
                ' rather than the original.
                ShemTmunaMain = DestinationFile
            Case EnumManuyIndicator.Idkun
                If NativManuyMain = MalePic Or NativManuyMain = FemalePic Or NativManuyMain = NoPic Then
                    Exit Sub
                End If
                ' DirectoryName has no trailing separator, which is why the comparison below uses
                ' "Pics" without the slash.
                Dim f As New System.IO.FileInfo(NativManuyMain)
                Dim fDir As String = f.DirectoryName
                ' A picture already inside Pics needs no copy, so its variable keeps its existing
                ' path.
                If fDir = App_Path() & "Pics" Then
                    Exit Sub
                End If
                picLoad.Image = System.Drawing.Image.FromFile(NativManuyMain)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                NativManuyMain = DestinationFile
        End Select

        ' The pause runs after a copy, or when ManuyIndicator matches neither case. Names carry
        ' only second resolution, so without it the next copy could build the same name and
        ' overwrite this file. For example, a copy at 14:05:09 is followed by one at 14:05:12 or
        ' later. Eleven copies from btnSave add up to 33 seconds.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyMainPic, applied to ShemTmuna1 or NativManuy1.
    ''' </summary>
    Private Sub CopyPic1()
        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa
                If ShemTmuna1 = MalePic Or ShemTmuna1 = FemalePic Or ShemTmuna1 = NoPic Then
                    Exit Sub
                End If
                picLoad.Image = System.Drawing.Image.FromFile(ShemTmuna1)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                ShemTmuna1 = DestinationFile
            Case EnumManuyIndicator.Idkun
                If NativManuy1 = MalePic Or NativManuy1 = FemalePic Or NativManuy1 = NoPic Then
                    Exit Sub
                End If
                Dim f As New System.IO.FileInfo(NativManuy1)
                Dim fDir As String = f.DirectoryName
                ' Pictures already stored in Pics are left alone; only files from elsewhere are
                ' resized and copied.
                If fDir = App_Path() & "Pics" Then
                    Exit Sub
                End If
                picLoad.Image = System.Drawing.Image.FromFile(NativManuy1)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                NativManuy1 = DestinationFile
        End Select

        ' Keeps the next copy's timestamp, and therefore its file name, distinct from this one.
        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyMainPic, applied to ShemTmuna2 or NativManuy2.
    ''' </summary>
    Private Sub CopyPic2()
        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa
                If ShemTmuna2 = MalePic Or ShemTmuna2 = FemalePic Or ShemTmuna2 = NoPic Then
                    Exit Sub
                End If
                picLoad.Image = System.Drawing.Image.FromFile(ShemTmuna2)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                ShemTmuna2 = DestinationFile
            Case EnumManuyIndicator.Idkun
                If NativManuy2 = MalePic Or NativManuy2 = FemalePic Or NativManuy2 = NoPic Then
                    Exit Sub
                End If
                Dim f As New System.IO.FileInfo(NativManuy2)
                Dim fDir As String = f.DirectoryName
                ' Skips copying when the second picture already lives in Pics.
                If fDir = App_Path() & "Pics" Then
                    Exit Sub
                End If
                picLoad.Image = System.Drawing.Image.FromFile(NativManuy2)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                NativManuy2 = DestinationFile
        End Select

        System.Threading.Thread.Sleep(3000)

    End Sub

    ''' <summary>
    ''' Same steps as CopyMainPic, applied to ShemTmuna3 or NativManuy3.
    ''' </summary>
    Private Sub CopyPic3()
        Select Case ManuyIndicator
            Case EnumManuyIndicator.Hosafa
                If ShemTmuna3 = MalePic Or ShemTmuna3 = FemalePic Or ShemTmuna3 = NoPic Then
                    Exit Sub
                End If
                ' The source stays locked until the Dispose two lines below.
                picLoad.Image = System.Drawing.Image.FromFile(ShemTmuna3)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                ShemTmuna3 = DestinationFile
            Case EnumManuyIndicator.Idkun
                If NativManuy3 = MalePic Or NativManuy3 = FemalePic Or NativManuy3 = NoPic Then
                    Exit Sub
                End If
                Dim f As New System.IO.FileInfo(NativManuy3)
                Dim fDir As String = f.DirectoryName
                ' Skips copying when the third picture already lives in Pics.
                If fDir = App_Path() & "Pics" Then
                    Exit Sub
                End If
                picLoad.Image = System.Drawing.Image.FromFile(NativManuy3)
                Dim picSize As New Size(400, 400)
                ShemPic = New Bitmap(picLoad.Image, picSize)
                picLoad.Image.Dispose()
                picLoad.Image = ShemPic
                ShaaNow = Format(Now, "HH-mm-ss")
                KovetzExtension = "jpg"
                ShemKovetzChadash = "pic" & OdShem & DatePart("yyyy", Now) & DatePart("m", Now) & DatePart("d", Now) & ShaaNow & "." & KovetzExtension
                DestinationFile = App_Path() & "Pics/" & ShemKovetzChadash
                picLoad.Image.Save(DestinationFile, System.Drawing.Imaging.ImageFormat.Jpeg)
                NativManuy3 = DestinationFile
        End Select

        ' The pause also blocks the form's thread, so the window doesn't respond during these
        ' three seconds.
        System.Threading.Thread.Sleep(3000)

    End Sub


End Class
