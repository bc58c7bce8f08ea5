Imports System.Data.SqlClient

''' <summary>
''' Form for maintaining the rows of NEW_DISCHARGE_MEDICINE1. Choosing a grid row loads it into the
''' editors. Add, Edit and Delete each validate, ask for confirmation and write SQL, then call
''' BtnReset_Click, which reloads the group list and the grid.
''' </summary>
Public Class DesignDischargeMedicineTemplate
    ''' <summary>
    ''' Holds the RECORD_CODE of the grid row that ManipulateRow loaded. An empty string means no
    ''' row is selected, and BtnEdit and BtnDelete refuse to run in that case. The value is placed
    ''' unquoted in the UPDATE and DELETE WHERE clauses and in the duplicate check of Edit.
    ''' </summary>
    Dim RecordCode As String = ""
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

    Private Sub DesignDischargeMedicineTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Groups are loaded by a separate method because BtnReset_Click calls it too, so a group
        ' created by Add or Edit appears in the list after the reset.
        MedicineGroup()

        Dim da As SqlDataAdapter
        ' The three SELECTs run as one batch and fill the DataSet's tables in order: Tables(0)
        ' holds medicine names, Tables(1) day counts and Tables(2) time slices. The indexes used
        ' below depend on this order.
        SQL = "SELECT DNAME FROM EYE_DROPS WHERE ACTIVE='Y' ORDER BY DName" & _
        " SELECT DAYS_COUNT FROM DAYS_MASTER ORDER BY DAYS_COUNT" & _
        " SELECT TSlice FROM DISCH_MEDICINE_TIME "
        da = New SqlDataAdapter(SQL, ConSNC)
        Dim ds As New DataSet
        da.Fill(ds)
        CmbMedicineName.DataSource = ds.Tables(0)
        CmbMedicineName.DisplayMember = "DNAME"
        CmbMedicineName.ValueMember = "DNAME"
        CmbDays.DataSource = ds.Tables(1)
        CmbDays.DisplayMember = "DAYS_COUNT"
        CmbDays.ValueMember = "DAYS_COUNT"
        ' An empty first item lets any timing slot be left blank. The duplicate checks then
        ' compare that slot with ''.
        CmbTimming1.Items.Add("")
        CmbTimming2.Items.Add("")
        CmbTimming3.Items.Add("")
        CmbTimming4.Items.Add("")
        Dim dr As DataRow
        ' The four timing lists get the same trimmed TSlice values, so they match the trimmed text
        ' that ManipulateRow writes back into them.
        For Each dr In ds.Tables(2).Rows
            CmbTimming1.Items.Add(dr("TSlice").ToString.Trim())
            CmbTimming2.Items.Add(dr("TSlice").ToString.Trim())
            CmbTimming3.Items.Add(dr("TSlice").ToString.Trim())
            CmbTimming4.Items.Add(dr("TSlice").ToString.Trim())
        Next
        ds = Nothing
        da = Nothing
    End Sub

    Sub MedicineGroup()
        Dim da As SqlDataAdapter
        ' DISTINCT lists each group once, although many medicine rows share a group name.
        SQL = "SELECT DISTINCT SURCAT FROM NEW_DISCHARGE_MEDICINE1"
        da = New SqlDataAdapter(SQL, ConSNC)
        Dim dt As New DataTable
        da.Fill(dt)
        CmbMedicineGroupName.DataSource = dt
        CmbMedicineGroupName.DisplayMember = "SURCAT"
        CmbMedicineGroupName.ValueMember = "SURCAT"
        dt = Nothing
        da = Nothing
    End Sub
    Private Sub MedicineMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The grid is filled in Shown, after Load has bound the combo boxes, so the rows are
        ' loaded once the maximized form is visible.
        Windowstate = FormWindowState.Maximized
        MedicineDetail()
    End Sub

    Sub MedicineDetail()
        Dim da As SqlDataAdapter
        ' The aliases GROUP_NAME and TIMMING1 to TIMMING4 are the names ManipulateRow reads cells
        ' by, so renaming an alias breaks row loading. Sorting by group and then SEQUENCE lists
        ' each group's medicines in their set order.
        SQL = "SELECT RECORD_CODE,SURCAT AS GROUP_NAME,MEDICINE,DAYS,C1 AS TIMMING1,C2 AS TIMMING2,C3 AS TIMMING3,C4 AS TIMMING4,SEQUENCE,LINK_RC FROM NEW_DISCHARGE_MEDICINE1 ORDER BY SURCAT,SEQUENCE"
        da = New SqlDataAdapter(SQL, ConSNC)
        Dim dt As New DataTable
        da.Fill(dt)
        With DGVMedicineDetail
            .DataSource = dt
            .Columns("MEDICINE").Width = 200
            .Columns("DAYS").Width = 45
            .Columns("TIMMING2").Width = 75
            .Columns("TIMMING3").Width = 75
            .Columns("TIMMING4").Width = 75
            .Columns("SEQUENCE").Width = 75
            .Columns("LINK_RC").Width = 60
            .Columns("DAYS").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("SEQUENCE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With
        dt = Nothing
        da = Nothing
    End Sub

    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click
        ' The group list is reloaded first so that a newly created group shows up. Clearing
        ' RecordCode and re-enabling only Add returns the form to add mode, so Edit and Delete
        ' cannot act on the previous row.
        MedicineGroup()
        RecordCode = ""
        CmbDays.Text = ""
        CmbTimming1.Text = ""
        CmbTimming2.Text = ""
        CmbTimming3.Text = ""
        CmbTimming4.Text = ""
        ' A LinkRC of zero means no link, and LinkCodeNotExists accepts it without a query.
        NUDSequence.Value = 0.00
        NUDLinkRC.Value = 0.00
        BtnAdd.Enabled = True
        BtnEdit.Enabled = False
        BtnDelete.Enabled = False
        MedicineDetail()
        CmbMedicineGroupName.Focus()
    End Sub

    Private Sub DGVMedicineDetail_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVMedicineDetail.CellDoubleClick
        ManipulateRow()
    End Sub

    Sub ManipulateRow()
        ' CurrentRow is Nothing when the grid has no rows, for example when the table is empty.
        If DGVMedicineDetail.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Edit mode is entered here. Add stays disabled until Reset, so the loaded row can only be
        ' updated or deleted.
        BtnAdd.Enabled = False
        BtnEdit.Enabled = True
        BtnDelete.Enabled = True
        ' Each cell goes through ToString.Trim, so a DBNull cell becomes an empty string in the
        ' editors.
        RecordCode = DGVMedicineDetail.CurrentRow.Cells("RECORD_CODE").Value.ToString.Trim
        CmbMedicineGroupName.Text = DGVMedicineDetail.CurrentRow.Cells("GROUP_NAME").Value.ToString.Trim
        CmbMedicineName.Text = DGVMedicineDetail.CurrentRow.Cells("MEDICINE").Value.ToString.Trim
        CmbDays.Text = DGVMedicineDetail.CurrentRow.Cells("DAYS").Value.ToString.Trim
        CmbTimming1.Text = DGVMedicineDetail.CurrentRow.Cells("TIMMING1").Value.ToString.Trim
        CmbTimming2.Text = DGVMedicineDetail.CurrentRow.Cells("TIMMING2").Value.ToString.Trim
        CmbTimming3.Text = DGVMedicineDetail.CurrentRow.Cells("TIMMING3").Value.ToString.Trim
        CmbTimming4.Text = DGVMedicineDetail.CurrentRow.Cells("TIMMING4").Value.ToString.Trim
        ' The trimmed string is converted implicitly to the decimal Value, so a cell holding "3"
        ' sets 3.
        NUDSequence.Value = DGVMedicineDetail.CurrentRow.Cells("SEQUENCE").Value.ToString.Trim
        NUDLinkRC.Value = DGVMedicineDetail.CurrentRow.Cells("LINK_RC").Value.ToString.Trim
        CmbMedicineGroupName.Focus()
    End Sub
    Private Sub DGVMedicineDetail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGVMedicineDetail.KeyDown
        ' Pressing Enter on the grid does the same as a double-click and loads the current row.
        If e.KeyCode = Keys.Enter Then
            ManipulateRow()
        End If
    End Sub
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' The checks run in order and stop at the first failure, putting focus on the control at
        ' fault.
        If CmbMedicineGroupName.Text.Trim = "" Then
            MessageBox.Show("Blank Medicine Group Name is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbMedicineGroupName.Focus()
            Exit Sub
        ElseIf NUDSequence.Value.ToString = "" Then
            MessageBox.Show("Blank Sequence value is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NUDSequence.Focus()
            Exit Sub
        ElseIf CmbDays.Text.Trim = "" Then
            MessageBox.Show("Invalid Days value !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDays.Focus()
            Exit Sub
        End If

        ' A row counts as a duplicate only when group, medicine and all four timings match. Days,
        ' sequence and link are not compared, so the same medicine can be added again under
        ' different timings. Single quotes are doubled so that a name containing an apostrophe
        ' stays inside its SQL string literal.
        SQL = "SELECT RECORD_CODE FROM NEW_DISCHARGE_MEDICINE1 WHERE surcat='" & CmbMedicineGroupName.Text.Trim.Replace("'", "''") & "' AND medicine='" & CmbMedicineName.Text.Trim.Replace("'", "''") & "' " & _
                    "AND C1='" & CmbTimming1.Text.Trim.Replace("'", "''") & "' AND C2='" & CmbTimming2.Text.Trim.Replace("'", "''") & "' AND C3='" & CmbTimming3.Text.Trim.Replace("'", "''") & "' AND C4='" & CmbTimming4.Text.Trim.Replace("'", "''") & "' "
        ' A non-empty result means at least one matching row exists.
        If ReturnQueryValue(ConSNC) <> "" Then
            MessageBox.Show("This Medicine already Exists in current Group !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbMedicineGroupName.Focus()
            Exit Sub
        End If

        ' This stops only when a nonzero link code names no existing record. LinkCodeNotExists has
        ' already shown the message.
        If LinkCodeNotExists() Then
            Exit Sub
        End If



        ' When no row yet uses this group name, the add creates a new group, so the user must
        ' confirm it. Answering No returns before anything is written.
        SQL = "SELECT RECORD_CODE FROM NEW_DISCHARGE_MEDICINE1" & _
        " WHERE surcat='" & CmbMedicineGroupName.Text.Trim.Replace("'", "''") & "'"
        If ReturnQueryValue(ConSNC) = "" Then
            If MessageBox.Show("You are sure to Create new Medicine Group ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                CmbMedicineGroupName.Focus()
                Exit Sub
            End If
        End If



        If MessageBox.Show("You are sure to Add Medicine detail ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' DAYS, SEQUENCE and LINK_RC go in unquoted as numbers. RECORD_CODE is not in the column
        ' list, so its value comes from the table.
        SQL = "INSERT INTO NEW_DISCHARGE_MEDICINE1(surcat,medicine,DAYS,C1,C2,C3,C4,SEQUENCE,LINK_RC) VALUES" & _
        "('" & CmbMedicineGroupName.Text.Trim.Replace("'", "''") & "','" & CmbMedicineName.Text.Trim.Replace("'", "''") & "'," & CmbDays.Text.Trim & ",'" & CmbTimming1.Text.Trim.Replace("'", "''") & "','" & CmbTimming2.Text.Trim.Replace("'", "''") & "'," & _
        "'" & CmbTimming3.Text.Trim.Replace("'", "''") & "','" & CmbTimming4.Text.Trim.Replace("'", "''") & "'," & NUDSequence.Value & "," & NUDLinkRC.Value & ")"

        ExecuteQuery(ConSNC)

        MessageBox.Show("Medicine detail Successfully Added !", "Save !", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Calling the reset handler directly clears the editors and reloads the groups and the
        ' grid. Its sender and arguments are not used.
        BtnReset_Click(New Object, New EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True, after showing an error, only when a nonzero link code matches no RECORD_CODE.
    ''' For example, link 0 returns False without querying, and link 57 returns True when there is
    ''' no row 57.
    ''' </summary>
    Public Function LinkCodeNotExists() As Boolean
        If NUDLinkRC.Value = 0 Then
            Return False
        End If
        SQL = "SELECT RECORD_CODE FROM NEW_DISCHARGE_MEDICINE1 WHERE RECORD_CODE=" & NUDLinkRC.Value
        If ReturnQueryValue(ConSNC) = "" Then
            MessageBox.Show("Link Record Code: " & NUDLinkRC.Value & " not exists !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        ' Edit needs a row that ManipulateRow has loaded. After a reset, RecordCode is empty and
        ' this check stops the update.
        If RecordCode = "" Then
            MessageBox.Show("Blank Record Code is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf CmbMedicineGroupName.Text.Trim = "" Then
            MessageBox.Show("Blank Medicine Group Name is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbMedicineGroupName.Focus()
            Exit Sub
        ElseIf NUDSequence.Value.ToString = "" Then
            MessageBox.Show("Blank Sequence value is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NUDSequence.Focus()
            Exit Sub
        ElseIf CmbDays.Text.Trim = "" Then
            MessageBox.Show("Invalid Days value !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDays.Focus()
            Exit Sub
        End If

        ' This is the same duplicate test as in Add, but it excludes the record being edited, so
        ' saving a row with unchanged values does not match itself.
        SQL = "SELECT RECORD_CODE FROM NEW_DISCHARGE_MEDICINE1 WHERE surcat='" & CmbMedicineGroupName.Text.Trim.Replace("'", "''") & "' AND medicine='" & CmbMedicineName.Text.Trim.Replace("'", "''") & "' " & _
                    "AND C1='" & CmbTimming1.Text.Trim.Replace("'", "''") & "' AND C2='" & CmbTimming2.Text.Trim.Replace("'", "''") & "' AND C3='" & CmbTimming3.Text.Trim.Replace("'", "''") & "' AND C4='" & CmbTimming4.Text.Trim.Replace("'", "''") & "' " & _
                    "AND RECORD_CODE<>" & RecordCode
        If ReturnQueryValue(ConSNC) <> "" Then
            MessageBox.Show("This Medicine already Exists in current Group !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbMedicineGroupName.Focus()
            Exit Sub
        End If

        If LinkCodeNotExists() Then
            Exit Sub
        End If

        ' Moving a row to a group name that no row uses yet counts as creating a group, and it
        ' needs the same confirmation as in Add.
        SQL = "SELECT RECORD_CODE FROM NEW_DISCHARGE_MEDICINE1" & _
        " WHERE surcat='" & CmbMedicineGroupName.Text.Trim.Replace("'", "''") & "'"
        If ReturnQueryValue(ConSNC) = "" Then
            If MessageBox.Show("You are sure to Create new Medicine Group ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                CmbMedicineGroupName.Focus()
                Exit Sub
            End If
        End If

        If MessageBox.Show("You are sure to Update Medicine detail ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Every editable column is overwritten for the single row whose RECORD_CODE was loaded
        ' into RecordCode.
        SQL = "UPDATE NEW_DISCHARGE_MEDICINE1 SET surcat='" & CmbMedicineGroupName.Text.Trim.Replace("'", "''") & "',medicine='" & CmbMedicineName.Text.Trim.Replace("'", "''") & "',DAYS=" & CmbDays.Text & ",C1='" & CmbTimming1.Text.Trim.Replace("'", "''") & "'," & _
        "C2='" & CmbTimming2.Text.Trim.Replace("'", "''") & "',C3='" & CmbTimming3.Text.Trim.Replace("'", "''") & "',C4='" & CmbTimming4.Text.Trim.Replace("'", "''") & "',SEQUENCE=" & NUDSequence.Value & ",LINK_RC=" & NUDLinkRC.Value & " WHERE RECORD_CODE =" & RecordCode
        ExecuteQuery(ConSNC)

        MessageBox.Show("Medicine detail Successfully Updated !", "Update !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnReset_Click(New Object, New EventArgs)
    End Sub

    Private Sub CmbMedicineGroupName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMedicineGroupName.KeyPress
        ' Group names typed here are limited to 15 characters. Once 15 are present, every key
        ' except Backspace is discarded.
        If CmbMedicineGroupName.Text.Length >= 15 And e.KeyChar <> Chr(Keys.Back) Then
            e.Handled = True
        End If
        ' Typed characters are converted to upper case before they reach the text.
        e.KeyChar = e.KeyChar.ToString.ToUpper
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' Delete needs a loaded row. After confirmation it removes only the row whose RECORD_CODE
        ' matches RecordCode, and then it resets the form.
        If RecordCode = "" Then
            MessageBox.Show("Blank Record Code is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If MessageBox.Show("You are sure to Delete Medicine detail ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            SQL = "DELETE FROM NEW_DISCHARGE_MEDICINE1 WHERE RECORD_CODE=" & RecordCode
            ExecuteQuery(ConSNC)
            MessageBox.Show("Medicine detail Successfully Deleted !", "Deleted !", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BtnReset_Click(New Object, New EventArgs)
        End If
    End Sub

    Private Sub DesignDischargeMedicineTemplate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RecordCode = Nothing
    End Sub

    Private Sub LnkLblHind_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkLblHind.LinkClicked
        ' The hint text agrees with LinkCodeNotExists, which treats a link code of 0 as no link.
        Temp = "Link Record code is used for auto detect Medicine date according to Linked medicine !" & Environment.NewLine & Environment.NewLine & _
        "if you don't want to apply link then pass 0(Zero) in Link RC !"
        MessageBox.Show(Temp, "Hint for Link Code", MessageBoxButtons.OK, MessageBoxIcon.Information)
        NUDLinkRC.Focus()
    End Sub
End Class
