''' <summary>
''' Lists rooms whose current status row has occupy flag OFC002, lets the user filter them, tick
''' rows in a grid and switch the ticked rooms to flag OFC003 with the patient fields cleared. Load
''' fills the room-type combo, and each change of room type refills the room-number combo. Submit
''' runs the filtered search into the grid on the second tab, and Back returns to the first tab.
''' Ticks are committed at once so that CellValueChanged recounts them and turns Release on or off.
''' Release builds one batch of UPDATE statements in the shared SQL string, passes the connection to
''' ExecuteQuery, then reruns the search.
''' </summary>
Public Class ReleaseRoom

    Private Sub ChangePatientStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tabs hide under the title band, so the pages start just below it whatever height the tabs take.
        TabControl1.Top = Label1.Bottom + 1 - TabPage2.Top
        ' The UNION ALL row '--ALL--' is an extra choice that the later queries read as no filter
        ' on room type. Binding the table selects a row, which raises SelectedIndexChanged and so
        ' fills the room-number combo.
        SQL = "SELECT DISTINCT C.ROOM_TYPE " + _
        "FROM CURRENT_ROOM_STATUS C,ROOM_MASTER R " + _
        "WHERE C.OCCUPY_FLAG_CODE='OFC002' AND C.ACTIVE='Y' AND R.ACTIVE='Y' AND R.ROOM_TYPE=C.ROOM_TYPE " + _
        "UNION ALL SELECT '--ALL--' " + _
        "ORDER BY C.ROOM_TYPE"
        Dim da As New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
        Dim dt As New DataTable
        da.Fill(dt)
        CmbRoomType.DisplayMember = "ROOM_TYPE"
        CmbRoomType.DataSource = dt
        dt = Nothing
        da = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        LblSearch.Visible = True
        LblSearch.Refresh()
        DGVPatientDetail.DataSource = Nothing
        SQL = "SELECT P.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,P.DOOR AS ADDRESS,CONVERT(VARCHAR(11),I.ADMISSION_DATE,113) AS ADM_DATE,I.ROOM_TYPE,I.ROOM_NO" + _
        ",I.DISCHARGE_DATE,I.CAMP_CODE " + _
        "FROM CURRENT_ROOM_STATUS C,PATIENT_REGISTRATION_MASTER P,IP_ADMISSION I " + _
        "WHERE C.OCCUPY_FLAG_CODE='OFC002' AND C.ACTIVE='Y' AND I.MR_NO=P.MR_NO AND I.ROOM_NO=C.ROOM_NO AND I.ROOM_TYPE=C.ROOM_TYPE AND I.MR_NO=C.MR_NO "
        ' A filter clause is added only when its box holds a value, or when the combo is not
        ' '--ALL--'. All four parameters are still added below, and the query ignores any it does
        ' not name. For example, with an empty IPA box and both combos on '--ALL--', only the
        ' joins and the ORDER BY remain.
        If TxtIPANo.Text.Trim <> "" Then SQL += "AND I.IPA_NO=@IPA_NO "
        If TxtCampCode.Text.Trim <> "" Then SQL += "AND I.CAMP_CODE=@CAMP_CODE "
        If CmbRoomType.Text.Trim <> "--ALL--" Then SQL += "AND C.ROOM_TYPE=@ROOM_TYPE "
        If CmbRoomNo.Text.Trim <> "--ALL--" Then SQL += "AND C.ROOM_NO=@ROOM_NO "
        SQL += "ORDER BY C.ROOM_TYPE,C.ROOM_NO,P.PATIENT_NAME"
        Dim da As New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
        da.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@CAMP_CODE", TxtCampCode.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text)
        da.SelectCommand.Parameters.AddWithValue("@ROOM_NO", CmbRoomNo.Text.Trim)
        Dim dt As New DataTable
        da.Fill(dt)
        DGVPatientDetail.DataSource = dt
        LblHoldRoomCount.Text = dt.Rows.Count & " Rooms in Hold Mode"
        dt = Nothing
        da = Nothing
        ' Every column is locked except the ColCheck tick box, so a tick is the only edit the user
        ' can make.
        For Each col As DataGridViewColumn In DGVPatientDetail.Columns
            col.ReadOnly = True
        Next
        DGVPatientDetail.Columns("ColCheck").ReadOnly = False
        ' Opening the results tab makes Esc act through BtnClose. Unticking ChkAll raises
        ' CheckedChanged only if ChkAll was ticked, so the counter and the Release button are also
        ' reset here directly.
        TabControl1.SelectedIndex = 1
        CancelButton = BtnClose
        ChkAll.Checked = False
        LblSelectedRoomsCounter.Text = "0"
        BtnRelease.Enabled = False
        ChkAll.Focus()
        LblSearch.Visible = False
    End Sub

    ''' <summary>
    ''' This handler is wired to BtnBack. It moves Esc back to BtnExit.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        CancelButton = BtnExit
        TxtIPANo.Focus()
    End Sub

    Private Sub ChangePatientStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtIPANo.Focus()
    End Sub

    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        ' With '--ALL--' chosen, every room that has the flag is listed, whatever its type.
        SQL = "SELECT ROOM_NO FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND OCCUPY_FLAG_CODE='OFC002' "
        If CmbRoomType.Text.Trim <> "--ALL--" Then SQL += "AND ROOM_TYPE=@ROOM_TYPE "
        SQL += "UNION ALL SELECT '--ALL--' ORDER BY ROOM_NO"
        Dim da As New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
        da.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
        Dim ds As New DataSet
        da.Fill(ds, "ROOM_NO")
        CmbRoomNo.DataSource = ds.Tables(0)
        CmbRoomNo.DisplayMember = "ROOM_NO"
        ds = Nothing
        da = Nothing
    End Sub

    Private Sub ChkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        If ChkAll.Checked = True Then
            ' Each cell assignment below also raises CellValueChanged, so TotalSelected recounts
            ' the ticks and sets the Release button.
            LblSelectedRoomsCounter.Text = DGVPatientDetail.Rows.Count
            For Each row As DataGridViewRow In DGVPatientDetail.Rows
                row.Cells("ColCheck").Value = True
            Next
        Else
            LblSelectedRoomsCounter.Text = "0"
            For Each row As DataGridViewRow In DGVPatientDetail.Rows
                row.Cells("ColCheck").Value = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Counts the rows whose first cell holds True, so it relies on ColCheck being column 0. With 5
    ''' rows and 2 ticked, the label shows 2 and Release is enabled.
    ''' </summary>
    Private Sub TotalSelected()
        Dim facilities As Double = 0
        Dim a As Integer
        For a = 0 To DGVPatientDetail.RowCount - 1
            If DGVPatientDetail.Rows(a).Cells(0).Value = True Then
                facilities += 1
            End If
        Next
        LblSelectedRoomsCounter.Text = facilities
        If facilities > 0 Then
            BtnRelease.Enabled = True
        Else
            BtnRelease.Enabled = False
        End If
        a = 0
        facilities = 0
    End Sub

    Private Sub DGVPatientDetail_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVPatientDetail.CellValueChanged
        TotalSelected()
    End Sub

    Private Sub DGVPatientDetail_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVPatientDetail.CurrentCellDirtyStateChanged
        ' Commit the tick at once so CellValueChanged fires without leaving the cell.
        If DGVPatientDetail.IsCurrentCellDirty Then DGVPatientDetail.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub BtnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRelease.Click
        ' The counter label is the gate here. It is read as a number.
        If CDbl(LblSelectedRoomsCounter.Text) = 0 Then
            MessageBox.Show("Plz. Select any Record for Releasing Room !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DGVPatientDetail.Focus()
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Release " & LblSelectedRoomsCounter.Text & " Rooms ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        SQL = ""
        ' Each ticked row adds one UPDATE, matched on room number, room type and MR number, with
        ' single quotes doubled. Three ticked rows give three statements in one string. Matching
        ' on MR_NO means only a status row still linked to that patient is changed.
        For Each dr As DataGridViewRow In DGVPatientDetail.Rows
            If dr.Cells("ColCheck").Value Then
                SQL += "UPDATE CURRENT_ROOM_STATUS SET MR_NO=NULL,OCCUPIED_DATE=NULL,EXPECTED_DISCHARGE_DATE=NULL,OCCUPY_FLAG_CODE='OFC003' " + _
                "WHERE ROOM_NO='" & dr.Cells("ROOM_NO").Value.ToString.Trim.Replace("'", "''") & "' AND ROOM_TYPE='" & dr.Cells("ROOM_TYPE").Value.ToString.Trim.Replace("'", "''") & "' AND MR_NO='" & dr.Cells("MR_NO").Value.ToString.Trim.Replace("'", "''") & "' "
            End If
        Next
        ExecuteQuery(ConCALLALIO)
        ' Rerunning the search with the same filters refreshes the grid, so released rooms drop
        ' out because they no longer have OFC002. It also resets the counter and the Release
        ' button.
        BtnSubmit_Click(New Object, New System.EventArgs)
        MessageBox.Show("Rooms Successfully Released !", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnBack.Focus()
    End Sub

End Class
