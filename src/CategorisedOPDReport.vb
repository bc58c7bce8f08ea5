' Builds a category-wise OPD count report from filters the user picks: state and district, patient
' type or camp, an optional age band, a date range, and whether to compare with the same range a
' year earlier. BtnSubmit_Click checks the inputs, then calls GenerateReport once or twice. Each
' call appends one SELECT to the shared SQL string, so a single batch fills a DataSet with one
' table per period. The counts are then summed per category into DataGridView1, followed by total,
' percentage and, when comparing, year-difference rows. The SQL variable is reused by the combo
' loaders, the submit handler and GenerateReport, so each must set or clear it before use.
Imports System.Data.SqlClient
Public Class CategorisedOPDReport
    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub
    Private Sub CategorisedOPDReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
        DataGridView1.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        CmbPatientType.SelectedIndex = 0
        ' The UNION ALL adds a synthetic 'ALL' row so the state list offers a no-filter choice.
        ' Setting Text afterwards selects that row, which GenerateReport then reads through
        ' SelectedValue.
        SQL = "SELECT STATE_CODE,STATE_NAME " & _
              " FROM STATE_MASTER " & _
              "UNION ALL " & _
              "SELECT 'ALL','--- ALL ---' " & _
              "ORDER BY STATE_NAME"
        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DT As New DataTable
        DA.Fill(DT)
        CmbState.DataSource = DT
        CmbState.DisplayMember = "STATE_NAME"
        CmbState.ValueMember = "STATE_CODE"
        CmbState.Text = "--- ALL ---"
        DT = Nothing
        DA = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub CmbPatientType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPatientType.SelectedIndexChanged
        If CmbPatientType.Text = "Single Camp" Then
            TxtCampCode.Enabled = True
        Else
            TxtCampCode.Enabled = False
            TxtCampCode.Clear()
        End If
    End Sub
    ''' <summary>
    ''' The district list reloads only when the state combo loses focus after validation, not on
    ''' every selection change. Choosing ALL disables the district combo, and GenerateReport then
    ''' ignores the district, because it tests the district only inside the state test.
    ''' </summary>
    Private Sub CmbState_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbState.Validated
        If CmbState.Text = "--- ALL ---" Then
            CmbDistrict.Enabled = False
            CmbDistrict.Text = "--- ALL ---"
        Else
            CmbDistrict.Enabled = True
            SQL = "SELECT DISTRICT_CODE,DISTRICT_NAME FROM DISTRICT_MASTER" & _
                  " WHERE STATE_CODE=@STATE_CODE" & _
                  " UNION ALL" & _
                  " SELECT 'ALL','--- ALL ---'" & _
                  " ORDER BY DISTRICT_NAME"
            Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSNC)
            ' The state code is passed as a parameter here, while GenerateReport writes the filter
            ' values into the SQL text as quoted literals.
            DA.SelectCommand.Parameters.AddWithValue("@STATE_CODE", CmbState.SelectedValue.ToString)
            Dim DT As New DataTable
            DA.Fill(DT)
            CmbDistrict.DataSource = DT
            CmbDistrict.DisplayMember = "DISTRICT_NAME"
            CmbDistrict.ValueMember = "DISTRICT_CODE"
            CmbDistrict.Text = "--- ALL ---"
            DT = Nothing
            DA = Nothing
        End If
    End Sub
    Private Sub ChkAgeFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAgeFilter.CheckedChanged
        If ChkAgeFilter.Checked Then
            TxtAgefrom.Enabled = True
            TxtAgeTo.Enabled = True
        Else
            TxtAgefrom.Enabled = False
            TxtAgeTo.Enabled = False
            TxtAgefrom.Clear()
            TxtAgeTo.Clear()
        End If
    End Sub
    Private Sub TxtAgefrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAgefrom.KeyPress
        ' Only digits and backspace (Chr(8)) reach the box, so Val in GenerateReport normally
        ' receives a plain whole number.
        If Char.IsNumber(e.KeyChar) Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtAgeTo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAgeTo.KeyPress
        If Char.IsNumber(e.KeyChar) Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        ' Camp code is only required for Single Camp; for other patient types the box is disabled
        ' and cleared by CmbPatientType_SelectedIndexChanged.
        If CmbPatientType.Text = "Single Camp" And TxtCampCode.Text.Trim = "" Then
            MessageBox.Show("Blank Camp code not allowed !", "Error:", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtCampCode.Focus()
            Exit Sub
        End If

        If ChkAgeFilter.Checked Then
            If TxtAgefrom.Text = "" Then
                MessageBox.Show("Blank Age from value not allowed when Age filter is applied !", "Error:", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtAgefrom.Focus()
                Exit Sub
            End If
            If TxtAgeTo.Text = "" Then
                MessageBox.Show("Blank Age To value not allowed when Age filter is applied !", "Error:", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtAgeTo.Focus()
                Exit Sub
            End If
        End If
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()

        TabControl1.SelectedTab = TabPage2
        ' On the results tab Esc goes to BtnExit; BtnBack_Click sets it back to BtnClose.
        Me.CancelButton = BtnExit
        BtnBack.Focus()
        Me.Refresh()

        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()

        ' GenerateReport appends to SQL, so it must start empty. The call order fixes the DataSet
        ' layout: Tables(0) is always the chosen range, and Tables(1) exists only when RdbYes is
        ' checked and holds the range shifted back one year. For example, 1 to 31 March becomes 1
        ' to 31 March of the prior year.
        SQL = ""
        GenerateReport(DTP1.Value.Date, DTP2.Value.Date)
        If RdbYes.Checked Then
            GenerateReport(DTP1.Value.Date.AddYears(-1), DTP2.Value.Date.AddYears(-1))
        End If


        Dim DA As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DS As New DataSet
        ' The timeout is in seconds, giving the grouped batch up to five minutes.
        DA.SelectCommand.CommandTimeout = 300
        DA.Fill(DS)

        Dim DTSub As New DataTable
        ' With no current-year rows DTSub stays a table with no columns. Without a comparison, the
        ' category loop then adds nothing, and only an all-zero total row appears.
        If DS.Tables(0).Rows.Count <> 0 Then
            DTSub = DS.Tables(0).DefaultView.ToTable(True, New String() {"CATEGORY_DESCRIPTION"})
        End If

        ' Categories seen only in last year are added, so both sections list the same categories
        ' in the same order. The difference loop further down depends on that. The column is
        ' created first when the current year gave no rows.
        If RdbYes.Checked Then
            If DTSub.Columns.Count = 0 Then DTSub.Columns.Add("CATEGORY_DESCRIPTION")
            Dim DRR() As DataRow
            For Each DR As DataRow In DS.Tables(1).DefaultView.ToTable(True, New String() {"CATEGORY_DESCRIPTION"}).Rows
                ' Single quotes are doubled so a category name containing an apostrophe does not
                ' break the filter expression.
                DRR = DTSub.Select("CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Trim.Replace("'", "''") & "'")
                If DRR.Length = 0 Then
                    DTSub.Rows.Add(DR("CATEGORY_DESCRIPTION").ToString.Trim)
                End If
            Next
            DRR = Nothing
        End If

        Dim NewMale As Integer = 0, NewFemale As Integer = 0
        Dim ReviewMale As Integer = 0, ReviewFemale As Integer = 0
        Dim TempVar As Object
        ' Each category row takes four sums from the grouped rows: sex M and F for INSC001, then
        ' for INSC002. The grid columns run in order: category, the INSC001 male, female and total
        ' counts, the INSC002 male, female and total counts, then male total, female total and
        ' grand total.
        For Each DR As DataRow In DTSub.Rows
            NewMale = 0 : NewFemale = 0
            ReviewMale = 0 : ReviewFemale = 0
            'Count for NEW OPD
            SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                  " AND SEX='M'" & _
                  " AND INSTANCE_CODE='INSC001'"
            ' Compute returns DBNull when no row matches; ToString turns that into an empty
            ' string, which the IIf maps to 0. For example, a category with only female INSC001
            ' rows gets NewMale = 0.
            TempVar = DS.Tables(0).Compute("SUM(OPD)", SQL).ToString
            NewMale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

            SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                  " AND SEX='F'" & _
                  " AND INSTANCE_CODE='INSC001'"
            TempVar = DS.Tables(0).Compute("SUM(OPD)", SQL).ToString
            NewFemale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

            'Count for REVIEW OPD
            SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                  " AND SEX='M'" & _
                  " AND INSTANCE_CODE='INSC002'"
            TempVar = DS.Tables(0).Compute("SUM(OPD)", SQL).ToString
            ReviewMale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

            SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                  " AND SEX='F'" & _
                  " AND INSTANCE_CODE='INSC002'"
            TempVar = DS.Tables(0).Compute("SUM(OPD)", SQL).ToString
            ReviewFemale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

            DataGridView1.Rows.Add(DR("CATEGORY_DESCRIPTION").ToString.Trim, _
                                   NewMale, NewFemale, NewMale + NewFemale, _
                                   ReviewMale, ReviewFemale, ReviewMale + ReviewFemale, _
                                   NewMale + ReviewMale, NewFemale + ReviewFemale, _
                                   NewMale + ReviewMale + NewFemale + ReviewFemale)
            DataGridView1.Refresh()
        Next

        'Total row of Current Year OPD
        NewMale = 0 : NewFemale = 0
        ReviewMale = 0 : ReviewFemale = 0

        ' At this point the grid holds only category rows, so summing every row gives the
        ' current-year totals. Cell values are read back as strings and implicitly converted to
        ' Integer when added.
        For Each DGVR As DataGridViewRow In DataGridView1.Rows
            NewMale = NewMale + DGVR.Cells("ColNewMale").Value.ToString.Trim
            NewFemale = NewFemale + DGVR.Cells("ColNewFemale").Value.ToString.Trim

            ReviewMale = ReviewMale + DGVR.Cells("ColReviewMale").Value.ToString.Trim
            ReviewFemale = ReviewFemale + DGVR.Cells("ColReviewFemale").Value.ToString.Trim
        Next

        DataGridView1.Rows.Add("Total:", NewMale, NewFemale, _
                               NewMale + NewFemale, _
                               ReviewMale, ReviewFemale, _
                               ReviewMale + ReviewFemale, _
                               NewMale + ReviewMale, NewFemale + ReviewFemale, _
                               NewMale + ReviewMale + NewFemale + ReviewFemale)
        DataGridView1.Refresh()
        Dim TotalRowFirst As Integer = NewMale + ReviewMale + NewFemale + ReviewFemale

        'Current Year Patient Percentage calculation
        Dim Row As Int16, j As Int16
        ' The loop stops one short of the last row, the total row just added, so the total row
        ' gets no percentage. Each share is the row's grand total over the overall total, rounded
        ' to 2 places. For example, 25 of 200 gives "12.5 %". A zero overall total writes "0 %"
        ' instead of dividing.
        For i As Int16 = 0 To DataGridView1.Rows.Count - 2
            If TotalRowFirst = 0 Then
                DataGridView1.Rows(i).Cells("ColPercentage").Value = "0 %"
            Else
                DataGridView1.Rows(i).Cells("ColPercentage").Value = _
                    Math.Round((DataGridView1.Rows(i).Cells("ColTotalTotal").Value * 100) / TotalRowFirst, 2).ToString & " %"
            End If
        Next

        ' Rows.Count - 1 is the total row here, since it was the last row added.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)

        Dim StartRow2 As Int16 = 0
        If RdbYes.Checked Then
            ' Two empty spacer rows and a header row separate the two sections. StartRow2 is then
            ' the index of the first last-year category row.
            DataGridView1.Rows.Add()
            DataGridView1.Rows.Add()
            DataGridView1.Rows.Add("Comparison(Current-Last)Year:")
            DataGridView1.Refresh()

            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.SkyBlue
            StartRow2 = DataGridView1.Rows.Count
            'OPD of last year
            For Each DR As DataRow In DTSub.Rows
                NewMale = 0 : NewFemale = 0
                ReviewMale = 0 : ReviewFemale = 0
                'Count for NEW OPD
                SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                      " AND SEX='M'" & _
                      " AND INSTANCE_CODE='INSC001'"
                TempVar = DS.Tables(1).Compute("SUM(OPD)", SQL).ToString
                NewMale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

                SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                      " AND SEX='F'" & _
                      " AND INSTANCE_CODE='INSC001'"
                TempVar = DS.Tables(1).Compute("SUM(OPD)", SQL).ToString
                NewFemale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

                'Count for REVIEW OPD
                SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                      " AND SEX='M'" & _
                      " AND INSTANCE_CODE='INSC002'"
                TempVar = DS.Tables(1).Compute("SUM(OPD)", SQL).ToString
                ReviewMale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

                SQL = "CATEGORY_DESCRIPTION='" & DR("CATEGORY_DESCRIPTION").ToString.Replace("'", "''") & "'" & _
                      " AND SEX='F'" & _
                      " AND INSTANCE_CODE='INSC002'"
                TempVar = DS.Tables(1).Compute("SUM(OPD)", SQL).ToString
                ReviewFemale = IIf(TempVar.ToString.Trim = "", 0, TempVar)

                DataGridView1.Rows.Add(DR("CATEGORY_DESCRIPTION").ToString.Trim, _
                                       NewMale, NewFemale, NewMale + NewFemale, _
                                       ReviewMale, ReviewFemale, ReviewMale + ReviewFemale, _
                                       NewMale + ReviewMale, NewFemale + ReviewFemale, _
                                       NewMale + ReviewMale + NewFemale + ReviewFemale)
                DataGridView1.Refresh()
            Next

            'total row of last year
            NewMale = 0 : NewFemale = 0
            ReviewMale = 0 : ReviewFemale = 0

            ' Summing from StartRow2 covers only last-year category rows, not the current-year
            ' section or the spacer rows above it.
            For i As Int16 = StartRow2 To DataGridView1.Rows.Count - 1
                NewMale = NewMale + DataGridView1.Rows(i).Cells("ColNewMale").Value.ToString.Trim
                NewFemale = NewFemale + DataGridView1.Rows(i).Cells("ColNewFemale").Value.ToString.Trim

                ReviewMale = ReviewMale + DataGridView1.Rows(i).Cells("ColReviewMale").Value.ToString.Trim
                ReviewFemale = ReviewFemale + DataGridView1.Rows(i).Cells("ColReviewFemale").Value.ToString.Trim
            Next

            DataGridView1.Rows.Add("Total:", NewMale, NewFemale, _
                                   NewMale + NewFemale, _
                                   ReviewMale, ReviewFemale, _
                                   ReviewMale + ReviewFemale, _
                                   NewMale + ReviewMale, NewFemale + ReviewFemale, _
                                   NewMale + ReviewMale + NewFemale + ReviewFemale)
            DataGridView1.Refresh()

            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)
            'Last Year Patient Percentage calculation
            For i As Int16 = StartRow2 To DataGridView1.Rows.Count - 1
                ' Each last-year cell from column 1 through the second-last is overwritten with
                ' the matching current-year cell minus itself. Row starts at 0 and steps with i,
                ' and both sections have the same category order. So category k pairs with
                ' category k, and the last-year total pairs with the current-year total. For
                ' example, a current new-male count of 30 against last year's 20 becomes 10.
                For j = 1 To DataGridView1.Columns.Count - 2
                    DataGridView1.Rows(i).Cells(j).Value = DataGridView1.Rows(Row).Cells(j).Value.ToString - _
                                                           DataGridView1.Rows(i).Cells(j).Value.ToString
                Next
                Row = Row + 1
            Next
            ' Row must return to 0, because it is the pairing index used by the loop above.
            Row = 0 : j = 0

            ' The base is now the difference total from the last row, so these percentages are
            ' each category's share of the overall change. The current-year zero check is not
            ' repeated here.
            TotalRowFirst = DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells("ColTotalTotal").Value.ToString.Trim
            For i As Int16 = StartRow2 To DataGridView1.Rows.Count - 2
                DataGridView1.Rows(i).Cells("ColPercentage").Value = _
                    Math.Round((DataGridView1.Rows(i).Cells("ColTotalTotal").Value * 100) / TotalRowFirst, 2).ToString & " %"
            Next
        End If
        TotalRowFirst = 0 : StartRow2 = 0
        NewMale = 0 : NewFemale = 0
        ReviewMale = 0 : ReviewFemale = 0
        TempVar = Nothing
        DTSub = Nothing
        DA = Nothing
        DS = Nothing
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub
    ''' <summary>
    ''' Appends, and never replaces, one grouped SELECT to SQL, so calling it twice builds a
    ''' two-statement batch. Each result row is a category, instance code and sex with its visit
    ''' count in OPD.
    ''' </summary>
    Sub GenerateReport(ByVal D1 As DateTime, ByVal D2 As DateTime)
        SQL = SQL & _
        "SELECT S.CATEGORY_DESCRIPTION,PD.INSTANCE_CODE,P.SEX,COUNT(*) AS OPD FROM PATIENT_REGISTRATION_MASTER P,PATIENT_REGISTRATION_DETAIL PD,SERVICE_CATEGORY S WHERE P.MR_NO = PD.MR_NO And PD.CATEGORY_CODE = S.CATEGORY_CODE "
        ' The district filter applies only when a specific state is chosen, matching the disabled
        ' district combo under ALL.
        If CmbState.SelectedValue <> "ALL" Then
            SQL = SQL & "AND P.STATE='" & Convert.ToString(CmbState.SelectedValue).Replace("'", "''") & "' "
            If CmbDistrict.SelectedValue <> "ALL" Then
                SQL = SQL & "AND P.DISTRICT='" & Convert.ToString(CmbDistrict.SelectedValue).Replace("'", "''") & "' "
            End If
        End If

        ' Base Hospital keeps visits with no camp code, whether NULL or empty. All Camp uses <>'',
        ' which under SQL comparison also drops NULL codes. Single Camp matches the typed code
        ' exactly. Any other patient type text adds no camp filter.
        If CmbPatientType.Text = "Base Hospital" Then
            SQL = SQL & "AND (PD.camp_code IS NULL OR PD.camp_code='') "
        ElseIf CmbPatientType.Text = "All Camp" Then
            SQL = SQL & "AND PD.camp_code<>'' "
        ElseIf CmbPatientType.Text = "Single Camp" Then
            SQL = SQL & "AND PD.camp_code='" & TxtCampCode.Text.Trim.Replace("'", "''") & "' "
        End If

        If ChkAgeFilter.Checked Then
            ' DATEDIFF(YEAR, ...) counts calendar-year boundaries crossed, not completed years.
            ' For example, birth on 31 Dec and a visit on 1 Jan the next day gives 1.
            ' CInt(Val(...)) ensures only a number is written into the SQL text.
            SQL = SQL & "AND (DATEDIFF(YEAR,P.DATE_OF_BIRTH,PD.VISIT_DATE) BETWEEN " & _
                  CInt(Val(TxtAgefrom.Text)) & " AND " & CInt(Val(TxtAgeTo.Text)) & ") "
        End If

        ' Dates are written as yyyyMMdd literals, and BETWEEN includes both the from and to
        ' dates.
        SQL = SQL & "AND PD.VISIT_DATE BETWEEN '" & D1.Date.ToString("yyyyMMdd") & "' AND '" & D2.Date.ToString("yyyyMMdd") & "' " & _
                    "GROUP BY S.CATEGORY_DESCRIPTION,PD.INSTANCE_CODE,P.SEX " & _
                      " ORDER BY S.CATEGORY_DESCRIPTION,PD.INSTANCE_CODE,P.SEX "
    End Sub

    ''' <summary>
    ''' Returns to the filter tab without clearing the grid; the next submit clears it.
    ''' </summary>
    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedTab = TabPage1
        Me.CancelButton = BtnClose
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' FormName is set before Export is called. The title embeds both dates using the default
        ' Date-to-String conversion for the current culture.
        FormName = "CategorisedOPDReport"
        Export("OPD Report, during the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub CategorisedOPDReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
