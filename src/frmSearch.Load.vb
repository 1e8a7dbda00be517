Partial Public Class frmSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The subscriber list's dataset, adapter and query text. LoadManuy clears the dataset and
    ''' builds a new adapter on each call.
    ''' </summary>
    Dim dsMN As New DataSet
    Dim daMN As New OleDb.OleDbDataAdapter
    Dim sqlMN As String

    Private Sub frmSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every Load routine below fills through this shared connection, so its string must be set
        ' first.
        con.ConnectionString = DbProvider & DbSource
        ' The closing notice shows only while the window closes; it opens again without it.
        lblClosing.Visible = False
        ' The checkbox starts in line with ManuyZihuy, which also decides whether the last-name
        ' column shows.
        chkZihuy.Checked = ManuyZihuy
        HatzegYomDate()
        HagadarotTefasim()
        KamutTizkorotLoButzuo()
        hatzegStatusTochna()
        BdokNeedUpdate()
        HatzegAtarUser()
        HaaleKotarot()
        HatzegPirteyEsek()

        ' While KnisaRishonaLeSearch is 1 the handlers fill their choices without reloading the list.
        KnisaRishonaLeSearch = 1
        ' LoadGilaim sets lstMegil to 18. Its handler rebuilds lstAdGil, and with the flag at 1
        ' lstAdGil's handler forces AdGil to 64 instead of reloading.
        LoadGilaim()
        ' Each Load fills a grid, and the matching Click selects row 0. That raises the grid's
        ' CellEnter, which records the id and the condition fragment. Each lookup table therefore
        ' needs at least one row.
        LoadGender() : GenderClick()
        LoadMishpachti() : MishpachtiClick()
        LoadMotza() : MotzaClick()
        LoadSafa() : SafaClick()
        LoadDat() : DatClick()
        LoadHaskala() : HaskalaClick()
        LoadGuf() : GufClick()
        ' The flag must be 0 before LoadManuy, whose first step returns while it is 1. By now all
        ' six fragments hold values.
        KnisaRishonaLeSearch = 0
        LoadManuy()
        ShelachToSql()
    End Sub

    Private Sub frmSearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Refresh repaints the label at once, so it is visible while the closing work runs.
        lblClosing.Visible = True
        lblClosing.Refresh()
    End Sub

    Private Sub LoadGender()

        ' Without Clear, a repeated Fill would append duplicate rows to GenderList.
        dsGD.Clear()
        sqlGD = "SELECT GenderId,Gender FROM tblGender"
        daGD = New OleDb.OleDbDataAdapter(sqlGD, con)
        daGD.Fill(dsGD, "GenderList")
        With dtgGender
            .DataSource = dsGD.Tables("GenderList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "מין"
            ' Column 0 holds the id and is hidden. Column 1 takes the grid width less 80; a
            ' 300-pixel grid gives 220.
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    Private Sub LoadMotza()

        dsMT.Clear()
        sqlMT = "SELECT MotzaId,Motza FROM tblMotza"
        daMT = New OleDb.OleDbDataAdapter(sqlMT, con)
        daMT.Fill(dsMT, "MotzaList")
        With dtgMotza
            .DataSource = dsMT.Tables("MotzaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "מוצא"
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    Private Sub LoadSafa()

        dsSF.Clear()
        sqlSF = "SELECT SafaId,Safa FROM tblSafa"
        daSF = New OleDb.OleDbDataAdapter(sqlSF, con)
        daSF.Fill(dsSF, "SafaList")
        With dtgSafa
            .DataSource = dsSF.Tables("SafaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            ' The header copies frmIndex's label text instead of a fixed caption. LoadDat,
            ' LoadHaskala and LoadGuf do the same.
            .Columns(1).HeaderText = frmIndex.lblSafa.Text
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    Private Sub LoadDat()

        dsDT.Clear()
        sqlDT = "SELECT DatId,Dat FROM tblDat"
        daDT = New OleDb.OleDbDataAdapter(sqlDT, con)
        daDT.Fill(dsDT, "DatList")
        With dtgDat
            .DataSource = dsDT.Tables("DatList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblDat.Text
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    Private Sub LoadHaskala()

        dsHS.Clear()
        sqlHS = "SELECT HaskalaId,Haskala FROM tblHaskala"
        daHS = New OleDb.OleDbDataAdapter(sqlHS, con)
        daHS.Fill(dsHS, "HaskalaList")
        With dtgHaskala
            .DataSource = dsHS.Tables("HaskalaList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblHaskala.Text
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    Private Sub LoadGuf()

        dsGF.Clear()
        sqlGF = "SELECT GufId,Guf FROM tblGuf"
        daGF = New OleDb.OleDbDataAdapter(sqlGF, con)
        daGF.Fill(dsGF, "GufList")
        With dtgGuf
            .DataSource = dsGF.Tables("GufList")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = frmIndex.lblGuf.Text
            .Columns(1).Width = .Width - 80
        End With

    End Sub
    Private Sub MotzaClick()
        dtgMotza.MultiSelect = False
        ' Making row 0 current raises CellEnter, which stores this criterion's fragment.
        dtgMotza.CurrentCell = dtgMotza.Rows(0).Cells(1)
        dtgMotza.Select()
    End Sub
    Private Sub SafaClick()
        dtgSafa.MultiSelect = False
        dtgSafa.CurrentCell = dtgSafa.Rows(0).Cells(1)
        dtgSafa.Select()
    End Sub
    Private Sub DatClick()
        dtgDat.MultiSelect = False
        dtgDat.CurrentCell = dtgDat.Rows(0).Cells(1)
        dtgDat.Select()
    End Sub
    Private Sub HaskalaClick()
        dtgHaskala.MultiSelect = False
        dtgHaskala.CurrentCell = dtgHaskala.Rows(0).Cells(1)
        dtgHaskala.Select()
    End Sub
    Private Sub GufClick()
        dtgGuf.MultiSelect = False
        dtgGuf.CurrentCell = dtgGuf.Rows(0).Cells(1)
        dtgGuf.Select()
    End Sub

    ''' <summary>
    ''' The subscribers of the chosen gender, aged Megil to AdGil, that meet the criteria pieces that the
    ''' grids' CellEnter handlers build. Columns: 0 age, 1 ManuyId, 2 first name, 3 last name (shown only
    ''' with the identifying details). The first subscriber becomes the current row.
    ''' </summary>
    Private Sub LoadManuy()
        If KnisaRishonaLeSearch = 1 Then Exit Sub
        dsMN.Clear()
        ' Each fragment ends in a space, which keeps it apart from the next "AND" and from ORDER
        ' BY. A chosen Motza of x adds "(Motza = 'x') ". The fragments use unqualified column
        ' names from the joined lookup tables.
        sqlMN = "SELECT tblManuy.Gil, tblManuy.ManuyId, tblManuy.Fname, tblManuy.Lname " _
            & "FROM tblManuy, tblMishpachti, tblMotza, tblSafa, tblDat, tblHaskala, tblGuf " _
            & "WHERE tblManuy.MishpachtiId = tblMishpachti.MishpachtiId AND tblManuy.MotzaId = tblMotza.MotzaId " _
            & "AND tblManuy.SafaId = tblSafa.SafaId AND tblManuy.DatId = tblDat.DatId " _
            & "AND tblManuy.HaskalaId = tblHaskala.HaskalaId AND tblManuy.GufId = tblGuf.GufId " _
            & "AND tblManuy.GenderId = ? AND (tblManuy.Gil BETWEEN ? AND ?) " _
            & "AND " & MishpachtiNameChoose & "AND " & MotzaNameChoose & "AND " & SafaNameChoose _
            & "AND " & DatNameChoose & "AND " & HaskalaNameChoose & "AND " & GufNameChoose _
            & "ORDER BY tblManuy.Fname"
        daMN = New OleDb.OleDbDataAdapter(sqlMN, con)
        ' OleDb binds the values by position, in the order of the three "?" marks: gender, then
        ' the lower age, then the upper age.
        daMN.SelectCommand.Parameters.AddWithValue("@GenderId", GenderIdChoose)
        daMN.SelectCommand.Parameters.AddWithValue("@Megil", Megil)
        daMN.SelectCommand.Parameters.AddWithValue("@AdGil", AdGil)
        daMN.Fill(dsMN, "ManuyList")
        With dtgManuyList
            .DataSource = dsMN.Tables("ManuyList")
            .Columns(0).HeaderText = "גיל"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "שם פרטי"
            .Columns(3).HeaderText = "שם משפחה"
            ' The last-name column follows the ManuyZihuy flag.
            .Columns(3).Visible = ManuyZihuy
            If .Rows.Count > 0 Then
                ' Clearing CurrentCell first means row 0 always counts as newly entered. CellEnter
                ' therefore refreshes the details even if row 0 was already current. With no rows,
                ' CellEnter does not run, and ManuyIdChoose keeps its earlier value.
                .CurrentCell = Nothing
                .CurrentCell = .Rows(0).Cells(2)
            End If
        End With
    End Sub
End Class
