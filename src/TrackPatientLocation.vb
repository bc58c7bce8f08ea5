''' <summary>
''' Builds a plain-text flowchart of one patient's hospital visits when the form is shown. The Shown
''' handler sends one batch of two SELECTs to the database, keyed on the MR number in the row
''' currently selected in PatientTracking's grid. The first SELECT lists dated events from
''' registration, clinic, billing, counseling, admission, optical, surgery and discharge records,
''' and each is written to TxtFlowChart as a block joined by arrows. The second SELECT finds a
''' current admission, which adds a closing block with the room.
''' </summary>
Public Class TrackPatientLocation

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Disposing closes the form and releases its controls.
        Me.Dispose()
    End Sub


    Private Sub TrackPatientLocation_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Forces the message label to paint now, since the long query below runs on the UI thread
        ' and blocks repainting.
        LblMessage.Refresh()

        ' Each branch yields DATE, TIME, LOCATION_NAME, MODULE and PRIORITY. PRIORITY orders
        ' events on the same date by stage, from registration (0) to discharge (7). UNION drops
        ' rows that are exactly alike.
        SQL = "SELECT P.VISIT_DATE AS DATE,CONVERT(VARCHAR(5),P.SYSDATE,8) AS TIME,L.LOCATION_NAME + ' | MR NO.:' + P.MR_NO AS LOCATION_NAME,'Registration' AS MODULE,0 AS PRIORITY FROM PATIENT_REGISTRATION_DETAIL P,LOCATION_MASTER L WHERE P.ALLOCATION_CODE=L.LOCATION_CODE AND P.INSTANCE_CODE='INSC001' AND P.MR_NO=@MR_NO UNION "
        SQL = SQL + "SELECT P.VISIT_DATE AS DATE,CONVERT(VARCHAR(5),P.SYSDATE,8) AS TIME,L.LOCATION_NAME,'follow-UP' AS MODULE,0 AS PRIORITY FROM PATIENT_REGISTRATION_DETAIL P,LOCATION_MASTER L WHERE P.ALLOCATION_CODE=L.LOCATION_CODE AND P.INSTANCE_CODE='INSC002' AND P.MR_NO=@MR_NO UNION "

        SQL = SQL + "SELECT VISIT_DATE AS DATE,CONVERT(VARCHAR(5),TIME_IN,8) AS TIME,L.LOCATION_NAME,'CLINIC In' AS MODULE,1 AS PRIORITY FROM PATIENT_CLINIC_TIME C,LOCATION_MASTER L WHERE L.LOCATION_CODE=C.LOCATION_CODE AND MR_NO=@MR_NO UNION "
        SQL = SQL + "SELECT VISIT_DATE AS DATE,CONVERT(VARCHAR(5),TIME_OUT,8) AS TIME,L.LOCATION_NAME,'CLINIC Out' AS MODULE,1 AS PRIORITY  FROM PATIENT_CLINIC_TIME C,LOCATION_MASTER L WHERE L.LOCATION_CODE=C.LOCATION_CODE AND C.TIME_OUT IS NOT NULL AND C.MR_NO=@MR_NO UNION "

        SQL = SQL + "SELECT DISTINCT DATE,CONVERT(VARCHAR(5),SYS_DATE,8) AS TIME,'CASH COUNTER' AS LOCATION_NAME,'Billing' AS MODULE,1 AS PRIORITY FROM CASH_DETAIL_MASTER WHERE MODULE_CODE='MOD2' AND MR_NO=@MR_NO UNION "

        SQL = SQL + "SELECT C.COUNSEL_DATE AS DATE,CONVERT(VARCHAR(5),P.SYSDATE,8) AS TIME,L.LOCATION_NAME,'Counseling' AS MODULE,2 AS PRIORITY FROM COUNSELING_DETAIL C,LOCATION_MASTER L,PATIENT_COUNSEL P WHERE P.MR_NO=C.MR_NO AND P.COUNSEL_CASE_NO=C.COUNSEL_CASE_NO AND C.COUNSELING_UNIT_CODE=L.LOCATION_CODE AND C.MR_NO=@MR_NO UNION "

        SQL = SQL + "SELECT DISTINCT DATE,CONVERT(VARCHAR(5),SYS_DATE,8) AS TIME,'CASH COUNTER' AS LOCATION_NAME,'Billing' AS MODULE,3 AS PRIORITY FROM CASH_DETAIL_MASTER WHERE MODULE_CODE='MOD4' AND MR_NO=@MR_NO UNION "

        SQL = SQL + "SELECT CAST(CONVERT(VARCHAR(10),A.ADMISSION_DATE,101) AS DATETIME) AS DATE,CONVERT(VARCHAR(5),A.ADMISSION_DATE,8) AS TIME,RTRIM(C.Counter_name)+' Counter --> Room Type:' + A.ROOM_TYPE + ' --> Room No.:' + A.ROOM_NO + ' | IPA No.:' + A.IPA_NO AS LOCATION_NAME,'Admission' AS MODULE,3 AS PRIORITY FROM IP_ADMISSION A,CLINICAL_DETAIL D,Counter_Master C  WHERE A.IPA_NO=D.IPA_NO AND D.counter=C.Counter_ID AND A.MR_NO=@MR_NO UNION "

        SQL = SQL + "SELECT ORDER_DATE AS DATE,CONVERT(VARCHAR(5),ORDER_TIME,8) AS TIME,OPTICALSHOP+' OPTICAL' AS LOCATION_NAME,'OPTICAL Order Booking' AS MODULE,4 AS PRIORITY FROM OPTICAL.DBO.OPTICAL_SHOP WHERE REG_NO=@MR_NO UNION "
        SQL = SQL + "SELECT DELIVERY_DATE AS DATE,CONVERT(VARCHAR(5),DELIVERY_TIME,8) AS TIME,OPTICALSHOP+' OPTICAL' AS LOCATION_NAME,'OPTICAL Delivery' AS MODULE,5 AS PRIORITY FROM OPTICAL.DBO.OPTICAL_SHOP WHERE OD='DELIVERY' AND REG_NO=@MR_NO UNION "

        SQL = SQL + "SELECT M.VISIT_DATE AS DATE,CONVERT(VARCHAR(5),M.SYSDATE,8) AS TIME,L.LOCATION_NAME,'SURGERY' AS MODULE,6 AS PRIORITY FROM MEDICAL_RECORD_DTL M,LOCATION_MASTER L WHERE M.ICD_TYPE_CODE='T' AND L.LOCATION_CODE=M.LOCATION_CODE AND M.MR_NO=@MR_NO UNION "
        ' This ORDER BY sorts the whole union. TIME is an "HH:mm" string, so sorting it as text
        ' keeps clock order.
        SQL = SQL + "SELECT CAST(CONVERT(VARCHAR(10),DISCHARGE_DATE,101) AS DATETIME) AS DATE,CONVERT(VARCHAR(5),DISCHARGE_DATE,8) AS TIME,ROOM_NO AS LOCATION_NAME,'DISCHARGE' AS MODULE,7 AS PRIORITY FROM IP_ADMISSION WHERE DISCHARGE_DATE IS NOT NULL AND MR_NO=@MR_NO ORDER BY DATE,PRIORITY,TIME "
        ' No UNION joins this statement, so it runs as a second query and fills Ds.Tables(1) with
        ' rooms of admissions whose status is 'ADM'.
        SQL = SQL + "SELECT ROOM_NO FROM IP_ADMISSION WHERE DISCHARGE_STATUS='ADM' AND MR_NO=@MR_NO"

        Dim Da As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ' Needs a selected row in PatientTracking's grid; the one @MR_NO value serves every branch
        ' of both queries.
        Da.SelectCommand.Parameters.AddWithValue("@MR_NO", PatientTracking.DataGridView1.CurrentRow.Cells("MR_NO").Value.ToString)
        Dim Ds As New DataSet
        ' Allows up to 300 seconds for the batch, which queries many tables.
        Da.SelectCommand.CommandTimeout = 300
        Da.Fill(Ds, "RECORD")
        For Each DR As DataRow In Ds.Tables(0).Rows
            ' Only the first block has no arrow above it; every later event gets a line break, "|"
            ' and "v".
            If TxtFlowChart.Text.Trim <> "" Then
                TxtFlowChart.Text += Chr(13) + Chr(10)
                TxtFlowChart.Text += "|" + Chr(13) + Chr(10)
                TxtFlowChart.Text += "v" + Chr(13) + Chr(10)
            End If
            TxtFlowChart.Text += "(" + DR("MODULE").ToString.Trim + ")" + Chr(13) + Chr(10)
            TxtFlowChart.Text += DR("LOCATION_NAME").ToString.Trim + Chr(13) + Chr(10)
            ' DATE is turned into a string, parsed back with CDate and printed as dd/MM/yyyy, so
            ' any time part is dropped.
            TxtFlowChart.Text += CDate(DR("DATE").ToString).Date.ToString("dd/MM/yyyy")
            ' A TIME of "00:00" is left out, so an event at exactly midnight shows only its date.
            If DR("TIME").ToString.Trim <> "00:00" Then TxtFlowChart.Text += " | " + DR("TIME").ToString.Trim
        Next

        ' Only the first admitted room is shown, even when several admissions still have status
        ' 'ADM'.
        If Ds.Tables(1).Rows.Count <> 0 Then
            TxtFlowChart.Text += Chr(13) + Chr(10)
            TxtFlowChart.Text += "|" + Chr(13) + Chr(10)
            TxtFlowChart.Text += "v" + Chr(13) + Chr(10)
            TxtFlowChart.Text += "now Patient is admitted ... !" + Chr(13) + Chr(10) + Ds.Tables(1).Rows(0)(0).ToString
        End If

        ' Hides the message label once the flowchart is complete.
        Ds = Nothing : Da = Nothing : LblMessage.Visible = False
    End Sub
End Class
