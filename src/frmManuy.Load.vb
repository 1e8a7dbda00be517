Imports System.Data.OleDb
Imports System.Globalization


Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns {year, month, day} in the Hebrew calendar; Ary(2) holds three slots, 0 to 2. In a
    ''' leap year HebrewCalendar has 13 months, so a month number after Adar names a different month
    ''' than in a common year. Dates outside the calendar's supported range throw.
    ''' </summary>
    Function LoaziToHeb(ByVal dt As Date) As Integer()
        Dim hc As New System.Globalization.HebrewCalendar
        Dim myYear, myMonth, myDay As Integer
        Dim Ary(2) As Integer

        myYear = hc.GetYear(dt)
        myMonth = hc.GetMonth(dt)
        myDay = hc.GetDayOfMonth(dt)
        Ary(0) = myYear
        Ary(1) = myMonth
        Ary(2) = myDay

        Return Ary
    End Function

    Private Sub frmManuy_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The connection stays open through every list load and the record display below, and is
        ' closed only at the end, or by Finally when one of them throws.
        con.ConnectionString = Variables.DbProvider & Variables.DbSource
        con.Open()
        Try
            LoadGender()
            LoadGova()
            LoadMishpachti()
            LoadMotza()
            LoadSafa()
            LoadDat()
            LoadHaskala()
            LoadGuf()
            LoadEyes()
            LoadHairColor()
            LoadHairType()
            LoadCity()

            ' NakeTofes runs after all lookup lists are filled.
            NakeTofes()

            ' For any ManuyIndicator other than Hosafa or Idkun, neither case runs and both buttons keep their
            ' designer visibility.
            Select Case Variables.ManuyIndicator
                Case EnumManuyIndicator.Hosafa
                    'add maneuy  male
                    btnUpdate.Visible = False
                    ' A new record always starts with chkPaeil checked, and the user cannot change it
                    ' because the box is hidden.
                    chkPaeil.CheckState = CheckState.Checked
                    chkPaeil.Visible = False

                    ' Matzav 1 and 2 get no save button, so they cannot add a record.
                    If Variables.Matzav = 1 Or Variables.Matzav = 2 Then 'rav
                        btnSave.Visible = False
                    Else
                        btnSave.Visible = True
                    End If

                Case EnumManuyIndicator.Idkun
                    'it is update maneuy
                    btnSave.Visible = False

                    If Variables.Matzav = 1 Or Variables.Matzav = 2 Then
                        btnUpdate.Visible = False
                    Else
                        btnUpdate.Visible = True
                    End If

                    HatzegManuyMaleWithUpdate()

                    ' This runs last in the update case, so it hides the update button even where
                    ' Matzav allowed it.
                    If Variables.ManuyZihuy = False Then
                        txtLname.Visible = False
                        txtAddress.Visible = False
                        txtTel.Visible = False
                        txtEmail.Visible = False
                        btnUpdate.Visible = False
                    End If

            End Select


            con.Close()
        Finally
            con.Close()
        End Try

    End Sub
End Class
