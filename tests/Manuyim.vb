''' <summary>Subscribers laid straight into the database for the tests that need some.</summary>
Public Module Manuyim
    ''' <summary>Adds a subscriber; the ids are those of the lookup lists (1 is "לא משנה"; gender 2 is גבר, 3 אשה).</summary>
    Public Function AddManuy(fname As String, lname As String, genderId As Integer, gil As Integer,
                             Optional mishpachtiId As Integer = 2, Optional datId As Integer = 2,
                             Optional picMain As String = Nothing, Optional email As String = "") As Integer
        ' The card stores the full paths of the pictures: the gender's placeholder where none was chosen.
        Dim pic = AppDomain.CurrentDomain.BaseDirectory & "Pics/" & If(genderId = 2, "male.jpg", "female.jpg")
        If picMain Is Nothing Then picMain = pic
        Exec("INSERT INTO tblManuy (HDate, Fname, Lname, Address, City, Ezor, Tel, Email, Gova, Bdate, HebrewBdate, Gil, GenderId, " &
             "MishpachtiId, YeladimNum, YeladimGarimEim, YeladimPratim, Kalkali, Eisuk, MotzaId, SafaId, DatId, HaskalaId, EyesId, " &
             "HairTypeId, HairColorId, GufId, EifoGar, BariePerut, Offi, Hobbies, AboutYou, picMain, pic1, pic2, pic3, pic4, pic5, " &
             "pic6, pic7, pic8, pic9, pic10, MegilW, AdGilW, MishpachtiIdW, MotzaIdW, SafaIdW, DatIdW, HaskalaIdW, GufIdW, RemarkW) " &
             $"VALUES ('2026-01-01 00:00:00', '{fname}', '{lname}', 'הרצל 1', 'אשדוד', 'דרום', '050-1234567', '{email}', '1.70', " &
             $"'{Today.Year - gil}-01-01 00:00:00', '', {gil}, {genderId}, {mishpachtiId}, '0', '0', '', 'טוב', 'מהנדס', 2, 2, {datId}, 2, 2, " &
             $"2, 2, 2, 'דירה', '', 'שמח', 'טיולים', 'נחמד', '{picMain}', " & String.Concat(Enumerable.Repeat($"'{pic}', ", 10)) &
             "18, 64, 1, 1, 1, 1, 1, 1, 'ללא הערות')")
        Return CInt(Scalar("SELECT MAX(ManuyId) FROM tblManuy"))
    End Function
End Module
