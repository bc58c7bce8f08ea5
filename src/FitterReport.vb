' Shows fitters' optical order work for the date range picked in DTP1 and DTP2, either as a
' summary per fitter with counts and percentage shares or as a detailed order list. On load, one
' two-statement query fills the shop and fitter combo boxes. Submit builds the SQL from the radio
' choice, the dates and the combos, fills the shared DSGlobal through ADPGlobal and switches to
' the second tab. Back returns to the first tab and swaps the Escape button. When Back gains focus
' in summary mode, the appended total row is coloured.
Imports System.Data.SqlClient
Public Class FitterReport
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        DataGridView1.DataSource = Nothing
        DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        If RdbSummaryReport.Checked = True Then
            ' SL_NO and % come back as empty placeholders and are filled in after the fetch.
            ' Counts are grouped by fitter name, and BETWEEN includes both dates.
            SQL = "SELECT '' AS SL_NO,F.FITTER_NAME,COUNT(O.OPTICALSHOP) AS TOTAL_PREPARE_OPTICAL,'' AS '%'
            FROM OPTICAL_SHOP O,FITTER_MASTER F
            WHERE O.FITTER_CODE=F.FITTER_CODE AND O.OD IN ('ORDER','DELIVERY')
            AND O.ORDER_DATE BETWEEN '" & DTP1.Value.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.ToString("MM/dd/yyyy") & "' "
            ' A filter is appended only when its combo is not on "--- ALL ---". The same tests
            ' further down add the matching parameters, so the two sets of checks must stay in
            ' step or the command will name an undefined parameter.
            If CmbOpticalShop.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "And O.OPTICALSHOP=@OPTICALSHOP "
            End If
            If CmbFitter.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "And O.FITTER_CODE=@FITTER_CODE "
            End If
            ' The ascending sort puts the busiest fitter just above the total row added later.
            SQL = SQL & "GROUP BY F.FITTER_NAME
            ORDER BY TOTAL_PREPARE_OPTICAL"
        Else
            SQL = "SELECT O.REG_NO,O.OPTICALSHOP,O.PATIENT_TYPE,O.ORDER_DATE,O.PATIENT_NAME,
            O.GLASS_TYPE,O.GLASS_AMOUNT,O.FRAME_TYPE,O.FRAME_AMOUNT,O.FITTED_TYPE,O.FITTED_AMOUNT,O.ACTUAL_AMOUNT,O.REMARK
            ,F.FITTER_NAME
            FROM OPTICAL_SHOP O,FITTER_MASTER F
            WHERE O.FITTER_CODE=F.FITTER_CODE AND O.OD IN ('ORDER','DELIVERY')
            AND O.ORDER_DATE BETWEEN '" & DTP1.Value.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.ToString("MM/dd/yyyy") & "' "
            If CmbOpticalShop.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "And O.OPTICALSHOP=@OPTICALSHOP "
            End If
            If CmbFitter.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "And O.FITTER_CODE=@FITTER_CODE "
            End If
            SQL = SQL & "ORDER BY O.ORDER_DATE,O.REG_NO"
        End If
        ADPGlobal = New SqlDataAdapter(SQL, ConOptical)
        If CmbOpticalShop.Text.Trim <> "--- ALL ---" Then
            ADPGlobal.SelectCommand.Parameters.AddWithValue("@OPTICALSHOP", CmbOpticalShop.Text.Trim)
        End If
        If CmbFitter.Text.Trim <> "--- ALL ---" Then
            ' The fitter filter sends the selected FITTER_CODE value, while the shop filter sends
            ' the displayed shop text.
            ADPGlobal.SelectCommand.Parameters.AddWithValue("@FITTER_CODE", CmbFitter.SelectedValue.ToString)
        End If
        DSGlobal = New DataSet
        ADPGlobal.Fill(DSGlobal)
        TabControl1.SelectedIndex = 1
        Dim i As Integer = 1
        Dim TOT As Integer = 0
        If RdbSummaryReport.Checked = True Then
            ' The first pass numbers the rows from 1 and sums the counts into TOT. The percentages
            ' need that full total, so they are set in a second pass. For example, counts 3 and 1
            ' give a TOT of 4 and shares of 75 % and 25 %.
            For Each DRow1 As DataRow In DSGlobal.Tables(0).Rows
                DRow1("SL_NO") = i
                TOT = TOT + CInt(DRow1("TOTAL_PREPARE_OPTICAL").ToString)
                i = i + 1
            Next
            For Each DRow2 As DataRow In DSGlobal.Tables(0).Rows
                DRow2("%") = Math.Round((CInt(DRow2("TOTAL_PREPARE_OPTICAL")) * 100) / TOT, 2) & " %"
            Next
            ' The total row goes in last with a blank serial number and percentage.
            ' BtnBack_GotFocus finds it by that last position.
            DSGlobal.Tables(0).Rows.Add("", "TOTAL:", TOT, "")
            DataGridView1.DataSource = DSGlobal.Tables(0)
            DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("FITTER_NAME").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridView1.Columns("FITTER_NAME").Width = 300
            DataGridView1.Columns("TOTAL_PREPARE_OPTICAL").Width = 220
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            LblTotalRecord.Visible = False
        Else
            DataGridView1.DataSource = DSGlobal.Tables(0)
            LblTotalRecord.Text = "Total Records: " & DataGridView1.Rows.Count
            LblTotalRecord.Visible = True
        End If
        i = 0 : TOT = 0
        ' On the results tab Escape closes the form through BtnClose. Back switches Escape to
        ' BtnExit.
        Me.CancelButton = Me.BtnClose
        ' Focusing Back here also triggers BtnBack_GotFocus, which colours the total row right
        ' after each summary is shown.
        BtnBack.Focus()
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        Me.CancelButton = Me.BtnExit
        BtnSubmit.Focus()
    End Sub
    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub
    Private Sub SalesManwiseReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Two statements in one batch fill DS.Tables(0) and DS.Tables(1). The "--- ALL ---" entry
        ' is unioned into each list and sorted among the names. The fitter's 'ALL' code is never
        ' sent as a parameter, because Submit tests the displayed text first.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME "
        SQL = SQL & "SELECT FITTER_CODE,FITTER_NAME FROM FITTER_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT 'ALL','--- ALL ---'
        ORDER BY FITTER_NAME "
        Dim ADP As New SqlDataAdapter(SQL, ConOptical)
        Dim DS As New DataSet
        ADP.Fill(DS)
        CmbOpticalShop.DataSource = DS.Tables(0)
        CmbOpticalShop.DisplayMember = "SHOP_NAME"
        CmbFitter.DataSource = DS.Tables(1)
        CmbFitter.DisplayMember = "FITTER_NAME"
        CmbFitter.ValueMember = "FITTER_CODE"
        DS = Nothing
        ADP = Nothing
    End Sub
    Private Sub BtnBack_GotFocus(sender As Object, e As EventArgs) Handles BtnBack.GotFocus
        If RdbSummaryReport.Checked = True Then
            ' This runs on every focus of Back, so the last grid row is recoloured each time, not
            ' only after Submit.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        End If
    End Sub
End Class
