' Searches patient registrations by name, relative, city, district, contact number, admission
' status, MR/IPA number or visit date, and shows the matches in a grid. The Generate button builds
' one SELECT by adding table joins and AND clauses for whichever mode and fields are set, passing
' typed text as SQL parameters. After a search, SubFilterValue refills the name, relative,
' district, city and contact-number combo boxes with the distinct values found, so a second search
' can narrow within them. All four mode radio buttons route to one handler that enables only the
' panels that mode uses, and the detail and location actions open modal forms for the current row.
Imports EVTELIO_By_IT_Dept.Module1
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Reflection.Missing
Public Class PatientTracking
    ''' <summary>
    ''' Holds the latest search result; SubFilterValue reads DSRecords.Tables(0), so it is only
    ''' called after Generate has filled it.
    ''' </summary>
    Dim ADPRecords As SqlDataAdapter
    Dim DSRecords As DataSet
    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CmbPatientType.SelectedIndex = 0
        ' Adds a "-- ALL --" row to the district names; the generate handler skips the district
        ' condition only when the box text is exactly that string.
        SQL = "SELECT DISTINCT DISTRICT_NAME FROM DISTRICT_MASTER UNION ALL SELECT '-- ALL --' ORDER BY DISTRICT_NAME"
        Dim ADPDistrict As New SqlDataAdapter(SQL, ConSNC)
        Dim DSDistrict As New DataSet
        ADPDistrict.Fill(DSDistrict, "DISTRICT")
        CmbDistrict.Items.Clear()
        For Each dr As DataRow In DSDistrict.Tables(0).Rows
            CmbDistrict.Items.Add(dr("DISTRICT_NAME"))
        Next
        CmbDistrict.SelectedIndex = 0
        ' This handler is also called from BtnClear to reload the full district list after
        ' SubFilterValue has narrowed it.
        DSDistrict = Nothing
        ADPDistrict = Nothing
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerateReport_Click(sender As Object, e As EventArgs) Handles BtnGenerateReport.Click
        ' In All Patients mode, at least one of name, relative or contact number is required; city
        ' or district alone are not accepted.
        If RdbAllPatient.Checked = True And CmbPatientName.Text.Trim = "" And
            CmbNOK.Text.Trim = "" And CmbCellNo.Text.Trim = "" Then
            MessageBox.Show("Plz. Enter Patient Name or Relative name or Cell No." & vbCrLf &
                            "                        or                          " & vbCrLf &
                            "              Select Admitted Patient               " & vbCrLf &
                            "                        or                          " & vbCrLf &
                            "    Select Registration/follow-up date wise", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf RdbMRNo_IPANo.Checked = True And TxtIPANo.Text.Trim = "" And TxtMRNo.Text.Trim = "" Then
            MessageBox.Show("Plz. Enter MR No. or IPA No. !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMRNo.Focus()
        Else
            ' The query runs on the UI thread, so the strip is refreshed to paint the working
            ' label before Fill blocks.
            MDIEHMS.TSSLblWorking.Visible = True
            MDIEHMS.StatusStrip.Refresh()
            Dim SqlParams As New List(Of SqlParameter)
            ' DISTINCT is used only in visit-date mode, because joining
            ' PATIENT_REGISTRATION_DETAIL yields one row per visit; a patient with three visits in
            ' range would otherwise appear three times. DATEDIFF(YEAR) counts year boundaries, so
            ' someone born in December shows age 1 the next January. CELL_NO is the POLICE_STATION
            ' column.
            SQL = "SELECT " & IIf(RdbRegFollowupDateFilter.Checked = True, "DISTINCT", "") &
            " P.PATIENT_NAME,P.NEXT_OF_KIN,CAST(DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS VARCHAR)+'/'+P.SEX AS 'AGE/SEX',P.DOOR,P.STREET_LOCALITY AS STREET,P.TOWN_CITY AS CITY,D.DISTRICT_NAME,P.POLICE_STATION AS CELL_NO,P.MR_NO " &
            "FROM PATIENT_REGISTRATION_MASTER P,DISTRICT_MASTER D"
            ' Comma join with no condition yet; I.MR_NO=P.MR_NO is added later in the admitted or
            ' IPA branch.
            If RdbAdmittedPatient.Checked = True Or (RdbMRNo_IPANo.Checked = True And TxtIPANo.Text.Trim <> "") Then
                SQL &= ",IP_ADMISSION I"
            End If
            If RdbRegFollowupDateFilter.Checked Then
                SQL &= ",PATIENT_REGISTRATION_DETAIL PD"
            End If
            SQL &= " WHERE P.DISTRICT=D.DISTRICT_CODE "
            ' Pay and Free patients are told apart by the MR_NO prefix P or F; any other type text
            ' adds no condition.
            If CmbPatientType.Text = "Pay" Then
                SQL &= "AND P.MR_NO LIKE 'P%' "
            ElseIf CmbPatientType.Text = "Free" Then
                SQL &= "AND P.MR_NO LIKE 'F%' "
            End If
            If CmbPatientName.Text.Trim <> "" Then
                ' Prefix match: a name of "Ram" matches "Ramesh" and "Rama", since '%' is appended
                ' to the parameter inside SQL.
                SQL &= "AND P.PATIENT_NAME LIKE @PatientName + '%' "
                SqlParams.Add(New SqlParameter("@PatientName", CmbPatientName.Text))
            End If
            If CmbNOK.Text.Trim <> "" Then
                SQL &= "AND P.NEXT_OF_KIN LIKE @NextOfKin + '%' "
                SqlParams.Add(New SqlParameter("@NextOfKin", CmbNOK.Text))
            End If
            If CmbCity.Text.Trim <> "" Then
                SQL &= "AND P.TOWN_CITY LIKE @City + '%' "
                SqlParams.Add(New SqlParameter("@City", CmbCity.Text))
            End If
            ' District uses exact equality, unlike the prefix matches on the other text fields.
            If CmbDistrict.Text.Trim <> "-- ALL --" Then
                SQL &= "AND D.DISTRICT_NAME=@DistrictName "
                SqlParams.Add(New SqlParameter("@DistrictName", CmbDistrict.Text))
            End If
            If CmbCellNo.Text.Trim <> "" Then
                SQL &= "AND P.POLICE_STATION LIKE @CellNo + '%' "
                SqlParams.Add(New SqlParameter("@CellNo", CmbCellNo.Text))
            End If
            If RdbAdmittedPatient.Checked = True Then
                SQL &= "AND I.DISCHARGE_STATUS='ADM' AND I.MR_NO=P.MR_NO "
            End If
            ' MR No. and IPA No. may both be given; both conditions then apply together.
            If RdbMRNo_IPANo.Checked = True Then
                If TxtMRNo.Text.Trim <> "" Then
                    SQL &= "AND P.MR_NO=@MRNo "
                    SqlParams.Add(New SqlParameter("@MRNo", TxtMRNo.Text.Trim))
                End If
                If TxtIPANo.Text.Trim <> "" Then
                    SQL &= "AND I.MR_NO=P.MR_NO AND I.IPA_NO=@IPANo "
                    SqlParams.Add(New SqlParameter("@IPANo", TxtIPANo.Text.Trim))
                End If
            End If
            If ChkAdmissionDateFilter.Checked = True Then
                ' The end bound is the day after DTP2 with a strict "<", so the whole last day is
                ' included; choosing the same day in both pickers covers that day from midnight to
                ' midnight.
                SQL &= "AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") &
                       "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "
            End If
            If RdbRegFollowupDateFilter.Checked = True Then
                ' BETWEEN on date-only values includes both end dates.
                SQL &= "AND P.MR_NO=PD.MR_NO AND PD.VISIT_DATE BETWEEN '" & DTP3.Value.Date.ToString("MM/dd/yyyy") &
                        "' AND '" & DTP4.Value.Date.ToString("MM/dd/yyyy") & "' "
            End If
            SQL &= "ORDER BY P.PATIENT_NAME"

            ' Parameters collected above are attached here in one step; the timeout of 300 seconds
            ' allows slow searches over wide ranges.
            ADPRecords = New SqlClient.SqlDataAdapter(SQL, ConSNC)
            ADPRecords.SelectCommand.Parameters.AddRange(SqlParams.ToArray())
            DSRecords = New DataSet
            DSRecords.Clear()
            ADPRecords.SelectCommand.CommandTimeout = 300
            ADPRecords.Fill(DSRecords, "RECORDS")
            DataGridView1.DataSource = DSRecords.Tables(0)
            ' Widths are set by column name, so each name must match an alias in the SELECT or the
            ' lookup returns Nothing and setting Width throws.
            DataGridView1.Columns("PATIENT_NAME").Width = 180
            DataGridView1.Columns("NEXT_OF_KIN").Width = 180
            DataGridView1.Columns("AGE/SEX").Width = 60
            DataGridView1.Columns("DOOR").Width = 180
            DataGridView1.Columns("STREET").Width = 120
            DataGridView1.Columns("CITY").Width = 120
            DataGridView1.Columns("DISTRICT_NAME").Width = 120
            LblMessage.Text = CStr(DSRecords.Tables(0).Rows.Count) & " Records founded !"
            LblMessage.Visible = True
            MDIEHMS.TSSLblWorking.Visible = False

            ' The narrowing group and its refilled lists are offered only when the search returned
            ' rows.
            If DataGridView1.RowCount > 0 Then
                GrpFilter.Visible = True
                SubFilterValue()
            Else
                GrpFilter.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each DefaultView.ToTable(True, column) returns the distinct values of one result column,
    ''' which replace that combo box's items. The district list is rebuilt with "-- ALL --" first
    ''' and the previous text restored, so a following Generate applies the same district filter.
    ''' </summary>
    Public Sub SubFilterValue()

        'Pt Name
        Dim dt As DataTable = DSRecords.Tables(0).DefaultView.ToTable(True, "PATIENT_NAME")
        CmbPatientName.Items.Clear()
        For Each dr As DataRow In dt.Rows
            CmbPatientName.Items.Add(dr("PATIENT_NAME"))
        Next

        'Next of Kin
        dt = DSRecords.Tables(0).DefaultView.ToTable(True, "NEXT_OF_KIN")
        CmbNOK.Items.Clear()
        For Each dr As DataRow In dt.Rows
            CmbNOK.Items.Add(dr("NEXT_OF_KIN"))
        Next

        'District
        dt = DSRecords.Tables(0).DefaultView.ToTable(True, "DISTRICT_NAME")
        Dim district As String = CmbDistrict.Text
        CmbDistrict.Items.Clear()
        CmbDistrict.Items.Add("-- ALL --")
        For Each dr As DataRow In dt.Rows
            CmbDistrict.Items.Add(dr("DISTRICT_NAME"))
        Next
        CmbDistrict.Text = district
        district = Nothing

        'City
        dt = DSRecords.Tables(0).DefaultView.ToTable(True, "CITY")
        CmbCity.Items.Clear()
        For Each dr As DataRow In dt.Rows
            CmbCity.Items.Add(dr("CITY"))
        Next

        'Cell No
        dt = DSRecords.Tables(0).DefaultView.ToTable(True, "CELL_NO")
        CmbCellNo.Items.Clear()
        For Each dr As DataRow In dt.Rows
            CmbCellNo.Items.Add(dr("CELL_NO"))
        Next
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Shared by all four mode buttons; it checks which one is checked instead of using sender.
    ''' Leaving Admitted mode unchecks the admission date box, so its I.ADMISSION_DATE condition is
    ''' not appended in modes that do not join IP_ADMISSION.
    ''' </summary>
    Private Sub RdbAdmittedPatient_CheckedChanged(sender As Object, e As EventArgs) Handles RdbAdmittedPatient.CheckedChanged
        TxtIPANo.Clear()
        TxtMRNo.Clear()
        If RdbAllPatient.Checked = True Then
            ChkAdmissionDateFilter.Checked = False
            ChkAdmissionDateFilter.Enabled = False
            PnlRegFollowupDate.Enabled = False
            PnlMRNoIPANo.Enabled = False
        ElseIf RdbAdmittedPatient.Checked = True Then
            ChkAdmissionDateFilter.Enabled = True
            PnlRegFollowupDate.Enabled = False
            PnlMRNoIPANo.Enabled = False
        ElseIf RdbRegFollowupDateFilter.Checked Then
            ChkAdmissionDateFilter.Enabled = False
            ChkAdmissionDateFilter.Checked = False
            PnlRegFollowupDate.Enabled = True
            PnlMRNoIPANo.Enabled = False
        ElseIf RdbMRNo_IPANo.Checked Then
            ChkAdmissionDateFilter.Enabled = False
            ChkAdmissionDateFilter.Checked = False
            PnlRegFollowupDate.Enabled = False
            PnlMRNoIPANo.Enabled = True
        End If
    End Sub

    Private Sub ChkAdmissionDateFilter_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAdmissionDateFilter.CheckedChanged
        ' The date pickers for admission range are usable only while the checkbox is ticked.
        If ChkAdmissionDateFilter.Checked = True Then
            PnlAdmissionDate.Enabled = True
        Else
            PnlAdmissionDate.Enabled = False
        End If
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        TxtMRNo.Clear()
        TxtIPANo.Clear()
        CmbPatientName.Text = ""
        CmbNOK.Text = ""
        CmbCity.Text = ""
        CmbDistrict.Text = "-- ALL --"
        CmbCellNo.Text = ""
        ' Checking All Patients raises the mode handler, which disables the other panels and
        ' clears MR/IPA.
        RdbAllPatient.Checked = True
        DataGridView1.DataSource = Nothing
        LblMessage.Visible = False
        ChkAdmissionDateFilter.Checked = False
        CmbPatientName.DataSource = Nothing
        CmbNOK.DataSource = Nothing
        CmbCity.DataSource = Nothing
        CmbCellNo.DataSource = Nothing
        ' Reloads every district from the database, replacing the list SubFilterValue narrowed to
        ' the last result.
        CategorywiseAdmissionReport_Load(New Object, New EventArgs)
        CmbPatientName.Items.Clear()
        CmbNOK.Items.Clear()
        CmbCity.Items.Clear()
        CmbCellNo.Items.Clear()
        GrpFilter.Visible = False
    End Sub

    Private Sub BtnDetail_Click(sender As Object, e As EventArgs) Handles BtnDetail.Click
        If DataGridView1.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Disposing the default form instance makes the next access create a fresh one, so no text
        ' from an earlier opening remains.
        PatientDetail.Dispose()
        PatientDetail.TxtMrNo.Text = DataGridView1.CurrentRow.Cells("MR_NO").Value.ToString.Trim
        PatientDetail.TxtPatientName.Text = DataGridView1.CurrentRow.Cells("PATIENT_NAME").Value.ToString.Trim
        PatientDetail.TxtNOK.Text = DataGridView1.CurrentRow.Cells("NEXT_OF_KIN").Value.ToString.Trim
        ' The IPA number is passed only when typed in this form; the grid has no IPA column.
        If TxtIPANo.Text.Trim <> "" Then
            PatientDetail.TxtIPANo.Text = TxtIPANo.Text.Trim
        End If
        PatientDetail.ShowDialog()
    End Sub

    Private Sub BtnTrackLocation_Click(sender As Object, e As EventArgs) Handles BtnTrackLocation.Click
        ' Opens a fresh location form; no data from the selected row is handed to it.
        TrackPatientLocation.Dispose()
        TrackPatientLocation.ShowDialog()
    End Sub

    Private Sub RdbAllPatient_CheckedChanged(sender As Object, e As EventArgs) Handles RdbAllPatient.CheckedChanged
        RdbAdmittedPatient_CheckedChanged(New Object, New EventArgs)
    End Sub

    Private Sub RdbRegFollowupDateFilter_CheckedChanged(sender As Object, e As EventArgs) Handles RdbRegFollowupDateFilter.CheckedChanged
        RdbAdmittedPatient_CheckedChanged(New Object, New EventArgs)
    End Sub

    Private Sub RdbMRNo_IPANo_CheckedChanged(sender As Object, e As EventArgs) Handles RdbMRNo_IPANo.CheckedChanged
        RdbAdmittedPatient_CheckedChanged(New Object, New EventArgs)
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Menu items are disabled on an empty grid; BtnDetail_Click also returns early when no row
        ' is current.
        If DataGridView1.RowCount = 0 Then
            CMIGetPatientDetail.Enabled = False
            CMITrackPatientLocation.Enabled = False
        Else
            CMIGetPatientDetail.Enabled = True
            CMITrackPatientLocation.Enabled = True
        End If
    End Sub

    Private Sub CMIGetPatientDetail_Click(sender As Object, e As EventArgs) Handles CMIGetPatientDetail.Click
        BtnDetail_Click(New Object, New EventArgs)
    End Sub

    Private Sub CMITrackPatientLocation_Click(sender As Object, e As EventArgs) Handles CMITrackPatientLocation.Click
        BtnTrackLocation_Click(New Object, New EventArgs)
    End Sub

    ''' <summary>
    ''' Double-clicking a cell opens the detail form for the grid's current row.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        BtnDetail_Click(New Object, New EventArgs)
    End Sub
End Class
