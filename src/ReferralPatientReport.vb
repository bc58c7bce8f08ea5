' A Windows Forms screen that filters referral patients and shows them either as a per-referral
' summary or as a patient detail list. On Shown it fills the state, site and referral combo boxes
' from one batched query, each with an 'ALL' row. Leaving the state box reloads its districts.
' Submit builds SQL from the filter controls, fills a DataTable through ConCALLALIO, adds serial
' numbers, percentages and a total row in summary mode, then switches from TabPage1 to TabPage2;
' Back returns to the filters and Export passes a dated title to Export.
Imports System.Data.SqlClient
Public Class ReferralPatientReport

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub CategorisedOPDReport_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
        CmbGender.SelectedIndex = 0
        ' The three SELECTs run as one batch, so the single Fill yields three tables in order:
        ' Tables(0) states, Tables(1) sites, Tables(2) referrals. Each gets an extra row whose
        ' code is 'ALL', which BtnSubmit tests to skip that filter.
        SQL = "SELECT STATE_CODE,STATE_NAME  FROM STATE_MASTER UNION ALL SELECT 'ALL','--- ALL ---' ORDER BY STATE_NAME "
        SQL &= "SELECT SITE_CODE,SITE_NAME FROM SITE_MASTER
        UNION ALL
        SELECT 'ALL','--- ALL ---'
        ORDER BY SITE_NAME "
        SQL &= "SELECT REFERRAL_CODE,REFERRAL_NAME FROM REFERRAL_MASTER
        UNION ALL
        SELECT 'ALL','--- ALL ---'
        ORDER BY REFERRAL_NAME "
        Dim DADEPT As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim DSDEPT As New DataSet
        Call DADEPT.Fill(DSDEPT)
        CmbState.DataSource = DSDEPT.Tables(0)
        CmbState.ValueMember = "STATE_CODE"
        CmbState.DisplayMember = "STATE_NAME"
        ' Selecting the ALL row by its text leaves the state filter off. The district box gets no
        ' data here, only in CmbState_Validated, and BtnSubmit reads it only when a state is
        ' chosen.
        CmbState.Text = "--- ALL ---"
        ' The site list is bound here, but BtnSubmit reads only this box's Text, matching "PAY" or
        ' "FREE".
        CmbPatientType.DataSource = DSDEPT.Tables(1)
        CmbPatientType.DisplayMember = "SITE_NAME"
        CmbPatientType.ValueMember = "SITE_CODE"
        CmbReferFrom.DataSource = DSDEPT.Tables(2)
        CmbReferFrom.ValueMember = "REFERRAL_CODE"
        CmbReferFrom.DisplayMember = "REFERRAL_NAME"
        DSDEPT = Nothing
        DADEPT = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub CmbState_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbState.Validated
        ' Runs when focus leaves the state box. For ALL the district box is disabled; otherwise
        ' districts for the selected STATE_CODE are queried again each time, with their own ALL
        ' row preselected.
        If CmbState.Text = "--- ALL ---" Then
            CmbDistrict.Enabled = False
            CmbDistrict.Text = "--- ALL ---"
        Else
            CmbDistrict.Enabled = True
            SQL = "SELECT DISTRICT_CODE,DISTRICT_NAME FROM DISTRICT_MASTER WHERE STATE_CODE=@STATE_CODE UNION ALL SELECT 'ALL','--- ALL ---' ORDER BY DISTRICT_NAME"
            Dim DADISTRICT As New SqlDataAdapter(SQL, ConCALLALIO)
            DADISTRICT.SelectCommand.Parameters.AddWithValue("@STATE_CODE", CmbState.SelectedValue.ToString)
            Dim DTDISTRICT As New DataTable
            Call DADISTRICT.Fill(DTDISTRICT)
            CmbDistrict.DataSource = DTDISTRICT
            CmbDistrict.DisplayMember = "DISTRICT_NAME"
            CmbDistrict.ValueMember = "DISTRICT_CODE"
            CmbDistrict.Text = "--- ALL ---"
            DTDISTRICT = Nothing : DADISTRICT = Nothing
        End If
    End Sub

    Private Sub ChkAgeFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAgeFilter.CheckedChanged
        If ChkAgeFilter.Checked = True Then
            TxtAgefrom.Enabled = True
            TxtAgeTo.Enabled = True
        Else
            TxtAgefrom.Enabled = False
            TxtAgeTo.Enabled = False
            ' Clearing on uncheck discards old bounds; BtnSubmit checks and uses them only while
            ' the box is checked.
            TxtAgefrom.Clear()
            TxtAgeTo.Clear()
        End If
    End Sub

    Private Sub TxtAgefrom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAgefrom.KeyPress
        ' Only characters Char.IsNumber accepts, plus backspace, get through; every other key
        ' press is swallowed by setting Handled.
        If Char.IsNumber(e.KeyChar) = True Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtAgeTo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAgeTo.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        ' Both age bounds are required only when the age filter is on.
        If ChkAgeFilter.Checked = True Then
            If TxtAgefrom.Text = "" Then
                MessageBox.Show("Blank Age from value not allowed when Age filter is applied !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtAgefrom.Focus()
                Exit Sub
            End If
            If TxtAgeTo.Text = "" Then
                MessageBox.Show("Blank Age To value not allowed when Age filter is applied !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtAgeTo.Focus()
                Exit Sub
            End If
        End If
        ' The MDI parent's working label is shown and the strip refreshed so it paints before the
        ' blocking query; it is hidden again at the end.
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        If RdbSummary.Checked = True Then
            ' SL_NO and '%' are empty placeholder columns that are filled in after the fetch, once
            ' the grand total is known.
            SQL = "SELECT '' AS SL_NO,RM.REFERRAL_NAME,COUNT(*) AS TOTAL_REFER,'' AS '%'
            FROM REFERRAL_PATIENTS_HDR R,PATIENT_REGISTRATION_MASTER P,REFERRAL_MASTER RM
            WHERE R.MR_NO=P.MR_NO AND R.REFERRAL_CODE=RM.REFERRAL_CODE "
        Else
            ' AGE counts year boundaries crossed, so a patient born on the last day of one year
            ' and visiting on the first day of the next gets 1. The inner join on DISTRICT_MASTER
            ' keeps only patients whose district code matches a district row.
            SQL = "SELECT P.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,P.SEX,DATEDIFF(YEAR,P.DATE_OF_BIRTH,R.VISIT_DATE) AS AGE,
            P.DOOR+','+P.TOWN_CITY AS ADDRESS,D.DISTRICT_NAME,
            CONVERT(VARCHAR(11),R.VISIT_DATE,113) AS REGISTRATION_DATE,
            P.POLICE_STATION AS CELL_NO,
            R.REFERENCE_NO AS REFER_NO,
            CONVERT(VARCHAR(11),R.REFERENCE_DATE,113) AS REFER_DATE,
            RM.REFERRAL_NAME AS REFER_FROM
            FROM REFERRAL_PATIENTS_HDR R,PATIENT_REGISTRATION_MASTER P,DISTRICT_MASTER D,REFERRAL_MASTER RM
            WHERE R.MR_NO=P.MR_NO AND P.DISTRICT=D.DISTRICT_CODE AND R.REFERRAL_CODE=RM.REFERRAL_CODE "
        End If
        ' Each filter that appends an @name adds its SqlParameter here; they are attached together
        ' just before Fill.
        Dim Params As New List(Of SqlParameter)
        If RdbRegisteredDate.Checked = True Then
            ' The radio choice picks whether VISIT_DATE or REFERENCE_DATE is filtered. Both bounds
            ' are midnight of the picked days, written as MM/dd/yyyy literals, and BETWEEN
            ' includes both ends.
            SQL &= "AND R.VISIT_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
        Else
            SQL &= "AND R.REFERENCE_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
        End If
        ' The district filter is nested so that it is applied only after a specific state is
        ' chosen.
        If CmbState.SelectedValue <> "ALL" Then
            SQL &= "AND P.STATE=@STATE "
            Params.Add(New SqlParameter("@STATE", CmbState.SelectedValue.ToString.Trim))
            If CmbDistrict.SelectedValue <> "ALL" Then
                SQL &= "AND P.DISTRICT=@DISTRICT "
                Params.Add(New SqlParameter("@DISTRICT", CmbDistrict.SelectedValue.ToString.Trim))
            End If
        End If
        ' PAY and FREE map to MR_NO prefixes P and F; any other site text adds no condition.
        If CmbPatientType.Text.Trim = "PAY" Then
            SQL &= "AND P.MR_NO LIKE 'P%' "
        ElseIf CmbPatientType.Text.Trim = "FREE" Then
            SQL &= "AND P.MR_NO LIKE 'F%' "
        End If
        If CmbReferFrom.SelectedValue <> "ALL" Then
            SQL &= "AND R.REFERRAL_CODE=@REFERRAL_CODE "
            Params.Add(New SqlParameter("@REFERRAL_CODE", CmbReferFrom.SelectedValue.ToString.Trim))
        End If
        ' The gender text maps to SEX codes M and F; any other choice leaves gender unfiltered.
        If CmbGender.Text = "MALE" Then
            SQL &= "AND P.SEX='M' "
        ElseIf CmbGender.Text = "FEMALE" Then
            SQL &= "AND P.SEX='F' "
        End If
        If ChkAgeFilter.Checked = True Then
            ' Age is computed against VISIT_DATE even when the date range is on REFERENCE_DATE.
            ' The bounds go in as trimmed strings.
            SQL &= "AND DATEDIFF(YEAR,P.DATE_OF_BIRTH,R.VISIT_DATE) BETWEEN @AGEFROM AND @AGETO "
            Params.Add(New SqlParameter("@AGEFROM", TxtAgefrom.Text.Trim))
            Params.Add(New SqlParameter("@AGETO", TxtAgeTo.Text.Trim))
        End If
        ' Only summary mode groups; the ORDER BY that follows applies to both modes.
        If RdbSummary.Checked = True Then
            SQL &= "GROUP BY RM.REFERRAL_NAME "
        End If
        SQL &= "ORDER BY RM.REFERRAL_NAME "
        Dim DA As New SqlDataAdapter(SQL, ConCALLALIO)
        DA.SelectCommand.Parameters.AddRange(Params.ToArray)
        Dim DT As New DataTable
        ' A 300-second timeout lets wide date ranges finish.
        DA.SelectCommand.CommandTimeout = 300
        DA.Fill(DT)
        If RdbSummary.Checked = True Then
            Dim Slno As Short = 1, totalrefer As Integer = 0
            ' The first pass sums the counts and the second computes each share. For counts 3 and
            ' 1 the total is 4, giving 75 % and 25 %. With no rows both loops are skipped and only
            ' the total row with 0 is added.
            For Each DR As DataRow In DT.Rows
                totalrefer += CInt(DR("TOTAL_REFER").ToString.Trim)
            Next
            For Each DR As DataRow In DT.Rows
                DR("SL_NO") = Slno
                DR("%") = Math.Round(((CDbl(DR("TOTAL_REFER").ToString.Trim) * 100) / totalrefer), 2).ToString & " %"
                Slno += 1
            Next
            ' Values follow the column order SL_NO, REFERRAL_NAME, TOTAL_REFER, %. The row is
            ' added last so the styling below can find it as the final grid row.
            DT.Rows.Add("", "TOTAL REFER:", totalrefer, "")
            Slno = Nothing : totalrefer = Nothing
        End If
        DataGridView1.DataSource = DT
        DT = Nothing : DA = Nothing
        TabControl1.SelectedTab = TabPage2
        ' Esc closes the form from the results tab; BtnBack_Click sets it back to BtnClose.
        Me.CancelButton = BtnExit

        BtnBack.Focus()
        If RdbSummary.Checked = True Then
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' The last grid row is the TOTAL row added above, styled apart from the data rows.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("REFERRAL_NAME").Width = 300
            DataGridView1.Columns("TOTAL_REFER").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("%").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            LblTotalRecord.Visible = False
        Else
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            ' In detail mode the count is taken from the grid rows after binding.
            LblTotalRecord.Text = "Total Records: " & DataGridView1.Rows.Count
            LblTotalRecord.Visible = True
        End If
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedTab = TabPage1
        Me.CancelButton = BtnClose
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        ' FormName is set before Export is called with a title built from the two picker dates in
        ' their default string form.
        FormName = "ReferralReport"
        Export("Referral Patient Report, during the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub
End Class
