Imports System.Data.OleDb

''' <summary>
''' The matchmaker's business details: the one row of tblBus that the main window shows.
''' </summary>
Public Class frmBus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The boxes sit 30 pixels apart from y=20, the same step the constructor uses for the
    ''' captions, so each caption lines up with its box.
    ''' </summary>
    Friend WithEvents txtShem As New TextBox With {.Location = New Point(20, 20), .Width = 300}
    Friend WithEvents txtKtovet As New TextBox With {.Location = New Point(20, 50), .Width = 300}
    Friend WithEvents txtEir As New TextBox With {.Location = New Point(20, 80), .Width = 300}
    Friend WithEvents txtMikud As New TextBox With {.Location = New Point(20, 110), .Width = 300}
    Friend WithEvents txtTel As New TextBox With {.Location = New Point(20, 140), .Width = 300}
    Friend WithEvents txtFax As New TextBox With {.Location = New Point(20, 170), .Width = 300}
    Friend WithEvents txtEmail As New TextBox With {.Location = New Point(20, 200), .Width = 300}
    Friend WithEvents picLogo As New PictureBox With {.Location = New Point(20, 240), .Size = New Size(150, 150), .SizeMode = PictureBoxSizeMode.Zoom}
    Friend WithEvents btnLogo As New Button With {.Text = "בחר לוגו", .Location = New Point(190, 240), .Size = New Size(130, 35)}
    Friend WithEvents btnSave As New Button With {.Text = "שמור", .Location = New Point(190, 355), .Size = New Size(130, 35)}

    Dim con As New OleDbConnection
    Dim ds As New DataSet
    ''' <summary>
    ''' Kept as a field because btnSave_Click builds its command builder from the adapter that
    ''' frmBus_Load filled.
    ''' </summary>
    Dim da As New OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Holds only the file name. Every load and copy puts App_Path() &amp; "Pics/" in front of it.
    ''' </summary>
    Dim Logo As String
    Dim Ofd As New OpenFileDialog

    Public Sub New()
        Me.Controls.AddRange({txtShem, txtKtovet, txtEir, txtMikud, txtTel, txtFax, txtEmail, picLogo, btnLogo, btnSave})
        Dim Kotarot() As String = {"שם העסק", "כתובת", "עיר", "מיקוד", "טלפון", "פקס", "אי-מייל"}
        ' Covers all seven captions. For example, I=3 puts "מיקוד" at y=20+3*30=110, beside
        ' txtMikud.
        For I As Integer = 0 To 6
            Me.Controls.Add(New Label With {.Text = Kotarot(I), .Location = New Point(330, 20 + I * 30)})
        Next
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.Size = New Size(480, 450)
        Me.Text = "הגדר פרטי שדכן/נית"
    End Sub

    Private Sub frmBus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        ds.Clear()
        sql = "SELECT * FROM tblBus"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "PirteyEsek")
        ' Reads only the first row, so tblBus must hold at least one row or Rows(0) throws.
        With ds.Tables("PirteyEsek").Rows(0)
            txtShem.Text = .Item("Shem")
            txtKtovet.Text = .Item("Ktovet")
            txtEir.Text = .Item("Eir")
            txtMikud.Text = .Item("Mikud")
            txtTel.Text = .Item("Tel")
            txtFax.Text = .Item("Fax")
            txtEmail.Text = .Item("Email")
            Logo = .Item("Logo")
        End With
        picLogo.Load(App_Path() & "Pics/" & Logo)
    End Sub

    Private Sub btnLogo_Click(sender As Object, e As EventArgs) Handles btnLogo.Click
        Ofd.Title = "בחר לוגו"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif|png(*.png)|*.png"
        ' Cancel leaves Logo and the picture as they were.
        If Ofd.ShowDialog() <> DialogResult.OK Then Exit Sub
        Logo = IO.Path.GetFileName(Ofd.FileName)
        ' A logo already in Pics is not copied onto itself.
        Dim fDir As String = New IO.FileInfo(Ofd.FileName).DirectoryName
        ' DirectoryName has no trailing separator, so it is compared with "Pics" without the
        ' slash. Copy overwrites any file of the same name already in Pics.
        If fDir <> App_Path() & "Pics" Then IO.File.Copy(Ofd.FileName, App_Path() & "Pics/" & Logo, True)
        picLogo.Load(App_Path() & "Pics/" & Logo)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The builder derives its UPDATE from the SELECT * adapter made in frmBus_Load, so Load
        ' must have run first.
        Dim cb As New OleDbCommandBuilder(da)
        With ds.Tables("PirteyEsek").Rows(0)
            .Item("Shem") = txtShem.Text
            .Item("Ktovet") = txtKtovet.Text
            .Item("Eir") = txtEir.Text
            .Item("Mikud") = txtMikud.Text
            .Item("Tel") = txtTel.Text
            .Item("Fax") = txtFax.Text
            .Item("Email") = txtEmail.Text
            .Item("Logo") = Logo
        End With
        ' Update writes back only the row changed above, and only if a field changed.
        da.Update(ds, "PirteyEsek")
        MsgBox("פרטי העסק נשמרו", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שמירה")
        ' The form closes after every save, so it reloads from the database the next time it
        ' opens.
        Me.Close()
    End Sub
End Class
