Imports System.Data.SqlClient
''' <summary>
''' Moves an admitted patient to a free room: the new room (OFC003, vacated at least the room hold
''' minutes RHI ago, as AdmissionAndBilling offers rooms) is occupied (OFC001), the present room is
''' vacated (OFC003) and the admission's room is changed, in one transaction.
''' </summary>
Public Class RoomTransfer
    Dim MrNo, PresentRoomType, PresentRoomNo As String

    Private Sub RoomTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT DISTINCT ROOM_TYPE FROM CURRENT_ROOM_STATUS WHERE OCCUPY_FLAG_CODE='OFC003' AND ACTIVE='Y' ORDER BY ROOM_TYPE"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The display member comes first: binding selects the first type, whose rooms are then listed.
        CmbRoomType.DisplayMember = "ROOM_TYPE"
        CmbRoomType.DataSource = Dt
        Da = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='RHI'"
        Dim RoomHoldMinutes As Integer = Val(ReturnQueryValue(ConSNC).ToString)
        SQL = "SELECT ROOM_NO FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND ROOM_TYPE=@ROOM_TYPE AND OCCUPY_FLAG_CODE='OFC003' " & _
              "AND DATEDIFF(MINUTE,VACATING_TIME,GETDATE())>=@MINUTES ORDER BY ROOM_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text)
        Da.SelectCommand.Parameters.AddWithValue("@MINUTES", RoomHoldMinutes)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbRoomNo.DataSource = Dt
        CmbRoomNo.DisplayMember = "ROOM_NO"
        Da = Nothing
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        BtnTransfer.Enabled = False
        LblPatient.Text = ""
        LblPresentRoom.Text = ""
        SQL = "SELECT I.MR_NO,P.PATIENT_NAME,I.ROOM_TYPE,I.ROOM_NO FROM IP_ADMISSION I,PATIENT_REGISTRATION_MASTER P " & _
              "WHERE I.MR_NO=P.MR_NO AND I.DISCHARGE_STATUS='ADM' AND I.IPA_NO=@IPA_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Da = Nothing
        If Dt.Rows.Count = 0 Then
            MessageBox.Show("No admitted patient with this IPA No. !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtIPANo.Focus()
            Exit Sub
        End If
        MrNo = Dt.Rows(0)("MR_NO").ToString.Trim
        PresentRoomType = Dt.Rows(0)("ROOM_TYPE").ToString.Trim
        PresentRoomNo = Dt.Rows(0)("ROOM_NO").ToString.Trim
        LblPatient.Text = MrNo & "  " & Dt.Rows(0)("PATIENT_NAME").ToString.Trim
        LblPresentRoom.Text = PresentRoomType & "  /  " & PresentRoomNo
        BtnTransfer.Enabled = True
        CmbRoomType.Focus()
    End Sub

    Private Sub BtnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransfer.Click
        If CmbRoomNo.Text.Trim = "" Then
            MessageBox.Show("Plz. select the Room to transfer to !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbRoomNo.Focus()
            Exit Sub
        End If
        If MessageBox.Show("You are sure to transfer " & LblPatient.Text & " to Room " & CmbRoomType.Text & " / " & CmbRoomNo.Text & " ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Dim Cmd As New SqlCommand("", ConSNC)
        Cmd.Parameters.AddWithValue("@MR_NO", MrNo)
        Cmd.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        Cmd.Parameters.AddWithValue("@NEW_TYPE", CmbRoomType.Text)
        Cmd.Parameters.AddWithValue("@NEW_NO", CmbRoomNo.Text)
        Cmd.Parameters.AddWithValue("@OLD_TYPE", PresentRoomType)
        Cmd.Parameters.AddWithValue("@OLD_NO", PresentRoomNo)
        ConSNC.Open()
        Cmd.Transaction = ConSNC.BeginTransaction
        Cmd.CommandText = "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC001',MR_NO=@MR_NO,OCCUPIED_DATE=GETDATE() " & _
                          "WHERE ACTIVE='Y' AND OCCUPY_FLAG_CODE='OFC003' AND ROOM_TYPE=@NEW_TYPE AND ROOM_NO=@NEW_NO"
        If Cmd.ExecuteNonQuery() = 0 Then
            Cmd.Transaction.Rollback()
            ConSNC.Close()
            MessageBox.Show("Sorry, this room is aloted to another person so plz choose another room", "Room already booked", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbRoomType_SelectedIndexChanged(New Object, New EventArgs)
            Exit Sub
        End If
        Cmd.CommandText = "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC003',MR_NO=NULL,OCCUPIED_DATE=NULL,EXPECTED_DISCHARGE_DATE=NULL,VACATING_TIME=GETDATE() " & _
                          "WHERE ROOM_TYPE=@OLD_TYPE AND ROOM_NO=@OLD_NO AND MR_NO=@MR_NO " & _
                          "UPDATE IP_ADMISSION SET ROOM_TYPE=@NEW_TYPE,ROOM_NO=@NEW_NO WHERE IPA_NO=@IPA_NO"
        Cmd.ExecuteNonQuery()
        Cmd.Transaction.Commit()
        ConSNC.Close()
        MessageBox.Show("Patient Successfully transferred !", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnSearch_Click(New Object, New EventArgs)
        RoomTransfer_Load(New Object, New EventArgs)
    End Sub

End Class
