' Fills a read-only patient summary form from SQL Server when the form is first shown, and offers
' a link to a surgery detail dialog. The Shown handler runs up to three batches in order. The
' first batch gets the address and visit dates, plus the latest matching admission. The second
' gets the surgery and net fees for the admission number found or typed. The third counts surgery
' records to decide whether the link is visible. The handler reads the shared SQL string and
' connection and another form's controls, and writes the IPA number box, so the later queries
' depend on the first.
Imports System.Data.SqlClient

Public Class PatientDetail

#Region "Close Button"
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Disposing the form closes it and releases its controls, so the form must be created
        ' again before it can be shown.
        Me.Dispose()
    End Sub
#End Region

#Region "Form Shown"
    Private Sub PatientDetail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Repaints the message label so its text appears before the blocking queries below run on
        ' the UI thread.
        LblMessage.Refresh()
        ' The joins are inner joins, so a patient with no matching taluk, district, state or
        ' location returns no row. Rows(0) below then throws.
        SQL = "SELECT P.DOOR+', '+P.STREET_LOCALITY+', '+P.TOWN_CITY+', '+T.TALUK_NAME+', '+D.DISTRICT_NAME+', '+S.STATE_NAME AS ADDRESS," & _
            "CONVERT(VARCHAR(11),P.REGISTERED_DATE,113) AS REGISTRATION_DATE,CONVERT(VARCHAR(11),P.LAST_VISIT_DATE,113) AS LAST_UNIT_VISITED," & _
             "L.LOCATION_NAME FROM PATIENT_REGISTRATION_MASTER P,TALUK_MASTER T,DISTRICT_MASTER D,STATE_MASTER S,LOCATION_MASTER L WHERE " & _
             "P.TALUK = T.TALUK_CODE And P.DISTRICT = D.DISTRICT_CODE And P.STATE = S.STATE_CODE And L.LOCATION_CODE = P.LAST_UNIT_VISITED AND " & _
             "P.MR_NO=@MR_NO "
        ' Appended to the first query, this second query comes back as the second result table,
        ' Tables(1). TOP 1 with the descending admission date picks the latest admission of type T
        ' or O.
        SQL = SQL & "SELECT TOP 1 A.IPA_NO,I.ICD_DESCRIPTION,A.EYE," & _
            "A.ADMISSION_DATE,A.ROOM_TYPE,A.ROOM_NO,A.DISCHARGE_STATUS,A.DISCHARGE_DATE FROM IP_ADMISSION A,ICD_CODE_MASTER I WHERE " & _
            "A.MR_NO=@MR_NO AND A.SURGERY_CODE=I.ICD_CODE AND I.ICD_TYPE_CODE=A.SURGERY_TYPE_CODE AND I.ICD_TYPE_CODE IN ('T','O') "

        ' A typed IPA number narrows the admission to that one. When the box is blank, the latest
        ' admission for the patient is used.
        If TxtIPANo.Text.Trim <> "" Then
            SQL = SQL & "AND A.IPA_NO=@IPA_NO "
        End If
        SQL = SQL & "ORDER BY A.ADMISSION_DATE DESC "

        Dim AdapMrDetail As New SqlDataAdapter(SQL, ConCALLALIO)
        AdapMrDetail.SelectCommand.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text)
        AdapMrDetail.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        Dim DTPRecord As New DataSet

        AdapMrDetail.Fill(DTPRecord, "RECORD")
        TxtAddress.Text = DTPRecord.Tables(0).Rows(0).Item("ADDRESS").ToString
        TxtRegistrationDate.Text = DTPRecord.Tables(0).Rows(0).Item("REGISTRATION_DATE").ToString
        TxtLastVisitDate.Text = DTPRecord.Tables(0).Rows(0).Item("LAST_UNIT_VISITED").ToString
        TxtLastUnitVisited.Text = DTPRecord.Tables(0).Rows(0).Item("LOCATION_NAME").ToString

        ' An empty second table means no admission, so the admission boxes are left unchanged.
        If DTPRecord.Tables(1).Rows.Count <> 0 Then
            ' Writing the found IPA number back into the box lets the surgery lookup below run
            ' even when the user left the box blank.
            TxtIPANo.Text = DTPRecord.Tables(1).Rows(0).Item("IPA_NO").ToString
            TxtAdmittedfor.Text = DTPRecord.Tables(1).Rows(0).Item("ICD_DESCRIPTION").ToString
            TxtEye.Text = DTPRecord.Tables(1).Rows(0).Item("EYE").ToString
            TxtAdmissionDate.Text = DTPRecord.Tables(1).Rows(0).Item("ADMISSION_DATE").ToString
            TxtRoomType.Text = DTPRecord.Tables(1).Rows(0).Item("ROOM_TYPE").ToString
            TxtRoomNo.Text = DTPRecord.Tables(1).Rows(0).Item("ROOM_NO").ToString
            If DTPRecord.Tables(1).Rows(0).Item("DISCHARGE_STATUS").ToString.Trim = "DIS" Then
                TxtDischargeStatus.Text = "Discharge"
                TxtRoomNo.ForeColor = Color.Black
                TxtRoomType.ForeColor = Color.Black
                TxtDischargeStatus.ForeColor = Color.Black
            Else
                TxtDischargeStatus.Text = "Admitted"
                TxtRoomNo.ForeColor = Color.Blue
                TxtRoomType.ForeColor = Color.Blue
                TxtDischargeStatus.ForeColor = Color.Blue
            End If
            TxtDischargeDate.Text = DTPRecord.Tables(1).Rows(0).Item("DISCHARGE_DATE").ToString
        End If

        ' Runs only when an IPA number was typed or was found above.
        If TxtIPANo.Text.Trim <> "" Then
            SQL = "SELECT TOP 1 I.ICD_DESCRIPTION,CONVERT(VARCHAR(11),M.VISIT_DATE,113) AS SURGERY_DATE FROM MEDICAL_RECORD_DTL M,ICD_CODE_MASTER I WHERE " & _
            "I.ICD_CODE=M.ICD_CODE AND I.ICD_TYPE_CODE='T' AND M.ICD_TYPE_CODE='T' AND M.IPA_NO=@IPA_NO ORDER BY VISIT_DATE DESC "

            SQL = SQL & "SELECT SUM(FEES_PAID) AS SURGERY_AMOUNT FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='RECPT' AND IPA_NO=@IPA_NO " & _
                "SELECT SUM(FEES_PAID) AS REFUND_AMOUNT FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='REFND' AND IPA_NO=@IPA_NO"

            ' Clear removes the rows but keeps the tables. Filling again under "RECORD" puts the
            ' three new result sets at Tables(0), Tables(1) and Tables(2).
            DTPRecord.Clear()
            AdapMrDetail = New SqlDataAdapter(SQL, ConCALLALIO)
            AdapMrDetail.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text)
            AdapMrDetail.SelectCommand.CommandTimeout = 300
            AdapMrDetail.Fill(DTPRecord, "RECORD")
            If DTPRecord.Tables(0).Rows.Count <> 0 Then
                TxtSurgeryDate.Text = DTPRecord.Tables(0).Rows(0).Item("SURGERY_DATE").ToString.Trim
                TxtSurgery.Text = DTPRecord.Tables(0).Rows(0).Item("ICD_DESCRIPTION").ToString.Trim
            End If
            ' SUM returns NULL when no row matches, and DBNull.ToString gives "", so an empty
            ' string means no receipts were found.
            If DTPRecord.Tables(1).Rows(0).Item("SURGERY_AMOUNT").ToString.Trim <> "" Then
                If DTPRecord.Tables(2).Rows(0).Item("REFUND_AMOUNT").ToString.Trim <> "" Then
                    ' In VB, - binds tighter than &, so the refund is subtracted before the text
                    ' is joined. For example, 5000 paid less 500 refunded shows "Rs. 4500 only".
                    TxtSurgeryAmount.Text = "Rs. " & DTPRecord.Tables(1).Rows(0).Item("SURGERY_AMOUNT").ToString.Trim - DTPRecord.Tables(2).Rows(0).Item("REFUND_AMOUNT") & " only"
                Else
                    TxtSurgeryAmount.Text = "Rs. " & DTPRecord.Tables(1).Rows(0).Item("SURGERY_AMOUNT").ToString.Trim & " only"
                End If
            Else
                TxtSurgeryAmount.Text = "Rs. 0 only"
            End If
        End If

        SQL = "SELECT COUNT(*) AS TOTAL_RECORD FROM MEDICAL_RECORD_DTL WHERE ICD_TYPE_CODE='T' AND MR_NO=@MR_NO "
        ' This filter reads the PatientTracking form's option and IPA box, not this form's box,
        ' which may have been filled from the admission.
        If PatientTracking.RdbMRNo_IPANo.Checked = True And PatientTracking.TxtIPANo.Text.Trim <> "" Then
            SQL = SQL & "AND IPA_NO=@IPA_NO "
        End If
        Dim AdapCount As New SqlDataAdapter(SQL, ConCALLALIO)
        AdapCount.SelectCommand.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text.Trim)
        AdapCount.SelectCommand.Parameters.AddWithValue("@IPA_NO", PatientTracking.TxtIPANo.Text.Trim)
        Dim DTCount As New DataTable
        AdapCount.Fill(DTCount)
        ' The link appears only when there is more than one surgery record. A count of 0 or 1
        ' hides it.
        If CInt(DTCount.Rows(0).Item("TOTAL_RECORD")) > 1 Then
            LblLnkSurgeryDetail.Visible = True
        Else
            LblLnkSurgeryDetail.Visible = False
        End If

        DTPRecord = Nothing
        AdapMrDetail = Nothing
        LblMessage.Visible = False
    End Sub
#End Region

#Region "Link Surgery Detail Enable"
    Private Sub LblLnkSurgeryDetail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblLnkSurgeryDetail.LinkClicked
        ' Opens the surgery detail form modally, so this form waits until that dialog closes.
        SurgeryDetail.ShowDialog()
    End Sub
#End Region

End Class
