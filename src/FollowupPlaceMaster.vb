''' <summary>
''' Maintains the rev_followup_place table. The grid lists every place ordered by name, and a
''' double-click or Enter on a row copies its code, name, weekday flags and active value into the
''' edit fields. Add and Edit check the name, ask for confirmation and reject a name already used by
''' another row. They then put SQL text into the shared SQL variable before calling ReturnQueryValue
''' or ExecuteQuery with ConSNC. After a save, Reset clears the fields, returns to Add mode and
''' reloads the grid, so only one of Add and Edit is enabled after Reset or a row selection.
''' </summary>
Public Class FollowupPlaceMaster

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Dispose()
    End Sub

    Private Sub MedicineMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The active choice is set to the first item before the grid loads, so a new place starts
        ' with that value.
        CmbActive.SelectedIndex = 0
        MedicineDetail()
    End Sub

    Sub MedicineDetail()
        SQL = "SELECT * FROM rev_followup_place order by followup_place"
        Dim adp As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim dt As New DataTable
        adp.Fill(dt)
        DGVFollowupPlaceDetail.DataSource = dt
        ' The grid keeps its own reference to the table through DataSource, so releasing the local
        ' variables does not empty it.
        dt = Nothing
        adp = Nothing
    End Sub

    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click
        TxtFollowupPlace.Clear()
        TxtPlaceCode.Clear()
        ChkSunday.Checked = False
        ChkMonday.Checked = False
        ChkTuesday.Checked = False
        ChkWednesday.Checked = False
        ChkThursday.Checked = False
        ChkFriday.Checked = False
        ChkSaturday.Checked = False
        BtnAdd.Enabled = True
        BtnEdit.Enabled = False
        MedicineDetail()
        TxtFollowupPlace.Focus()
    End Sub

    Private Sub DGVMedicineDetail_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVFollowupPlaceDetail.CellDoubleClick
        EditDetail()
    End Sub

    Sub EditDetail()
        ' An empty grid has no current row, and this guard leaves the form unchanged in that case.
        If DGVFollowupPlaceDetail.CurrentRow Is Nothing Then Exit Sub
        BtnAdd.Enabled = False
        BtnEdit.Enabled = True
        ' The place code stays in TxtPlaceCode because Edit uses it to find the row to update and
        ' to skip that row in its duplicate check.
        TxtPlaceCode.Text = DGVFollowupPlaceDetail.CurrentRow.Cells("place_code").Value.ToString.Trim
        TxtFollowupPlace.Text = DGVFollowupPlaceDetail.CurrentRow.Cells("followup_place").Value.ToString.Trim

        ' Checked takes the cell text through Visual Basic's implicit string-to-Boolean
        ' conversion, so a stored True, False, 1 or 0 sets the box.
        ChkSunday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("sun").Value.ToString.Trim
        ChkMonday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("Mon").Value.ToString.Trim
        ChkTuesday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("tue").Value.ToString.Trim
        ChkWednesday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("wed").Value.ToString.Trim
        ChkThursday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("thu").Value.ToString.Trim
        ChkFriday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("fri").Value.ToString.Trim
        ChkSaturday.Checked = DGVFollowupPlaceDetail.CurrentRow.Cells("sat").Value.ToString.Trim
        CmbActive.Text = DGVFollowupPlaceDetail.CurrentRow.Cells("ACTIVE").Value.ToString.Trim

        TxtFollowupPlace.Focus()
    End Sub

    Private Sub DGVMedicineDetail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGVFollowupPlaceDetail.KeyDown
        ' Enter on the grid works like a double-click and loads the current row for editing.
        If e.KeyCode = Keys.Enter Then
            EditDetail()
        End If
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If TxtFollowupPlace.Text.Trim = "" Then
            MessageBox.Show("Blank follow-up Place is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtFollowupPlace.Focus()
            Exit Sub
        End If

        If MessageBox.Show("You are sure to Add follow-up Place ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Single quotes in the name are doubled so they stay inside the SQL string literal. An
        ' empty result from ReturnQueryValue means no other row has this name.
        SQL = "SELECT PLACE_CODE FROM rev_followup_place WHERE followup_place='" & TxtFollowupPlace.Text.Trim.Replace("'", "''") & "'"
        If ReturnQueryValue(ConSNC) <> "" Then
            MessageBox.Show("This follow-up Place already Exists !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtFollowupPlace.Focus()
            Exit Sub
        End If

        SQL = "SELECT ISNULL(MAX(cast(PLACE_CODE as integer)),0)+1 FROM rev_followup_place"
        ' ReturnQueryValue runs while this right-hand side is built, before SQL is reassigned, so
        ' it still runs the MAX query above. With codes 1, 2 and 5 it gives 6, and an empty table
        ' gives ISNULL(NULL,0)+1 = 1. Each ticked day is stored as 1 and each unticked day as 0.
        SQL = "INSERT INTO Rev_followup_place(place_code,followup_place,SUN,MON,TUE,WED,THU,FRI,SAT,ACTIVE) VALUES(" & ReturnQueryValue(ConSNC) & ",'" & TxtFollowupPlace.Text.Trim.Replace("'", "''") & "'," & IIf(ChkSunday.Checked = True, 1, 0) & "," & IIf(ChkMonday.Checked = True, 1, 0) & "," & IIf(ChkTuesday.Checked = True, 1, 0) & "," & IIf(ChkWednesday.Checked = True, 1, 0) & "," & IIf(ChkThursday.Checked = True, 1, 0) & "," & IIf(ChkFriday.Checked = True, 1, 0) & "," & IIf(ChkSaturday.Checked = True, 1, 0) & ",'" & CmbActive.Text & "')"
        ExecuteQuery(ConSNC)
        MessageBox.Show("follow-up Place Successfully Added !", "Save !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Calling the Reset handler clears the form, re-enables Add and reloads the grid so the
        ' new row shows.
        BtnReset_Click(New Object, New System.EventArgs)
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        If TxtFollowupPlace.Text.Trim = "" Then
            MessageBox.Show("Blank follow-up Place is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtFollowupPlace.Focus()
            Exit Sub
        End If

        If MessageBox.Show("You are sure to Edit follo-up Place detail ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Excluding the row's own code lets a place keep its current name while other fields
        ' change.
        SQL = "SELECT PLACE_CODE FROM rev_followup_place WHERE followup_place='" & TxtFollowupPlace.Text.Trim.Replace("'", "''") & "' AND PLACE_CODE<>'" & TxtPlaceCode.Text.Trim.Replace("'", "''") & "'"
        If ReturnQueryValue(ConSNC) <> "" Then
            MessageBox.Show("This follow-up Place already Exists !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtFollowupPlace.Focus()
            Exit Sub
        End If

        ' Unlike the insert, the day flags and the code are written as quoted strings here, and
        ' the WHERE clause matches the code taken from the selected row.
        SQL = "UPDATE Rev_followup_place SET followup_place='" & TxtFollowupPlace.Text.Trim.Replace("'", "''") & "',SUN='" & IIf(ChkSunday.Checked = True, 1, 0) & "',MON='" & IIf(ChkMonday.Checked = True, 1, 0) & "',TUE='" & IIf(ChkTuesday.Checked = True, 1, 0) & "',WED='" & IIf(ChkWednesday.Checked = True, 1, 0) & "',THU='" & IIf(ChkThursday.Checked = True, 1, 0) & "',FRI='" & IIf(ChkFriday.Checked = True, 1, 0) & "',SAT='" & IIf(ChkSaturday.Checked = True, 1, 0) & "',ACTIVE='" & CmbActive.Text & "' " & "WHERE PLACE_CODE='" & TxtPlaceCode.Text.Replace("'", "''") & "' "
        ExecuteQuery(ConSNC)
        MessageBox.Show("follow-up Place Successfully Updated !", "Update !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnReset_Click(New Object, New System.EventArgs)
    End Sub

End Class
