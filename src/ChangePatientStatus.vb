Imports System.Data.SqlClient
''' <summary>
''' Lists the admitted patients (all, or one IPA number) with their status from
''' IN_PATIENT_DETAIL, and sets the status chosen from PATIENT_STATUS_MASTER on the ticked rows.
''' </summary>
Public Class ChangePatientStatus

    ''' <summary>
    ''' The combo shows each status name with its code behind it, but BtnChange_Click writes the
    ''' shown name, not the code.
    ''' </summary>
    Private Sub ChangePatientStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Da As New SqlDataAdapter("SELECT STATUS_CODE,PATIENT_STATUS FROM PATIENT_STATUS_MASTER WHERE ACTIVE='Y' ORDER BY PATIENT_STATUS", ConSNC)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbPatientStatus.DataSource = Dt
        CmbPatientStatus.DisplayMember = "PATIENT_STATUS"
        CmbPatientStatus.ValueMember = "STATUS_CODE"
        Da = Nothing
    End Sub

    Private Sub ChangePatientStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs the search once the form is visible; the IPA box is still empty then, so every
        ' admitted patient is listed.
        BtnSubmit_Click(New Object, New EventArgs)
        TxtIPANo.Focus()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        ' The joins are inner, so a patient appears only while DISCHARGE_STATUS is ADM and rows
        ' exist in all three tables for that IPA and MR number.
        SQL = "SELECT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,CONVERT(VARCHAR(11),I.ADMISSION_DATE,113) AS ADM_DATE,I.ROOM_TYPE,I.ROOM_NO," & _
              "IPD.PATIENT_STATUS FROM IP_ADMISSION I,IN_PATIENT_DETAIL IPD,PATIENT_REGISTRATION_MASTER P " & _
              "WHERE I.DISCHARGE_STATUS='ADM' AND I.IPA_NO=IPD.IPA_NO AND I.MR_NO=P.MR_NO "
        If TxtIPANo.Text.Trim <> "" Then SQL &= "AND I.IPA_NO=@IPA_NO "
        SQL &= "ORDER BY I.ROOM_TYPE,I.ROOM_NO,P.PATIENT_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        ' The parameter is added either way; the query refers to it only when the IPA filter was
        ' appended.
        Da.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DGVPatientDetail.DataSource = Dt
        ' Only the tick column can be edited.
        For Each Col As DataGridViewColumn In DGVPatientDetail.Columns
            ' This runs after every bind because the bound columns are rebuilt each time; ColCheck
            ' is not a column of the query.
            Col.ReadOnly = Col.Name <> "ColCheck"
        Next
        Da = Nothing
    End Sub

    Private Sub BtnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChange.Click
        ' Commits the tick still being edited, otherwise the last box clicked can read its old
        ' value.
        DGVPatientDetail.EndEdit()
        Dim Cmd As New SqlCommand("UPDATE IN_PATIENT_DETAIL SET PATIENT_STATUS=@PATIENT_STATUS WHERE IPA_NO=@IPA_NO", ConSNC)
        Dim Changed As Integer = 0
        ConSNC.Open()
        Try
            For Each Rw As DataGridViewRow In DGVPatientDetail.Rows
                ' An untouched tick cell holds nothing, which converts to False, so only ticked
                ' rows are updated.
                If CBool(Rw.Cells("ColCheck").Value) Then
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@PATIENT_STATUS", CmbPatientStatus.Text)
                    Cmd.Parameters.AddWithValue("@IPA_NO", Rw.Cells("IPA_NO").Value.ToString.Trim)
                    ' Changed adds the rows each update affected, so it counts only ticked
                    ' patients whose IPA number matched: three ticked, one row each, gives 3.
                    Changed += Cmd.ExecuteNonQuery()
                End If
            Next
        Finally
            ' The connection is closed even when an update fails partway; updates already run stay
            ' saved.
            ConSNC.Close()
        End Try
        ' Zero means either nothing was ticked or no ticked IPA number matched a row.
        If Changed = 0 Then
            MessageBox.Show("Plz. tick any Patient for changing status !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Reloads the list so the new status shows and all ticks are cleared.
        BtnSubmit_Click(New Object, New EventArgs)
        MessageBox.Show("Status of " & Changed & " Patient(s) changed to " & CmbPatientStatus.Text & " !", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
