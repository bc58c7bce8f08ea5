Imports System.Data.SqlClient
''' <summary>
''' Discharges an admitted patient: the admission is marked 'DIS' with the discharge time, the
''' room is vacated (OFC003, so HoldRoom can hold it) and an ENTRY_DETAIL_MASTER row (module 'DIS',
''' remark 'DISCHARGE') records the operator for OperatorWiseDischargeReport. The discharge card
''' prints the patient, the medicines of a template group (DesignDischargeMedicineTemplate) and
''' the follow-up place (FollowupPlaceMaster) and date.
''' </summary>
Public Class DischargePatient
    ''' <summary>
    ''' The row of the last successful search, read by discharge, printing and the card lines.
    ''' BtnDischarge and BtnPrint are enabled only after it is set. A search that finds nothing
    ''' leaves the previous row in place but keeps both buttons disabled.
    ''' </summary>
    Dim Patient As DataRow

    Private Sub DischargePatient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two queries run as one batch and fill Ds.Tables(0) and Ds.Tables(1) in that order.
        ' The place query must keep PLACE_CODE and FOLLOWUP_PLACE first and SUN through SAT after
        ' them, because BtnPrint_Click reads the week-day flag by column position.
        SQL = "SELECT DISTINCT SURCAT FROM NEW_DISCHARGE_MEDICINE1 ORDER BY SURCAT " & _
              "SELECT PLACE_CODE,FOLLOWUP_PLACE,SUN,MON,TUE,WED,THU,FRI,SAT FROM REV_FOLLOWUP_PLACE WHERE ACTIVE='Y' ORDER BY FOLLOWUP_PLACE"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Dim Ds As New DataSet
        Da.Fill(Ds)
        CmbMedicineGroup.DataSource = Ds.Tables(0)
        CmbMedicineGroup.DisplayMember = "SURCAT"
        CmbFollowupPlace.DataSource = Ds.Tables(1)
        CmbFollowupPlace.DisplayMember = "FOLLOWUP_PLACE"
        CmbFollowupPlace.ValueMember = "PLACE_CODE"
        Da = Nothing
        ' Mono's preview window has a ToolBar whose print button prints nothing: it prints here.
        For Each Bar As ToolBar In PrintPreviewDialog1.Controls.OfType(Of ToolBar)()
            ' Every ToolBar among the dialog's direct controls gets the handler. Where there is
            ' none, the loop adds nothing.
            AddHandler Bar.ButtonClick, AddressOf PreviewBar_ButtonClick
        Next
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub CmbMedicineGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMedicineGroup.SelectedIndexChanged
        ' C1 to C4 are renamed TIMMING1 to TIMMING4 because DischargeCardLines reads the grid
        ' cells by those names. SEQUENCE sets the order in which the medicines print.
        Dim Da As New SqlDataAdapter("SELECT MEDICINE,DAYS,C1 AS TIMMING1,C2 AS TIMMING2,C3 AS TIMMING3,C4 AS TIMMING4 FROM NEW_DISCHARGE_MEDICINE1 WHERE SURCAT=@SURCAT ORDER BY SEQUENCE", ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@SURCAT", CmbMedicineGroup.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The card is built from these grid rows, so the group selected here is what prints.
        DGVMedicine.DataSource = Dt
        Da = Nothing
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        BtnDischarge.Enabled = False
        BtnPrint.Enabled = False
        LblPatient.Text = ""
        ' DATEDIFF(YEAR) only subtracts calendar years, so a patient who has not yet had this
        ' year's birthday is counted one year older. Style 113 cut to VARCHAR(11) keeps just the
        ' day, month name and year. The ICD filter sits in the join, so an admission without a
        ' matching code still comes back, with a blank description.
        SQL = "SELECT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS AGE,P.SEX,I.ROOM_TYPE,I.ROOM_NO," & _
              "I.DISCHARGE_STATUS,CONVERT(VARCHAR(11),I.ADMISSION_DATE,113) AS ADM_DATE,CONVERT(VARCHAR(11),I.DISCHARGE_DATE,113) AS DIS_DATE," & _
              "ICD.ICD_DESCRIPTION,I.EYE FROM IP_ADMISSION I INNER JOIN PATIENT_REGISTRATION_MASTER P ON P.MR_NO=I.MR_NO " & _
              "LEFT JOIN ICD_CODE_MASTER ICD ON ICD.ICD_CODE=I.SURGERY_CODE AND ICD.ICD_TYPE_CODE IN ('T','O') WHERE I.IPA_NO=@IPA_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@IPA_NO", TxtIPANo.Text.Trim)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Da = Nothing
        If Dt.Rows.Count = 0 Then
            MessageBox.Show("Record not found, invalid IPA No. !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtIPANo.Focus()
            Exit Sub
        End If
        ' Only the first row is used, since the ICD join can return one row for each matching code
        ' type.
        Patient = Dt.Rows(0)
        LblPatient.Text = Patient("MR_NO").ToString.Trim & "  " & Patient("PATIENT_NAME").ToString.Trim & "  Room: " & Patient("ROOM_TYPE").ToString.Trim & _
                          " / " & Patient("ROOM_NO").ToString.Trim & "  Admitted: " & Patient("ADM_DATE").ToString.Trim
        ' Only an admission still 'ADM' can be discharged. Any other status shows the discharge
        ' date instead, and printing is allowed in both cases.
        If Patient("DISCHARGE_STATUS").ToString.Trim = "ADM" Then
            BtnDischarge.Enabled = True
        Else
            LblPatient.Text &= "  Discharged: " & Patient("DIS_DATE").ToString.Trim
        End If
        BtnPrint.Enabled = True
    End Sub

    Private Sub BtnDischarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDischarge.Click
        If MessageBox.Show("You are sure to Discharge " & Patient("PATIENT_NAME").ToString.Trim & " ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The status test in the WHERE makes the update touch no row once the admission is no
        ' longer 'ADM'. Its row count then decides whether the room and log statements run.
        Dim Cmd As New SqlCommand("UPDATE IP_ADMISSION SET DISCHARGE_STATUS='DIS',DISCHARGE_DATE=GETDATE() WHERE IPA_NO=@IPA_NO AND DISCHARGE_STATUS='ADM'", ConSNC)
        ' All parameters go on this one command now because the same command is reused for the
        ' second batch, which needs MR_NO, the room and the user code.
        Cmd.Parameters.AddWithValue("@IPA_NO", Patient("IPA_NO").ToString.Trim)
        Cmd.Parameters.AddWithValue("@MR_NO", Patient("MR_NO").ToString.Trim)
        Cmd.Parameters.AddWithValue("@ROOM_TYPE", Patient("ROOM_TYPE").ToString.Trim)
        Cmd.Parameters.AddWithValue("@ROOM_NO", Patient("ROOM_NO").ToString.Trim)
        ' Concatenating "" gives the parameter an empty string rather than Nothing when USERCODE
        ' is unset.
        Cmd.Parameters.AddWithValue("@USER_CODE", USERCODE & "")
        ConSNC.Open()
        Cmd.Transaction = ConSNC.BeginTransaction
        ' Nothing more is written when the patient was discharged meanwhile.
        If Cmd.ExecuteNonQuery() <> 0 Then
            ' The room is reset only while it still holds this MR_NO, so a room already given to
            ' another patient is left alone. Both statements share the discharge transaction.
            Cmd.CommandText = "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC003',MR_NO=NULL,OCCUPIED_DATE=NULL,EXPECTED_DISCHARGE_DATE=NULL,VACATING_TIME=GETDATE() " & _
                              "WHERE ROOM_TYPE=@ROOM_TYPE AND ROOM_NO=@ROOM_NO AND MR_NO=@MR_NO " & _
                              "INSERT INTO ENTRY_DETAIL_MASTER(MR_NO,IPA_NO,MODULE_CODE,DATE,USER_CODE,REMARK) VALUES(@MR_NO,@IPA_NO,'DIS',GETDATE(),@USER_CODE,'DISCHARGE')"
            Cmd.ExecuteNonQuery()
        End If
        ' Commit runs on both branches; when the first update changed nothing, it commits a
        ' transaction with no writes.
        Cmd.Transaction.Commit()
        ConSNC.Close()
        ' Running the search again reloads Patient with status 'DIS' and its discharge date. This
        ' disables BtnDischarge and gives the card its discharge date.
        BtnSearch_Click(New Object, New EventArgs)
        MessageBox.Show("Patient Successfully Discharged !", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' REV_FOLLOWUP_PLACE marks the week days on which the place holds follow-up (SUN ... SAT).
        Dim Place As DataRowView = CmbFollowupPlace.SelectedItem
        ' DayOfWeek runs from Sunday 0 to Saturday 6, so 2 plus it lands on the SUN to SAT
        ' columns. For example, a Wednesday is 3 and reads column 5, WED. With no place selected,
        ' the check is skipped.
        If Place IsNot Nothing AndAlso Not CBool(Place(2 + DTPFollowupDate.Value.DayOfWeek)) Then
            MessageBox.Show("Follow-up is not held at " & CmbFollowupPlace.Text & " on " & DTPFollowupDate.Value.DayOfWeek.ToString & " !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DTPFollowupDate.Focus()
            Exit Sub
        End If
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PreviewBar_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        ' Only the toolbar's first button starts a print; clicks on any other button are ignored
        ' here.
        If e.Button Is CType(sender, ToolBar).Buttons(0) Then
            ' The controller set here stays on PrintDocument1 for every later print from this
            ' form.
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim TextFont As New Font("Calibri", 11, FontStyle.Regular)
        Dim HeadingFont As New Font("Calibri", 13, FontStyle.Bold)
        Dim Y As Integer = 40
        ' The shared SQL is set just before ReturnQueryValue, which is passed only the connection.
        ' The 'CN' control row supplies the heading text.
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CN'"
        e.Graphics.DrawString(ReturnQueryValue(ConSNC).ToString, HeadingFont, Brushes.Black, 250, Y)
        Y += 30
        e.Graphics.DrawString("DISCHARGE CARD", HeadingFont, Brushes.Black, 300, Y)
        Y += 40
        ' Text starts at Y = 110 (40 + 30 + 40) and moves down 22 per line. A card with two
        ' medicines has 10 lines, the last at 110 + 9 × 22 = 308. HasMorePages is never set, so
        ' all lines go on one page.
        For Each Line As String In DischargeCardLines()
            e.Graphics.DrawString(Line, TextFont, Brushes.Black, 60, Y)
            Y += 22
        Next
    End Sub

    ''' <summary>The text lines of the discharge card.</summary>
    Private Function DischargeCardLines() As List(Of String)
        Dim Lines As New List(Of String)
        Lines.Add("MR No.: " & Patient("MR_NO").ToString.Trim & "     IPA No.: " & Patient("IPA_NO").ToString.Trim)
        Lines.Add("Name: " & Patient("PATIENT_NAME").ToString.Trim & "  " & Patient("NEXT_OF_KIN").ToString.Trim & "     Age/Sex: " & Patient("AGE").ToString & "/" & Patient("SEX").ToString.Trim)
        Lines.Add("Admitted for: " & Patient("ICD_DESCRIPTION").ToString.Trim & "  " & Patient("EYE").ToString.Trim)
        ' Discharge Date is blank when the card prints before discharge, since DIS_DATE is then
        ' NULL.
        Lines.Add("Admission Date: " & Patient("ADM_DATE").ToString.Trim & "     Discharge Date: " & Patient("DIS_DATE").ToString.Trim)
        Lines.Add("")
        Lines.Add("Medicines:")
        For Each Rw As DataGridViewRow In DGVMedicine.Rows
            ' Each medicine is one line, with the four timings joined by single spaces. The outer
            ' Trim drops the spaces left by blank timings at either end, while blank timings in
            ' the middle leave double spaces.
            Lines.Add("   " & Rw.Cells("MEDICINE").Value.ToString.Trim & "  for " & Rw.Cells("DAYS").Value.ToString.Trim & " days  " & _
                      Trim(Rw.Cells("TIMMING1").Value.ToString.Trim & " " & Rw.Cells("TIMMING2").Value.ToString.Trim & " " & _
                      Rw.Cells("TIMMING3").Value.ToString.Trim & " " & Rw.Cells("TIMMING4").Value.ToString.Trim))
        Next
        Lines.Add("")
        ' The follow-up date prints as day/month/year, and the place is the one checked against
        ' its week days in BtnPrint_Click.
        Lines.Add("Follow-up at: " & CmbFollowupPlace.Text & "  on " & DTPFollowupDate.Value.ToString("dd/MM/yyyy"))
        Return Lines
    End Function

End Class
