''' <summary>
''' Lists one patient's surgery records in a grid when the form is shown. The query text is built in
''' the shared SQL variable before DSGlobalRowsLoad is called, and the grid then binds to DSGlobal's
''' first table. Clicking the close link disposes the form.
''' </summary>
Public Class SurgeryDetail

    Private Sub SurgeryDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Doubling single quotes keeps an MR number like O'1 inside the literal as O''1. Style 113
        ' is truncated by VARCHAR(11) to "dd mon yyyy".
        SQL = "SELECT M.MR_NO,P.PATIENT_NAME,M.IPA_NO,M.EYE,I.ICD_DESCRIPTION AS SURGERY,CONVERT(VARCHAR(11),M.VISIT_DATE,113) AS SURGERY_DATE,D.DOCTOR_NAME FROM MEDICAL_RECORD_DTL M,ICD_CODE_MASTER I,DOCTOR_MASTER D,PATIENT_REGISTRATION_MASTER P WHERE M.ICD_TYPE_CODE='T' AND I.ICD_CODE=M.ICD_CODE AND I.ICD_TYPE_CODE='T' AND P.MR_NO=M.MR_NO AND D.DOCTOR_CODE=M.DOCTOR_CODE AND M.MR_NO='" & PatientDetail.TxtMrNo.Text.Trim.Replace("'", "''") & "' "
        ' The IPA filter applies only when that radio button is checked and the box isn't blank.
        ' Otherwise every IPA number for the MR number is listed.
        If PatientTracking.RdbMRNo_IPANo.Checked And PatientTracking.TxtIPANo.Text.Trim <> "" Then
            SQL = SQL & "AND M.IPA_NO='" & PatientTracking.TxtIPANo.Text.Trim.Replace("'", "''") & "' "
        End If
        SQL = SQL & "ORDER BY M.IPA_NO,M.VISIT_DATE"
        DSGlobalRowsLoad(ConSNC)
        DataGridView1.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub LblLnkClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LblLnkClose.LinkClicked
        Me.Dispose()
    End Sub
End Class
