''' <summary>
''' Holds application-wide state as public module fields that forms read and write, plus path and
''' image helpers. The database connection pieces and the picture paths are all rooted at the
''' application's base directory from App_Path. The picture path fields stay Nothing until
''' HagderMaleFemaleNoPic runs, so it must be called before they are used or passed as the fallback
''' to TmunaLeReshima.
''' </summary>
Module Variables

    ''' <summary>
    ''' Returns the AppDomain base directory, and callers append file names straight after it with
    ''' no separator of their own.
    ''' </summary>
    Public Function App_Path() As String

        Return System.AppDomain.CurrentDomain.BaseDirectory()

    End Function

    Public Peilut As String = ""

    Public DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
    ''' <summary>
    ''' Built once when the module is first initialized, so the database file is looked for beside
    ''' the application.
    ''' </summary>
    Public DbSource As String = ("Data Source=" & Variables.App_Path() & "Renterel.mdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")

    Public YeshShinuy As Byte
    Public KoteretManuy As String
    Public ManuyIndicator As Byte
    Public ManuyIdChoose As Integer
    Public ManuyZihuy As Boolean
    Public VideoNativ As String

    Public PgishotTypeIndicator As Byte

    Public NihulModoulType As String
    Public NihulPasValid As String
    Public NihulHdSn As String
    Public NihulReshet As String
    Public NihulRegStartDate As Date
    Public NihulRegEndDate As Date
    Public NihulNechesMax As Integer

    Public UserEmail As String

    Public UserEmailGmailSisma As String

    Public Matzav As Byte

    Public YamimLeft As Integer

    Public SyumDemo As String
    Public SyumRent As String
    Public SyumYamim As String

    Public SochenFullName As String
    Public SochenPel As String
    Public SochenEmail As String
    Public SochenWebSite As String

    Public HardDiskChadash As Boolean

    Public AmiNihul As String
    Public KnisaRishona As Byte

    Public ModoulTypeNew As String
    Public RegStartDateNew As String
    Public RegEndDateNew As String
    Public HDDriveNew As String
    Public EmailIndicator As Byte
    Public ManuyEmailForSend As String

    Public ShgiatZmanIndicator As Byte
    Public ChodeshNumNow As Long
    Public ShanaNumNow As Long
    Public OvedIdChosen As Long
    Public PasswordOvedTemp As Long

    Public LogoEsek As String
    Public DemoActive As Boolean
    Public HodaatDemo As String

    Public MalePic As String
    Public FemalePic As String
    Public NoPic As String

    ''' <summary>
    ''' The default pictures that a card without a photo shows: the placeholders in Pics.
    ''' </summary>
    Public Sub HagderMaleFemaleNoPic()
        MalePic = App_Path() & "Pics/male.jpg"
        FemalePic = App_Path() & "Pics/female.jpg"
        NoPic = App_Path() & "Pics/NoPic.jpg"
    End Sub

    ''' <summary>
    ''' A copy of the picture at Nativ for a list's row, so that its file is not held open. A missing
    ''' or unreadable picture gives the placeholder Chalufa instead.
    ''' </summary>
    Public Function TmunaLeReshima(ByVal Nativ As String, ByVal Chalufa As String) As Image
        Try
            Using Tmuna As Image = Image.FromFile(Nativ)
                ' New Bitmap copies the pixels, so disposing Tmuna at End Using releases the file
                ' at Nativ while the copy stays usable.
                Return New Bitmap(Tmuna)
            End Using
        Catch ex As Exception
            ' Any failure of the first load, such as a missing file or bad format, lands here, and
            ' an exception from this second load reaches the caller.
            Return Image.FromFile(Chalufa)
        End Try
    End Function

End Module
