''' <summary>
''' Lists admitted in-patients who have not yet been received, lets the user tick some of them and
''' marks those as received. The first tab holds the filters. Room types load when the form loads,
''' and choosing a type reloads the room numbers. Submit builds a filtered, parameterised query in
''' the shared SQL variable, fills the grid on the second tab and resets the selection. Each tick is
''' committed at once, so TotalSelected keeps the counter label and the receive button in step.
''' Receiving writes one UPDATE per ticked row and then reruns Submit, so the received rows drop
''' out.
''' </summary>
Public Class ReceivePatient
    Private Sub ChangePatientStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tabs hide under the title band, so the pages start just below it whatever height the tabs take.
        TabControl1.Top = Label1.Bottom + 1 - TabPage2.Top
        ' Only room types that still have unreceived admitted patients are listed. The added
        ' '--ALL--' row is the value that the other handlers treat as "no filter".
        SQL = "SELECT DISTINCT I.ROOM_TYPE FROM IP_ADMISSION I,IN_PATIENT_DETAIL IPD WHERE I.DISCHARGE_STATUS='ADM' AND I.IPA_NO=IPD.IPA_NO AND IPD.RECEIVE_BY IS NULL UNION ALL SELECT '--ALL--' ORDER BY I.ROOM_TYPE"
        Dim dadroomtype As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim dtroomtype As New DataTable
        dadroomtype.Fill(dtroomtype)
        CmbRoomType.DataSource = dtroomtype
        CmbRoomType.DisplayMember = "ROOM_TYPE"
        ' Clearing these locals does not drop the table, because the combo's DataSource still
        ' refers to it.
        dtroomtype = Nothing
        dadroomtype = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        LblSearch.Visible = True : LblSearch.Refresh()
        DGVPatientDetail.DataSource = Nothing
        SQL = "SELECT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,P.DOOR AS ADDRESS,I.ADMISSION_DATE,I.ROOM_TYPE,I.ROOM_NO,I.EYE,ICD.ICD_DESCRIPTION AS ADMITTED_FOR,I.CAMP_CODE,I.C_AMT AS ADM_AMOUNT FROM IP_ADMISSION I,IN_PATIENT_DETAIL IPD,PATIENT_REGISTRATION_MASTER P,ICD_CODE_MASTER ICD WHERE I.DISCHARGE_STATUS='ADM' AND I.IPA_NO=IPD.IPA_NO AND IPD.RECEIVE_BY IS NULL AND I.MR_NO=P.MR_NO AND I.SURGERY_CODE=ICD.ICD_CODE AND ICD.ICD_TYPE_CODE IN ('T','O') "
        ' Each filter is added only when its field is set or is not '--ALL--'. For example, type
        ' set and room '--ALL--' adds just the ROOM_TYPE condition.
        If TxtIPANo.Text.Trim <> "" Then SQL += "AND I.IPA_NO=@IPA_NO "
        If TxtCampCode.Text.Trim <> "" Then SQL += "AND I.CAMP_CODE=@CAMP_CODE "
        If CmbRoomType.Text.Trim <> "--ALL--" Then SQL += "AND I.ROOM_TYPE=@ROOM_TYPE "
        If CmbRoomNo.Text.Trim <> "--ALL--" Then SQL += "AND I.ROOM_NO=@ROOM_NO "
        SQL += "ORDER BY I.ROOM_TYPE,P.PATIENT_NAME,I.ROOM_NO"
        Dim dadtest As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ' These conditions must match the ones that built SQL above, so that every @ name in the
        ' text gets exactly one value.
        If TxtIPANo.Text.Trim <> "" Then dadtest.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        If TxtCampCode.Text.Trim <> "" Then dadtest.SelectCommand.Parameters.AddWithValue("@CAMP_CODE", TxtCampCode.Text.Trim)
        If CmbRoomType.Text.Trim <> "--ALL--" Then dadtest.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text)
        If CmbRoomNo.Text.Trim <> "--ALL--" Then dadtest.SelectCommand.Parameters.AddWithValue("@ROOM_NO", CmbRoomNo.Text.Trim)
        Dim dttest As New DataTable
        dadtest.Fill(dttest)
        DGVPatientDetail.DataSource = dttest
        LblWaitingPatient.Text = dttest.Rows.Count & " Patients waiting for Receiving"
        dttest = Nothing
        dadtest = Nothing
        ' The query columns are made read-only so that only the tick column can be edited. Item
        ' throws if ColCheck or ADM_AMOUNT is missing from the grid.
        For Each dgvc As DataGridViewColumn In DGVPatientDetail.Columns
            dgvc.ReadOnly = True
        Next
        DGVPatientDetail.Columns.Item("ColCheck").ReadOnly = False
        DGVPatientDetail.Columns.Item("ADM_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        TabControl1.SelectedIndex = 1
        Me.CancelButton = BtnClose
        ' Unticking ChkAll here, when it was ticked, raises its handler and clears every tick on
        ' the new rows.
        ChkAll.Checked = False
        LblSelectedPatientsCounter.Text = "0"
        BtnReceivePatients.Enabled = False
        ChkAll.Focus()
        LblSearch.Visible = False
    End Sub

    ''' <summary>
    ''' Despite its name, this handles BtnBack. It returns to the filter tab and makes Escape go to
    ''' BtnExit.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        Me.CancelButton = BtnExit
        TxtIPANo.Focus()
    End Sub

    Private Sub ChangePatientStatus_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TxtIPANo.Focus()
    End Sub

    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        ' Room numbers are limited to the chosen type unless it is '--ALL--'. The same '--ALL--'
        ' row is added, so the room filter can also be cleared.
        SQL = "SELECT DISTINCT I.ROOM_NO FROM IP_ADMISSION I,IN_PATIENT_DETAIL IPD WHERE I.DISCHARGE_STATUS='ADM' AND I.IPA_NO=IPD.IPA_NO AND IPD.RECEIVE_BY IS NULL "
        If CmbRoomType.Text.Trim <> "--ALL--" Then SQL += "AND ROOM_TYPE=@ROOM_TYPE "
        SQL += "UNION ALL SELECT '--ALL--' ORDER BY I.ROOM_NO"
        Dim dadroomno As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        If CmbRoomType.Text.Trim <> "--ALL--" Then dadroomno.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
        Dim dsroomno As New DataSet
        dadroomno.Fill(dsroomno, "ROOM_NO")
        CmbRoomNo.DataSource = dsroomno.Tables(0)
        CmbRoomNo.DisplayMember = "ROOM_NO"
        dsroomno = Nothing
        dadroomno = Nothing
    End Sub

    Private Sub ChkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        If ChkAll.Checked = True Then
            ' The count is set straight to the row count. Each value change below also raises
            ' CellValueChanged, which recounts through TotalSelected.
            LblSelectedPatientsCounter.Text = DGVPatientDetail.Rows.Count
            For Each r As DataGridViewRow In DGVPatientDetail.Rows
                r.Cells("ColCheck").Value = True
            Next
        Else
            LblSelectedPatientsCounter.Text = "0"
            For Each r As DataGridViewRow In DGVPatientDetail.Rows
                r.Cells("ColCheck").Value = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Recounts the ticks by reading Cells(0), so the tick column must be first. For example, 2 of
    ''' 5 rows ticked gives "2" and enables the button, while 0 disables it.
    ''' </summary>
    Private Sub TotalSelected()
        Dim RecCounter As Integer
        Dim TotSelected As Double = 0
        For RecCounter = 0 To DGVPatientDetail.RowCount - 1
            If DGVPatientDetail.Rows(RecCounter).Cells(0).Value = True Then TotSelected += 1
        Next
        LblSelectedPatientsCounter.Text = TotSelected
        If TotSelected > 0 Then BtnReceivePatients.Enabled = True Else BtnReceivePatients.Enabled = False
        RecCounter = 0
        TotSelected = 0
    End Sub
    Private Sub DGVPatientDetail_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVPatientDetail.CellValueChanged
        TotalSelected()
    End Sub

    Private Sub DGVPatientDetail_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVPatientDetail.CurrentCellDirtyStateChanged
        ' Commit the tick at once so CellValueChanged fires without leaving the cell.
        If DGVPatientDetail.IsCurrentCellDirty Then DGVPatientDetail.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub BtnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReceivePatients.Click
        ' The label holds the count from TotalSelected, and "0" means nothing is ticked.
        If LblSelectedPatientsCounter.Text = 0 Then
            MessageBox.Show("Plz. Select any Patient for Receiving !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DGVPatientDetail.Focus()
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Receive " & LblSelectedPatientsCounter.Text & " Patients ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        SQL = ""
        ' Builds one space-separated batch with one UPDATE per ticked row. Each UPDATE sets the
        ' server time and the user code. Quotes are doubled, so A'B is written as A''B.
        For Each r As DataGridViewRow In DGVPatientDetail.Rows
            If CBool(r.Cells("ColCheck").Value) Then
                SQL += "UPDATE IN_PATIENT_DETAIL SET RECEIVE_DATE=GETDATE(),RECEIVE_BY='" & Replace(USERCODE, "'", "''") & "' WHERE IPA_NO='" & Replace(r.Cells("IPA_NO").Value.ToString.Trim, "'", "''") & "' "
            End If
        Next
        ' The batch in SQL is handed to ExecuteQuery together with the connection.
        ExecuteQuery(ConSNC)
        ' Reruns the search. The received rows now have RECEIVE_BY set, so they no longer match,
        ' and the counter and button reset.
        BtnSubmit_Click(New Object, New EventArgs)
        MessageBox.Show("Patients Successfully Received !", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnBack.Focus()
    End Sub
End Class
