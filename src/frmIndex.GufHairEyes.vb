Imports System.Data.OleDb

Partial Public Class frmIndex
    Inherits System.Windows.Forms.Form

#Region "ManuyGufRegister"

    Private Sub btnDeleteGuf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGuf.Click

        'Messages for validation off null fields
        Const GufRequired As String = "יש להקליד מבנה גוף"

        'Message to confirm deletion choice
        Dim confirmMessage As String

        'Messages for successfull or unsuccessfull delete
        Dim yesDelete As String


        ' The test is an exact match on the text box, so it blocks whatever action is tried while
        ' the box holds exactly the "doesn't matter" entry. The same word with extra spaces
        ' passes.
        If txtGuf.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else

            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtGuf.Text) = True Then
                ' MsgBoxRight together with MsgBoxRtlReading lays the box out right to left for
                ' the Hebrew text. The style flags combine by addition.
                MsgBox(GufRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtGuf.Focus()
                Exit Sub
            End If

            'Check if this body type is in use and not possible to delete it

            'Connection opened
            con.Open()
            Try
                ' ds is shared by every usage check. Without Clear, a second check for the same trait
                ' would add rows to those already in GufCheck, and they would be counted twice.
                ds.Clear()

                sql = "SELECT GufId FROM tblManuy WHERE GufId = ?"
                da = New OleDbDataAdapter(sql, con)
                ' OleDb binds "?" markers by position, not by name, so "@GufId" is only a label. With
                ' more than one marker, the Add calls must follow the order of the markers.
                da.SelectCommand.Parameters.AddWithValue("@GufId", GufIdChoose)
                da.Fill(ds, "GufCheck")

                'Maxrows contains manuy (members)
                MaxRows = ds.Tables("GufCheck").Rows.Count

                ' Zero rows means no member in tblManuy has this id, so the delete may go on. Any
                ' count above zero blocks it.
                If MaxRows > 0 Then
                    'If Maxrows > 0 it means there are manuy that he belongs to, can't be deleted
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    ' Every exit after con.Open closes the connection first. OleDbConnection.Open
                    ' throws on a connection that is already open, so any new early exit must close it
                    ' too.
                    con.Close()
                    txtGuf.Focus()
                    Exit Sub
                End If
                'Construct a message to confirm whether the user wants to make this delete
                confirmMessage = "" & vbNewLine
                ' The confirmation shows GufNameChoose, the name from the chosen grid row. It does not
                ' show the text box.
                confirmMessage = confirmMessage & "פעולה זו תבצע מחיקה של" & vbNewLine
                confirmMessage = confirmMessage & "מבנה גוף: " & GufNameChoose & vbNewLine
                confirmMessage = confirmMessage & "" & vbNewLine
                confirmMessage = confirmMessage & "האם לבצע פעולה זו" & vbNewLine
                confirmMessage = confirmMessage & "" & vbNewLine

                ' MsgBox returns a MsgBoxResult. It is kept in a Long and compared with
                ' MsgBoxResult.Yes.
                Dim retMsg As Long
                ' Display this message in a messagebox
                retMsg = MsgBox(confirmMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")

                ' Only an explicit Yes deletes. No closes the connection and leaves the record in
                ' place.
                If retMsg = MsgBoxResult.Yes Then

                    ' Earlier rows in dsGF are cleared so they do not mix with this fill.
                    dsGF.Clear()

                    'Delete command
                    sqlGF = "DELETE FROM tblGuf WHERE GufId = ?"

                    ' The adapter's select command holds the DELETE statement, so the Fill below is
                    ' what sends it to the database. The table it names is never read afterwards.
                    daGF = New OleDbDataAdapter(sqlGF, con)
                    daGF.SelectCommand.Parameters.AddWithValue("@GufId", GufIdChoose)
                    'direct to MechakGuf
                    daGF.Fill(dsGF, "MechakGuf")

                Else
                    'Code if user chooses "no"
                    con.Close()
                    MsgBox("פעולת המחיקה בוטלה", vbExclamation, "ביטול מחיקה")
                    Exit Sub
                End If

                con.Close()
                yesDelete = "המחיקה בוצעה בהצלחה"
                MsgBox(yesDelete, vbInformation, "מחיקה")
                ' Set only after a change goes through. Refused or cancelled actions leave it as it
                ' is.
                YeshShinuy = 1
                LoadGuf()
            Finally
                con.Close()
            End Try
        End If
    End Sub

#End Region

#Region "HairColor"
    Private Sub dtgHairColor_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairColor.CellContentClick

    End Sub

    Private Sub dtgHairColor_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairColor.CellEnter
        Dim i As Integer
        Dim currentRow As Integer

        currentRow = dtgHairColor.CurrentRow.Index
        i = 0

        'gets ID
        HairColorIdChoose = (dtgHairColor.Item(i, currentRow).Value.ToString)
        'gets HairColor
        HairColorNameChoose = dtgHairColor.Item(i + 1, currentRow).Value.ToString
        ' Filling the box here is what lets update and delete pass their empty-text check for the
        ' chosen row.
        txtHairColor.Text = HairColorNameChoose

    End Sub

    Private Sub btnSaveHairColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHairColor.Click
        'Error messages for validations
        Const HairColorRequired As String = "יש להקליד צבע שיער"

        If txtHairColor.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else

            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtHairColor.Text) = True Then
                MsgBox(HairColorRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtHairColor.Focus()
                Exit Sub
            End If

            'Check if this HairColor already exists and not possible to save it

            'Connection opened
            con.Open()
            Try
                ' The connection is already open when this is called, and its result is read only from
                ' NatunKaful.
                BdokKfilutHairColor()

                If NatunKaful = 1 Then
                    'kaful found, exit sub
                    MsgBox("צבע שיער זה כבר קיים, נסה שם אחר", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                    ' The connection is closed before leaving, so the next action can open it again.
                    con.Close()
                    txtHairColor.Focus()
                    Exit Sub
                End If


                'Setting up dataset. 
                dsHC.Clear()

                ' The whole table is read so that NewRow gets the table's columns and the command
                ' builder gets a select to derive its INSERT from. Existing rows are not changed.
                sqlHC = "SELECT HairColorId,HairColor FROM tblHairColor"
                daHC = New OleDbDataAdapter(sqlHC, con)

                'Fill dataset with table content from mdb
                daHC.Fill(dsHC, "HairColorChadash")


                'Create command for adding a new record
                Dim cmdb As New OleDbCommandBuilder(daHC)

                'Add a new record to the dataset.
                Dim drdsMD As DataRow = dsHC.Tables("HairColorChadash").NewRow()
                ' Only the name is set on the new row. The id column gets no value here.
                drdsMD("HairColor") = txtHairColor.Text
                dsHC.Tables("HairColorChadash").Rows.Add(drdsMD)

                'Update Dataset
                daHC.Update(dsHC, "HairColorChadash")

                ' Close the connection. 
                con.Close()

                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                LoadHairColor()
                MsgBox("הוספת צבע שיער חדש בוצעה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
            Finally
                con.Close()
            End Try

        End If

    End Sub

    Private Sub btnUpdateHairColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateHairColor.Click

        'Error messages for validations
        Const HairColorRequired As String = "יש להקליד צבע שיער"

        ' The text box here holds the new name, so this test stops a rename to the "doesn't
        ' matter" entry.
        If txtHairColor.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else
            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtHairColor.Text) = True Then
                MsgBox(HairColorRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtHairColor.Focus()
                Exit Sub
            End If

            'Change HairColorChosen

            'Connection opened
            con.Open()
            Try
                'The select command in the code tells me on which ID to do the update
                sqlHC = "SELECT HairColorId,HairColor FROM tblHairColor WHERE HairColorId = ?"
                ' A new adapter is made for each action, so its select, and the commands derived from
                ' it, refer only to this id.
                daHC = New OleDbDataAdapter(sqlHC, con)
                ' The id of the last grid row entered decides which record is changed. The text box
                ' supplies only the new name.
                daHC.SelectCommand.Parameters.AddWithValue("@HairColorId", HairColorIdChoose)
                daHC.Fill(dsHC, "HairColorIdkun")

                ' The command builder derives the UPDATE from the select above. That is why the select
                ' lists the key column HairColorId next to the name.
                Dim cmdb As New OleDbCommandBuilder(daHC)
                ' Rows(0) expects the select to have returned a row. If the chosen id is not in
                ' tblHairColor, the table has no rows and this line throws.
                dsHC.Tables("HairColorIdkun").Rows(0).Item("HairColor") = txtHairColor.Text

                daHC.Update(dsHC, "HairColorIdkun")

                ' Close the connection. 
                con.Close()

                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                'Setting up datagrid
                LoadHairColor()
                MsgBox("פרטי צבע שיער עודכנו בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try

        End If
    End Sub

    Private Sub btnDeleteHairColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteHairColor.Click
        'Messages for validation off null fields
        Const HairColorRequired As String = "יש להקליד צבע שיער"

        'Message to confirm deletion choice
        Dim confirmMessage As String

        'Messages for successfull or unsuccessfull delete
        Dim yesDelete As String

        If txtHairColor.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else

            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtHairColor.Text) = True Then
                MsgBox(HairColorRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtHairColor.Focus()
                Exit Sub
            End If

            'Check if this hair color is in use and not possible to delete it

            'Connection opened
            con.Open()
            Try
                ' Clear keeps rows from an earlier check out of this count.
                ds.Clear()

                sql = "SELECT HairColorId FROM tblManuy WHERE HairColorId = ?"
                da = New OleDbDataAdapter(sql, con)
                da.SelectCommand.Parameters.AddWithValue("@HairColorId", HairColorIdChoose)
                da.Fill(ds, "HairColorCheck")

                'Maxrows contains manuy (members)
                MaxRows = ds.Tables("HairColorCheck").Rows.Count

                If MaxRows > 0 Then
                    'If Maxrows > 0 it means there are manuy that he belongs to, can't be deleted
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    con.Close()
                    txtHairColor.Focus()
                    Exit Sub
                End If
                'Construct a message to confirm whether the user wants to make this delete
                confirmMessage = "" & vbNewLine
                confirmMessage = confirmMessage & "פעולה זו תבצע מחיקה של" & vbNewLine
                ' The name shown comes from the chosen grid row, which matches the id that will be
                ' deleted.
                confirmMessage = confirmMessage & "צבע שיער: " & HairColorNameChoose & vbNewLine
                confirmMessage = confirmMessage & "" & vbNewLine
                confirmMessage = confirmMessage & "האם לבצע פעולה זו" & vbNewLine
                confirmMessage = confirmMessage & "" & vbNewLine

                Dim retMsg As Long
                ' Display this message in a messagebox
                retMsg = MsgBox(confirmMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")

                If retMsg = MsgBoxResult.Yes Then

                    dsHC.Clear()

                    'Delete command
                    sqlHC = "DELETE FROM tblHairColor WHERE HairColorId = ?"

                    ' As with the body build delete, Fill runs the DELETE held in the select command.
                    ' MechakHairColor is not read afterwards.
                    daHC = New OleDbDataAdapter(sqlHC, con)
                    daHC.SelectCommand.Parameters.AddWithValue("@HairColorId", HairColorIdChoose)
                    'direct to MechakHairColor
                    daHC.Fill(dsHC, "MechakHairColor")

                Else
                    'Code if user chooses "no"
                    con.Close()
                    MsgBox("פעולת המחיקה בוטלה", vbExclamation, "ביטול מחיקה")
                    Exit Sub
                End If

                con.Close()
                yesDelete = "המחיקה בוצעה בהצלחה"
                MsgBox(yesDelete, vbInformation, "מחיקה")
                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                'Setting up datagrid
                LoadHairColor()
            Finally
                con.Close()
            End Try

        End If
    End Sub

#End Region
#Region "HairType"
    Private Sub dtgHairType_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairType.CellContentClick

    End Sub

    Private Sub dtgHairType_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgHairType.CellEnter
        Dim i As Integer
        Dim currentRow As Integer

        currentRow = dtgHairType.CurrentRow.Index
        i = 0

        'gets ID
        HairTypeIdChoose = (dtgHairType.Item(i, currentRow).Value.ToString)
        'gets HairType
        HairTypeNameChoose = dtgHairType.Item(i + 1, currentRow).Value.ToString
        txtHairType.Text = HairTypeNameChoose

    End Sub

    Private Sub btnSaveHairType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHairType.Click
        'Error messages for validations
        Const HairTypeRequired As String = "יש להקליד סוג שיער"

        If txtHairType.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else

            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtHairType.Text) = True Then
                MsgBox(HairTypeRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtHairType.Focus()
                Exit Sub
            End If

            'Check if this HairType already exists and not possible to save it

            'Connection opened
            con.Open()
            Try
                ' Called with the connection open. The result is read from NatunKaful.
                BdokKfilutHairType()

                If NatunKaful = 1 Then
                    'kaful found, exit sub
                    MsgBox("סוג שיער זה כבר קיים, נסה שם אחר", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                    con.Close()
                    txtHairType.Focus()
                    Exit Sub
                End If


                'Setting up dataset. 
                dsHT.Clear()

                ' The whole table is read so NewRow has the columns and the builder can derive the
                ' INSERT. Existing rows stay as they are.
                sqlHT = "SELECT HairTypeId,HairType FROM tblHairType"
                daHT = New OleDbDataAdapter(sqlHT, con)

                'Fill dataset with table content from mdb
                daHT.Fill(dsHT, "HairTypeChadash")


                'Create command for adding a new record
                Dim cmdb As New OleDbCommandBuilder(daHT)

                'Add a new record to the dataset.
                Dim drdsMD As DataRow = dsHT.Tables("HairTypeChadash").NewRow()
                drdsMD("HairType") = txtHairType.Text
                dsHT.Tables("HairTypeChadash").Rows.Add(drdsMD)

                'Update Dataset
                daHT.Update(dsHT, "HairTypeChadash")

                ' Close the connection. 
                con.Close()

                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                LoadHairType()
                MsgBox("הוספת סוג שיער חדש בוצעה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
            Finally
                con.Close()
            End Try

        End If

    End Sub

    Private Sub btnUpdateHairType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateHairType.Click

        'Error messages for validations
        Const HairTypeRequired As String = "יש להקליד סוג שיער"

        If txtHairType.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else
            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtHairType.Text) = True Then
                MsgBox(HairTypeRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtHairType.Focus()
                Exit Sub
            End If

            'Change HairTypeChosen

            'Connection opened
            con.Open()
            Try
                'The select command in the code tells me on which ID to do the update
                sqlHT = "SELECT HairTypeId,HairType FROM tblHairType WHERE HairTypeId = ?"
                daHT = New OleDbDataAdapter(sqlHT, con)
                daHT.SelectCommand.Parameters.AddWithValue("@HairTypeId", HairTypeIdChoose)
                daHT.Fill(dsHT, "HairTypeIdkun")

                ' The UPDATE is derived from the select, which lists the key HairTypeId for that
                ' reason.
                Dim cmdb As New OleDbCommandBuilder(daHT)
                dsHT.Tables("HairTypeIdkun").Rows(0).Item("HairType") = txtHairType.Text

                daHT.Update(dsHT, "HairTypeIdkun")

                ' Close the connection. 
                con.Close()

                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                'Setting up datagrid
                LoadHairType()
                MsgBox("פרטי סוג שיער עודכנו בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try

        End If
    End Sub

    Private Sub btnDeleteHairType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteHairType.Click
        'Messages for validation off null fields
        Const HairTypeRequired As String = "יש להקליד סוג שיער"

        'Message to confirm deletion choice
        Dim confirmMessage As String

        'Messages for successfull or unsuccessfull delete
        Dim yesDelete As String

        If txtHairType.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else

            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtHairType.Text) = True Then
                MsgBox(HairTypeRequired, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtHairType.Focus()
                Exit Sub
            End If

            'Check if this hair type is in use and not possible to delete it

            'Connection opened
            con.Open()
            Try
                ' Clear keeps rows from an earlier check out of this count.
                ds.Clear()

                sql = "SELECT HairTypeId FROM tblManuy WHERE HairTypeId = ?"
                da = New OleDbDataAdapter(sql, con)
                da.SelectCommand.Parameters.AddWithValue("@HairTypeId", HairTypeIdChoose)
                da.Fill(ds, "HairTypeCheck")

                'Maxrows contains manuy (members)
                MaxRows = ds.Tables("HairTypeCheck").Rows.Count

                If MaxRows > 0 Then
                    'If Maxrows > 0 it means there are manuy that he belongs to, can't be deleted
                    MsgBox("מאפיין זה נמצא בשימוש ולא ניתן למחוק אותו", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
                    con.Close()
                    txtHairType.Focus()
                    Exit Sub
                End If
                'Construct a message to confirm whether the user wants to make this delete
                confirmMessage = "" & vbNewLine
                confirmMessage = confirmMessage & "פעולה זו תבצע מחיקה של" & vbNewLine
                confirmMessage = confirmMessage & "סוג שיער: " & HairTypeNameChoose & vbNewLine
                confirmMessage = confirmMessage & "" & vbNewLine
                confirmMessage = confirmMessage & "האם לבצע פעולה זו" & vbNewLine
                confirmMessage = confirmMessage & "" & vbNewLine

                Dim retMsg As Long
                ' Display this message in a messagebox
                retMsg = MsgBox(confirmMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")

                If retMsg = MsgBoxResult.Yes Then

                    dsHT.Clear()

                    'Delete command
                    sqlHT = "DELETE FROM tblHairType WHERE HairTypeId = ?"

                    ' Fill runs the DELETE held in the select command. MechakHairType is not read
                    ' afterwards.
                    daHT = New OleDbDataAdapter(sqlHT, con)
                    daHT.SelectCommand.Parameters.AddWithValue("@HairTypeId", HairTypeIdChoose)
                    'direct to MechakHairType
                    daHT.Fill(dsHT, "MechakHairType")

                Else
                    'Code if user chooses "no"
                    con.Close()
                    MsgBox("פעולת המחיקה בוטלה", vbExclamation, "ביטול מחיקה")
                    Exit Sub
                End If

                con.Close()
                yesDelete = "המחיקה בוצעה בהצלחה"
                MsgBox(yesDelete, vbInformation, "מחיקה")
                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                'Setting up datagrid
                LoadHairType()
            Finally
                con.Close()
            End Try

        End If
    End Sub

#End Region

#Region "Eyes"
    Private Sub dtgEyes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgEyes.CellContentClick

    End Sub

    Private Sub dtgEyes_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgEyes.CellEnter
        Dim i As Integer
        Dim currentRow As Integer

        currentRow = dtgEyes.CurrentRow.Index
        i = 0

        'gets ID
        EyesIdChoose = (dtgEyes.Item(i, currentRow).Value.ToString)
        'gets Eyes
        EyesNameChoose = dtgEyes.Item(i + 1, currentRow).Value.ToString
        txtEyes.Text = EyesNameChoose

    End Sub

    Private Sub btnSaveEyes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveEyes.Click

        If txtEyes.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else

            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtEyes.Text) = True Then
                ' The message is built from lblEyes.Text, so changing the label's caption changes
                ' this message too.
                MsgBox("יש להקליד " & lblEyes.Text, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtEyes.Focus()
                Exit Sub
            End If

            'Check if this Eyes already exists and not possible to save it

            'Connection opened
            con.Open()
            Try
                ' Called with the connection open. The result is read from NatunKaful.
                BdokKfilutEyes()

                If NatunKaful = 1 Then
                    'kaful found, exit sub
                    MsgBox("צבע עיניים זה כבר קיים, נסה שם אחר", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "כפילות")
                    con.Close()
                    txtEyes.Focus()
                    Exit Sub
                End If


                'Setting up dataset. 
                dsEY.Clear()

                ' The whole table is read so NewRow has the columns and the builder can derive the
                ' INSERT. Existing rows stay as they are.
                sqlEY = "SELECT eyesId,eyes FROM tbleyes"
                daEY = New OleDbDataAdapter(sqlEY, con)

                'Fill dataset with table content from mdb
                daEY.Fill(dsEY, "eyesChadash")


                'Create command for adding a new record
                Dim cmdb As New OleDbCommandBuilder(daEY)

                'Add a new record to the dataset.
                Dim drdsMD As DataRow = dsEY.Tables("eyesChadash").NewRow()
                drdsMD("eyes") = txtEyes.Text
                dsEY.Tables("eyesChadash").Rows.Add(drdsMD)

                'Update Dataset
                daEY.Update(dsEY, "eyesChadash")

                ' Close the connection. 
                con.Close()

                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                LoadEyes()
                MsgBox("הוספת צבע עיניים חדש בוצעה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "שמירת חדש")
            Finally
                con.Close()
            End Try

        End If

    End Sub

    Private Sub btnUpdateEyes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateEyes.Click

        If txtEyes.Text = "לא משנה" Then
            MsgBox("לא ניתן לשנות להוסיף או למחוק את לא משנה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "לא ניתן לבצע פעולה זו")
        Else
            'Validate fields are not empty, 
            If String.IsNullOrEmpty(txtEyes.Text) = True Then
                MsgBox("יש להקליד " & lblEyes.Text, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
                txtEyes.Focus()
                Exit Sub
            End If

            'Change EyesChosen

            'Connection opened
            con.Open()
            Try
                'The select command in the code tells me on which ID to do the update
                sqlEY = "SELECT eyesId,eyes FROM tbleyes WHERE eyesId = ?"
                daEY = New OleDbDataAdapter(sqlEY, con)
                daEY.SelectCommand.Parameters.AddWithValue("@eyesId", EyesIdChoose)
                daEY.Fill(dsEY, "eyesIdkun")

                ' The UPDATE is derived from the select, which lists the key eyesId for that reason.
                Dim cmdb As New OleDbCommandBuilder(daEY)
                dsEY.Tables("eyesIdkun").Rows(0).Item("eyes") = txtEyes.Text

                daEY.Update(dsEY, "eyesIdkun")

                ' Close the connection. 
                con.Close()

                'tells there is a change, (for choose incase of update)
                YeshShinuy = 1
                'Setting up datagrid
                LoadEyes()
                MsgBox("פרטי צבע עיניים עודכנו בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "עדכון פרטים")
            Finally
                con.Close()
            End Try

        End If
    End Sub

#End Region

End Class
