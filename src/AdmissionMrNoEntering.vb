Imports System.Data.SqlClient
''' <summary>
''' The way into AdmissionAndBilling: the MR number typed here is looked up, its patient is put
''' into row 0 of AdmissionAndBilling's patient grid (with the IPA number of a current admission,
''' if any) and AdmissionAndBilling is shown. AdmissionAndBilling hides itself after each save and
''' opens this dialog again for the next patient.
''' </summary>
Public Class AdmissionMrNoEntering

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub AdmissionMrNoEntering_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then TxtMRNo.Clear()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If TxtMRNo.Text.Trim = "" Then
            MessageBox.Show("Plz. enter MR No. !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMRNo.Focus()
            Exit Sub
        End If
        SQL = "SELECT P.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS AGE,P.SEX,P.DOOR+','+P.TOWN_CITY AS ADDRESS," & _
              "T.TALUK_NAME+','+DIS.DISTRICT_NAME+','+S.STATE_NAME AS ADDRESS1," & _
              "(SELECT MAX(IPA_NO) FROM IP_ADMISSION WHERE MR_NO=P.MR_NO AND DISCHARGE_STATUS='ADM') AS IPA_NO," & _
              "(SELECT TOP 1 CAMP_CODE FROM PATIENT_REGISTRATION_DETAIL WHERE MR_NO=P.MR_NO ORDER BY SYSDATE DESC) AS CAMP_CODE," & _
              "(SELECT COUNT(*) FROM CASH_DETAIL_MASTER WHERE MR_NO=P.MR_NO) AS BILLS " & _
              "FROM PATIENT_REGISTRATION_MASTER P LEFT JOIN TALUK_MASTER T ON P.TALUK=T.TALUK_CODE LEFT JOIN DISTRICT_MASTER DIS ON P.DISTRICT=DIS.DISTRICT_CODE " & _
              "LEFT JOIN STATE_MASTER S ON P.STATE=S.STATE_CODE WHERE P.MR_NO=@MR_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@MR_NO", TxtMRNo.Text.Trim)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Da = Nothing
        If Dt.Rows.Count = 0 Then
            MessageBox.Show("Record not found, invalid MR No. !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMRNo.SelectAll()
            TxtMRNo.Focus()
            Exit Sub
        End If
        Dim Frm As AdmissionAndBilling = AdmissionAndBilling
        Dim DR As DataRow = Dt.Rows(0)
        If Frm.DGVPatientDetail.Rows.Count = 0 Then Frm.DGVPatientDetail.Rows.Add()
        With Frm.DGVPatientDetail.Rows(0)
            .Cells("ColMrNo").Value = DR("MR_NO").ToString.Trim
            .Cells("ColIPANo").Value = DR("IPA_NO").ToString.Trim
            .Cells("ColName").Value = DR("PATIENT_NAME").ToString.Trim
            .Cells("ColNOK").Value = DR("NEXT_OF_KIN").ToString.Trim
            ' AdmissionAndBilling reads the age as all but the last two characters, e.g. "45/M".
            .Cells("ColAgeSex").Value = DR("AGE").ToString.Trim & "/" & DR("SEX").ToString.Trim
            .Cells("ColAddress").Value = DR("ADDRESS").ToString.Trim
            .Cells("ColCampCode").Value = DR("CAMP_CODE").ToString.Trim
        End With
        Frm.Address1 = DR("ADDRESS1").ToString.Trim
        Frm.LblCheckCashDetail.Visible = CInt(DR("BILLS")) > 0
        Dt = Nothing
        Frm.MdiParent = MDIEHMS
        ' Its Load is not wired to the event: it runs once per instance, here. It closes both
        ' forms when a printer is not set.
        If Frm.CmbCounter.DataSource Is Nothing Then
            Frm.AdmissionAndBilling_Load(Frm, New EventArgs)
            If Frm.IsDisposed Then Exit Sub
        End If
        Me.Close()
        Frm.Show()
        Frm.BringToFront()
    End Sub

End Class
