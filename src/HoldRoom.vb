' Lists patients discharged today, lets the user tick some of them, and marks their rooms as held.
' Load fills the room-type list, and each type change refills the room-number list. Submit runs
' the filtered search, fills the counters and the grid, and opens the results tab. A tick is
' committed at once, which raises CellValueChanged, so TotalSelected keeps the counter and the
' Hold button current. Hold sends one batch of updates and then reruns Submit to refresh the grid.
' Every handler reuses the SQL variable and the ConSNC connection.
Imports System.Data.SqlClient
Public Class HoldRoom

    Private Sub ChangePatientStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tabs hide under the title band, so the pages start just below it whatever height the tabs take.
        TabControl1.Top = Label1.Bottom + 1 - TabPage2.Top
        ' UNION ALL adds a '--ALL--' row to the real types; the other handlers treat that row as
        ' "no filter".
        SQL = "SELECT ROOM_TYPE FROM ROOM_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY ROOM_TYPE"
        Dim DaRoomType As New SqlDataAdapter(SQL, ConSNC)
        Dim DtRoomType As New DataTable
        DaRoomType.Fill(DtRoomType)
        ' Binding normally selects the first row, which raises SelectedIndexChanged and so fills
        ' CmbRoomNo.
        CmbRoomType.DataSource = DtRoomType
        CmbRoomType.DisplayMember = "ROOM_TYPE"
        DtRoomType = Nothing
        DaRoomType = Nothing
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

        LblDischargedPatient.Text = 0
        LblDirectPatient.Text = 0
        LblCampPatient.Text = 0
        LblAllotedRooms.Text = 0
        LblNotAllotedRooms.Text = 0

        DGVPatientDetail.DataSource = Nothing

        ' Style 101 turns each date into a date-only string, so a discharge at any time today
        ' matches.
        SQL = "SELECT P.MR_NO,I.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,P.DOOR AS ADDRESS,CONVERT(VARCHAR(11),I.ADMISSION_DATE,113) AS ADM_DATE,I.ROOM_TYPE,I.ROOM_NO,I.CAMP_CODE,C.OCCUPY_FLAG_CODE FROM CURRENT_ROOM_STATUS C,PATIENT_REGISTRATION_MASTER P,IP_ADMISSION I WHERE I.MR_NO = P.MR_NO And I.ROOM_NO = C.ROOM_NO AND I.ROOM_TYPE=C.ROOM_TYPE AND I.DISCHARGE_STATUS='DIS' AND CONVERT(VARCHAR(10),I.DISCHARGE_DATE,101)=CONVERT(VARCHAR(10),GETDATE(),101) "
        ' Each clause is appended only when its field is set, but all four parameters are added
        ' below either way.
        If TxtIPANo.Text.Trim <> "" Then : SQL += "AND I.IPA_NO=@IPA_NO " : End If
        If TxtCampCode.Text.Trim <> "" Then : SQL += "AND I.CAMP_CODE=@CAMP_CODE " : End If
        If CmbRoomType.Text.Trim <> "--ALL--" Then : SQL += "AND C.ROOM_TYPE=@ROOM_TYPE " : End If
        If CmbRoomNo.Text.Trim <> "--ALL--" Then : SQL += "AND C.ROOM_NO=@ROOM_NO " : End If
        SQL += "ORDER BY C.ROOM_TYPE,C.ROOM_NO,P.PATIENT_NAME"

        Dim DA As New SqlDataAdapter(SQL, ConSNC)
        DA.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        DA.SelectCommand.Parameters.AddWithValue("@CAMP_CODE", TxtCampCode.Text.Trim)
        DA.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text)
        DA.SelectCommand.Parameters.AddWithValue("@ROOM_NO", CmbRoomNo.Text.Trim)
        Dim DT As New DataTable
        DA.Fill(DT)
        DGVPatientDetail.DataSource = DT
        ' The flag column is hidden, not dropped, because the counters and the view filter below
        ' still read it.
        DGVPatientDetail.Columns!OCCUPY_FLAG_CODE.Visible = False

        ' This counts every discharged row found, before the occupancy filter is applied.
        LblDischargedPatient.Text = DT.Rows.Count

        For Each Rw As DataGridViewRow In DGVPatientDetail.Rows
            ' Adding 1 to a label's Text converts the text to a number and back, so "2" becomes
            ' "3".
            If Rw.Cells!CAMP_CODE.Value.ToString.Trim <> "" Then : LblCampPatient.Text += 1 : End If
            If Rw.Cells!OCCUPY_FLAG_CODE.Value.ToString.Trim = "OFC001" Then : LblAllotedRooms.Text += 1 : End If
        Next
        ' With 10 discharged and 4 carrying a camp code, 6 are shown as direct.
        LblDirectPatient.Text = LblDischargedPatient.Text - LblCampPatient.Text
        LblNotAllotedRooms.Text = LblDischargedPatient.Text - LblAllotedRooms.Text

        '*************** Room Occupied Patients
        Dim DV As New DataView(DT, "OCCUPY_FLAG_CODE='OFC003'", "", Data.DataViewRowState.CurrentRows)
        ' The grid now shows only OFC003 rows, while the counters above still describe every
        ' discharged row.
        DGVPatientDetail.DataSource = DV
        DV = Nothing
        '*************** Room Occupied Patients
        DT = Nothing
        DA = Nothing

        ' Only the tick column stays editable. TotalSelected reads Cells(0) as the tick, so
        ' ColCheck must remain the first column.
        For Each dr As DataGridViewColumn In DGVPatientDetail.Columns
            dr.ReadOnly = True
        Next
        DGVPatientDetail.Columns!ColCheck.ReadOnly = False

        TabControl1.SelectedIndex = 1
        Me.CancelButton = BtnClose
        ' If ChkAll was on, clearing it raises CheckedChanged, which unticks every row of the new
        ' result.
        ChkAll.Checked = False
        LblSelectedRoomsCounter.Text = 0
        ' Hold stays disabled until TotalSelected sees at least one tick.
        BtnHoldRoom.Enabled = False
        LblTotalRecord.Text = DGVPatientDetail.Rows.Count & " Record founded !"
        ChkAll.Focus()
        LblSearch.Visible = False
    End Sub

    ''' <summary>
    ''' Despite its name, this handles BtnBack: it returns to the search tab and maps Esc to
    ''' BtnExit.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        Me.CancelButton = BtnExit
        TxtIPANo.Focus()
    End Sub

    Private Sub ChangePatientStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtIPANo.Focus()
    End Sub

    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        ' Room numbers are filtered by the chosen type, or by none when '--ALL--' is chosen.
        SQL = "SELECT ROOM_NO FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' "
        If CmbRoomType.Text.Trim <> "--ALL--" Then
            SQL += "AND ROOM_TYPE=@ROOM_TYPE "
        End If
        SQL += "UNION ALL SELECT '--ALL--' ORDER BY ROOM_NO"
        Dim DaRoomNo As New SqlDataAdapter(SQL, ConSNC)
        DaRoomNo.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
        Dim vDs As New DataSet
        DaRoomNo.Fill(vDs, "ROOM_NO")
        CmbRoomNo.DataSource = vDs.Tables(0)
        CmbRoomNo.DisplayMember = "ROOM_NO"
        vDs = Nothing
        DaRoomNo = Nothing
    End Sub

    Private Sub ChkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAll.CheckedChanged
        If ChkAll.Checked = True Then
            ' Setting each cell's value also raises CellValueChanged, so TotalSelected recounts
            ' and enables Hold as well.
            LblSelectedRoomsCounter.Text = DGVPatientDetail.Rows.Count
            For Each Rw As DataGridViewRow In DGVPatientDetail.Rows
                Rw.Cells!ColCheck.Value = True
            Next
        Else
            LblSelectedRoomsCounter.Text = 0
            For Each Rw As DataGridViewRow In DGVPatientDetail.Rows
                Rw.Cells!ColCheck.Value = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Recounts ticks from scratch on each cell change. An empty tick cell compares as False, so it
    ''' is not counted.
    ''' </summary>
    Private Sub TotalSelected()
        Dim iRow As Integer
        Dim iTotal As Double = 0
        For iRow = 0 To DGVPatientDetail.RowCount - 1
            If DGVPatientDetail.Rows(iRow).Cells(0).Value = True Then
                iTotal = iTotal + 1
            End If
        Next iRow
        LblSelectedRoomsCounter.Text = iTotal
        If iTotal > 0 Then
            BtnHoldRoom.Enabled = True
        Else
            BtnHoldRoom.Enabled = False
        End If
        iRow = 0
        iTotal = 0
    End Sub

    Private Sub DGVPatientDetail_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVPatientDetail.CellValueChanged
        TotalSelected()
    End Sub

    Private Sub DGVPatientDetail_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVPatientDetail.CurrentCellDirtyStateChanged
        ' Commit the tick at once so CellValueChanged fires without leaving the cell.
        If DGVPatientDetail.IsCurrentCellDirty Then DGVPatientDetail.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub BtnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHoldRoom.Click
        ' This guards against submitting with nothing ticked.
        If LblSelectedRoomsCounter.Text = 0 Then
            MessageBox.Show("Plz. Select any Record for Hold Room !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DGVPatientDetail.Focus()
            Exit Sub
        End If

        If MessageBox.Show("You are sure to Hold " & LblSelectedRoomsCounter.Text & " Rooms ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then : Exit Sub : End If

        SQL = ""
        Dim vParams As New List(Of SqlParameter)
        For Each RW As DataGridViewRow In DGVPatientDetail.Rows
            ' Each ticked row adds its own UPDATE to a single batch.
            If CBool(RW.Cells!ColCheck.Value) Then
                ' vIdx grows by three per row, so the first, second and third ticked rows use
                ' suffixes 0, 3 and 6 (@MR_NO0, @MR_NO3, @MR_NO6), which keeps every parameter
                ' name unique.
                Dim vIdx As Integer = vParams.Count
                ' MR_NO IS NULL updates a room only if it has no patient recorded, and flag OFC002
                ' marks it held.
                SQL += "UPDATE CURRENT_ROOM_STATUS SET MR_NO=@MR_NO" & vIdx & ",OCCUPIED_DATE=GETDATE(),OCCUPY_FLAG_CODE='OFC002' WHERE ROOM_NO=@ROOM_NO" & vIdx & " AND ROOM_TYPE=@ROOM_TYPE" & vIdx & " AND MR_NO IS NULL "
                vParams.Add(New SqlParameter("@MR_NO" & vIdx, RW.Cells!MR_NO.Value.ToString.Trim))
                vParams.Add(New SqlParameter("@ROOM_NO" & vIdx, RW.Cells!ROOM_NO.Value.ToString.Trim))
                vParams.Add(New SqlParameter("@ROOM_TYPE" & vIdx, RW.Cells!ROOM_TYPE.Value.ToString.Trim))
            End If
        Next

        Dim Cmd As New SqlCommand(SQL, ConSNC)
        Cmd.Parameters.AddRange(vParams.ToArray)
        ConSNC.Open()
        ' ExecuteNonQuery returns the total rows changed across the batch, so it can be fewer than
        ' the rows ticked.
        Dim vRecords As String = Cmd.ExecuteNonQuery
        ConSNC.Close()
        Cmd = Nothing

        ' Rerunning the search drops the held rooms, now OFC002, out of the OFC003 view and resets
        ' the tick state.
        Call BtnSubmit_Click(New System.Object, New System.EventArgs)
        MessageBox.Show(vRecords & " Rooms Successfully Holded !", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        vRecords = Nothing
        BtnBack.Focus()
    End Sub

End Class
