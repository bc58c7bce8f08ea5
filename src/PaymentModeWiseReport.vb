' Builds an on-screen payment-mode-wise collection report. On load the form fills two filter
' combos from the database. On request it runs five queries in one batch and pivots the results
' into a grid, with operators as rows and payment modes as columns. The handler puts the batch in
' the shared SQL variable, has DSGlobalRowsLoad fill the shared DSGlobal, and then reads the
' result tables in statement order. Refund and net sections follow the collection section only
' when refunds exist, and later sections find earlier ones by remembered row indexes, so the order
' in which pivot rows are added matters.
Imports System.Data.SqlClient
Imports System.Globalization
Imports CrystalDecisions.CrystalReports.Engine
Public Class PaymentModeWiseReport

    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Two statements go in one batch so that a single Fill returns two tables: table 0 for the
        ' payment-mode combo and table 1 for the operator combo. Each list gets an extra 'ALL'
        ' row, which the report handler treats as no filter. UNION also drops duplicate rows.
        SQL = "SELECT PAYMODE_CODE,DESCRIPTION FROM MODE_OF_PAYMENT WHERE BILL_FLAG='Y' UNION SELECT 'ALL','--- ALL ---' "
        ' The ORDER BY applies to the whole UNION, so the ALL entry is sorted among the operator
        ' names rather than forced to the top.
        SQL &= "SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' 
            UNION 
            SELECT 'ALL','--- ALL ---' 
            ORDER BY OPERATOR_NAME "

        Dim DA As New SqlDataAdapter(SQL, ConSNC)
        Dim DS As New DataSet
        DA.Fill(DS)
        ' The report compares ValueMember codes with 'ALL'. When a single item is chosen, its
        ' DisplayMember text becomes a pivot row or column name.
        CmbPaymentMode.DataSource = DS.Tables(0)
        CmbPaymentMode.DisplayMember = "DESCRIPTION"
        CmbPaymentMode.ValueMember = "PAYMODE_CODE"

        CmbOperatorName.DataSource = DS.Tables(1)
        CmbOperatorName.DisplayMember = "OPERATOR_NAME"
        CmbOperatorName.ValueMember = "OPERATOR_CODE"

        DS = Nothing : DA = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        DataGridView1.DataSource = Nothing
        ' The busy label is shown and the status strip repainted before the long synchronous work,
        ' because the form won't repaint until the handler returns. The label is hidden again only
        ' at the end.
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()

        ' DT collects distinct operator names (pivot rows), DT1 distinct payment mode descriptions
        ' (pivot columns), and DT2 becomes the pivot itself.
        Dim DT As New DataTable
        Dim DT1 As New DataTable
        Dim DTRow As DataRow
        Dim DTRow1 As DataRow
        Dim DT2 As DataTable
        Dim DTRowIndex As Short
        Dim DTRowIndex1 As Short
        Dim TotalQty As Integer
        Dim TotalQty1 As Integer
        Dim TotalQty2 As Integer
        Dim RowTotal As Integer
        Dim RefundRowIndex As Short
        Dim NetAmountRowIndex As Short

        DT.Columns.Add("OPERATOR_NAME")
        DT1.Columns.Add("PAYMENT_MODE")

        ' Table 0 holds the amount collected per operator and payment mode from non-cancelled
        ' bills in the two listed categories, leaving out mode PC008.
        SQL = "SELECT O.OPERATOR_NAME,M.DESCRIPTION AS PAYMENT_MODE,SUM(C.AMOUNT) AS AMOUNT
        FROM CASH_DETAIL_MASTER C,OPERATOR_MASTER O,MODE_OF_PAYMENT M
        WHERE C.USER_CODE=O.OPERATOR_CODE AND C.PAYMENT_MODE=M.PAYMODE_CODE
        AND C.BILL_STATUS<>'CANCEL' AND C.CATEGORY_CODE IN ('CATC001','CATC003')
        AND C.PAYMENT_MODE<>'PC008' "
        ' Filters are appended only when a specific combo item is chosen. Quotes are doubled so
        ' the code stays a single SQL literal.
        If CmbPaymentMode.SelectedValue <> "ALL" Then SQL &= "AND M.PAYMODE_CODE='" & CmbPaymentMode.SelectedValue.ToString.Replace("'", "''") & "' "
        If CmbOperatorName.SelectedValue <> "ALL" Then SQL &= "AND O.OPERATOR_CODE='" & CmbOperatorName.SelectedValue.ToString.Replace("'", "''") & "' "
        SQL &= "AND C.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & "'
        GROUP BY O.OPERATOR_NAME,M.DESCRIPTION
        ORDER BY O.OPERATOR_NAME,M.DESCRIPTION "

        ' Table 1 holds subsidy per operator and mode. The inner DISTINCT collapses the join to
        ' one row per operator, receipt, mode and subsidy amount, so a receipt's subsidy is
        ' counted once even when several cash detail rows share that receipt. The date filter here
        ' uses the payment detail date.
        SQL &= "SELECT S.OPERATOR_NAME,S.DESCRIPTION AS PAYMENT_MODE,SUM(S.SUBSIDY_AMOUNT) AS SUBSIDY_AMOUNT
        FROM(SELECT DISTINCT O.OPERATOR_NAME,CP.RECEIPT_NO,M.DESCRIPTION,CP.SUBSIDY_AMOUNT
        FROM CASH_DETAIL_MASTER C,OPERATOR_MASTER O,CASH_PAYMENT_DETAIL CP,MODE_OF_PAYMENT M
        WHERE C.USER_CODE=O.OPERATOR_CODE AND CP.RECEIPT_NO=C.RECEIPT_NO
        AND C.PAYMENT_MODE<>'PC008' AND C.PAYMENT_MODE=M.PAYMODE_CODE "
        If CmbPaymentMode.SelectedValue <> "ALL" Then SQL &= "AND M.PAYMODE_CODE='" & CmbPaymentMode.SelectedValue.ToString.Replace("'", "''") & "' "
        If CmbOperatorName.SelectedValue <> "ALL" Then SQL &= "AND O.OPERATOR_CODE='" & CmbOperatorName.SelectedValue.ToString.Replace("'", "''") & "' "
        SQL &= "AND C.BILL_STATUS<>'CANCEL' AND C.CATEGORY_CODE IN ('CATC001','CATC003')
        AND CP.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "')S
        GROUP BY S.OPERATOR_NAME,S.DESCRIPTION
        ORDER BY S.OPERATOR_NAME,S.DESCRIPTION "

        ' Table 2 holds refunds per cashier and the mode the refund was paid in. Its upper date
        ' bound is exclusive.
        SQL &= "SELECT O.OPERATOR_NAME,M.DESCRIPTION AS PAYMENT_MODE,SUM(B.REFUND_AMOUNT) AS REFUND_AMOUNT
        FROM BILL_STATUS_MASTER B,OPERATOR_MASTER O,MODE_OF_PAYMENT M
        WHERE B.CASHIER_CODE=O.OPERATOR_CODE AND B.BILL_MODE='REFUND'
        AND B.REFUND_MODE=M.PAYMODE_CODE "
        If CmbPaymentMode.SelectedValue <> "ALL" Then SQL &= "AND M.PAYMODE_CODE='" & CmbPaymentMode.SelectedValue.ToString.Replace("'", "''") & "' "
        If CmbOperatorName.SelectedValue <> "ALL" Then SQL &= "AND O.OPERATOR_CODE='" & CmbOperatorName.SelectedValue.ToString.Replace("'", "''") & "' "
        ' The upper bound is one day past DTP2 and left out, so rows dated during the last selected
        ' day fall inside the range and a row at midnight after it does not.
        SQL &= "AND B.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & (DTP2.Value.AddDays(1)).Date.ToString("MM/dd/yyyy") & "'
        GROUP BY O.OPERATOR_NAME,M.DESCRIPTION
        ORDER BY O.OPERATOR_NAME,M.DESCRIPTION "

        ' Table 3 holds payments split across two modes, summed per operator and mode pair. Only
        ' the operator filter is applied here; the payment-mode filter takes effect later through
        ' the pivot columns. Receipts cancelled within the same date range are left out.
        SQL &= "SELECT O.OPERATOR_NAME,M1.DESCRIPTION AS FIRST_PAYMENT_MODE,M2.DESCRIPTION AS SECOND_PAYMENT_MODE,
        SUM(MM.FIRST_MODE_AMOUNT) AS FIRST_MODE_AMOUNT,SUM(MM.SECOND_MODE_AMOUNT) AS SECOND_MODE_AMOUNT
        FROM MIX_PAYMENT_MODE_DETAIL MM,OPERATOR_MASTER O,MODE_OF_PAYMENT M1,MODE_OF_PAYMENT M2
        WHERE MM.LOGIN_CODE=O.OPERATOR_CODE "
        If CmbOperatorName.SelectedValue <> "ALL" Then SQL &= "AND O.OPERATOR_CODE='" & CmbOperatorName.SelectedValue.ToString.Replace("'", "''") & "' "
        SQL &= "AND MM.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER
        WHERE BILL_MODE='CANCEL' AND DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND DATE < '" & (DTP2.Value.AddDays(1)).Date.ToString("MM/dd/yyyy") & "')
        AND MM.FIRST_PAYMENT_MODE=M1.PAYMODE_CODE AND MM.SECOND_PAYMENT_MODE=M2.PAYMODE_CODE
        AND MM.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND MM.DATE < '" & (DTP2.Value.AddDays(1)).Date.ToString("MM/dd/yyyy") & "'
        GROUP BY O.OPERATOR_NAME,M1.DESCRIPTION,M2.DESCRIPTION
        ORDER BY O.OPERATOR_NAME,M1.DESCRIPTION,M2.DESCRIPTION "

        ' Table 4 holds the description of mode PC008, which names an extra pivot column.
        SQL &= "SELECT DESCRIPTION FROM MODE_OF_PAYMENT WHERE PAYMODE_CODE='PC008' "
        ' DSGlobalRowsLoad runs the whole batch, and the code below reads DSGlobal.Tables(0) to
        ' (4) in the order the statements were appended.
        DSGlobalRowsLoad(ConSNC)

        ' With both filters set, the pivot gets exactly one row and one column, taken from the
        ' combo text. Otherwise names are gathered from the collection, refund and split results,
        ' with Compute COUNT as a duplicate check so each name is added once. Subsidy rows add no
        ' names.
        If CmbOperatorName.SelectedValue <> "ALL" And CmbPaymentMode.SelectedValue <> "ALL" Then
            DT.Rows.Add(CmbOperatorName.Text.Trim)
            DT1.Rows.Add(CmbPaymentMode.Text.Trim)
        Else
            For Each DTRow In DSGlobal.Tables(0).Rows
                Temp = DT.Compute("COUNT(OPERATOR_NAME)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT.Rows.Add(DTRow("OPERATOR_NAME").ToString.Trim)
                Temp = DT1.Compute("COUNT(PAYMENT_MODE)", "PAYMENT_MODE='" & DTRow("PAYMENT_MODE").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT1.Rows.Add(DTRow("PAYMENT_MODE").ToString.Trim)
            Next

            For Each DTRow In DSGlobal.Tables(2).Rows
                Temp = DT.Compute("COUNT(OPERATOR_NAME)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT.Rows.Add(DTRow("OPERATOR_NAME").ToString.Trim)
                Temp = DT1.Compute("COUNT(PAYMENT_MODE)", "PAYMENT_MODE='" & DTRow("PAYMENT_MODE").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT1.Rows.Add(DTRow("PAYMENT_MODE").ToString.Trim)
            Next

            For Each DTRow In DSGlobal.Tables(3).Rows
                Temp = DT.Compute("COUNT(OPERATOR_NAME)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT.Rows.Add(DTRow("OPERATOR_NAME").ToString.Trim)
                ' A split-payment row can add two modes, one for each half of the payment.
                Temp = DT1.Compute("COUNT(PAYMENT_MODE)", "PAYMENT_MODE='" & DTRow("FIRST_PAYMENT_MODE").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT1.Rows.Add(DTRow("FIRST_PAYMENT_MODE").ToString.Trim)
                Temp = DT1.Compute("COUNT(PAYMENT_MODE)", "PAYMENT_MODE='" & DTRow("SECOND_PAYMENT_MODE").ToString.Replace("'", "''") & "'").ToString.Trim
                If Temp = "0" Then DT1.Rows.Add(DTRow("SECOND_PAYMENT_MODE").ToString.Trim)
            Next

            ' A single chosen filter replaces whatever was gathered for that dimension, while the
            ' other dimension can still list several names.
            If CmbPaymentMode.SelectedValue <> "ALL" Then
                DT1.Rows.Clear()
                DT1.Rows.Add(CmbPaymentMode.Text.Trim)
            End If

            If CmbOperatorName.SelectedValue <> "ALL" Then
                DT.Rows.Clear()
                DT.Rows.Add(CmbOperatorName.Text.Trim)
            End If
        End If

        ' The pivot columns are OPERATOR_NAME, one column per mode description, TOTAL_AMOUNT, and
        ' then a column named after the PC008 description unless the selected combo text equals
        ' it.
        DT2 = New DataTable
        DT2.Columns.Add("OPERATOR_NAME")
        For Each DTRow In DT1.Rows
            DT2.Columns.Add(DTRow("PAYMENT_MODE").ToString.Trim)
        Next
        DT2.Columns.Add("TOTAL_AMOUNT")
        If CmbPaymentMode.Text.Trim <> DSGlobal.Tables(4).Rows(0).Item(0).ToString.Trim Then _
        DT2.Columns.Add(DSGlobal.Tables(4).Rows(0).Item(0).ToString.Trim)

        ' Row 0 is a section header, which the grid styling below colours.
        DT2.Rows.Add("--- Total Collection detail")
        For Each DTRow In DT.Rows
            DT2.Rows.Add()
            DT2.Rows(DT2.Rows.Count - 1).Item("OPERATOR_NAME") = DTRow("OPERATOR_NAME").ToString.Trim
            RowTotal = 0
            ' Each cell is the collection plus both halves of split payments in that mode, minus
            ' subsidy. For example, 1000 collected, 200 as the first half of a split and 50
            ' subsidy give 1150. The amounts are held in Integer, so fractional sums are rounded
            ' on assignment.
            For Each DTRow1 In DT1.Rows
                Temp = DSGlobal.Tables(0).Compute("SUM(AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "' AND PAYMENT_MODE='" & DTRow1("PAYMENT_MODE").ToString & "'").ToString.Trim
                TotalQty = IIf(Temp = "", 0, Temp)
                Temp = DSGlobal.Tables(1).Compute("SUM(SUBSIDY_AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "' AND PAYMENT_MODE='" & DTRow1("PAYMENT_MODE").ToString & "'").ToString.Trim
                TotalQty1 = IIf(Temp = "", 0, Temp)
                Temp = DSGlobal.Tables(3).Compute("SUM(FIRST_MODE_AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "' AND FIRST_PAYMENT_MODE='" & DTRow1("PAYMENT_MODE").ToString & "'").ToString.Trim
                Temp = IIf(Temp = "", 0, Temp)
                TotalQty += Temp
                Temp = DSGlobal.Tables(3).Compute("SUM(SECOND_MODE_AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "' AND SECOND_PAYMENT_MODE='" & DTRow1("PAYMENT_MODE").ToString & "'").ToString.Trim
                Temp = IIf(Temp = "", 0, Temp)
                TotalQty += Temp

                DT2.Rows(DT2.Rows.Count - 1).Item(DTRow1("PAYMENT_MODE").ToString.Trim) = TotalQty - TotalQty1
                RowTotal += TotalQty - TotalQty1

            Next
            DT2.Rows(DT2.Rows.Count - 1).Item("TOTAL_AMOUNT") = RowTotal

            ' The PC008 column gets the operator's whole split-payment amount, both halves over
            ' every mode pair. It is not part of TOTAL_AMOUNT.
            Temp = DSGlobal.Tables(3).Compute("SUM(FIRST_MODE_AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "'").ToString.Trim
            TotalQty = IIf(Temp = "", 0, Temp)
            Temp = DSGlobal.Tables(3).Compute("SUM(SECOND_MODE_AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "'").ToString.Trim
            TotalQty = TotalQty + IIf(Temp = "", 0, Temp)
            DT2.Rows(DT2.Rows.Count - 1).Item(DSGlobal.Tables(4).Rows(0).Item(0).ToString.Trim) = TotalQty
        Next

        ' The total row sums each non-name column over all rows so far. The header row and the
        ' still-empty total row count as 0, because blank cells are read as 0.
        DT2.Rows.Add("Total Amount:")
        For Each DTCol As DataColumn In DT2.Columns
            TotalQty = 0
            If DTCol.ColumnName <> "OPERATOR_NAME" Then
                For Each DTRO As DataRow In DT2.Rows
                    Temp = DTRO(DTCol.ColumnName).ToString.Trim
                    TotalQty += IIf(Temp = "", 0, Temp)
                Next
                DT2.Rows(DT2.Rows.Count - 1).Item(DTCol.ColumnName) = TotalQty
            End If
        Next
        ' The grand total feeds the percentage row. For example, a column totalling 1150 out of
        ' 4600 shows "25 %".
        TotalQty = CInt(DT2.Rows(DT2.Rows.Count - 1).Item("TOTAL_AMOUNT").ToString)

        ' The percentage row holds each column's share of the grand total, rounded to two decimals
        ' and stored as text. It includes the PC008 column.
        DT2.Rows.Add()
        For Each DTCol As DataColumn In DT2.Columns
            If DTCol.ColumnName <> "OPERATOR_NAME" And DTCol.ColumnName <> "TOTAL_AMOUNT" Then _
            DT2.Rows(DT2.Rows.Count - 1).Item(DTCol.ColumnName) = _
            Math.Round((DT2.Rows(DT2.Rows.Count - 2).Item(DTCol.ColumnName) * 100) / TotalQty, 2).ToString & " %"
        Next

        ' RefundRowIndex marks the refund header. Later code uses it both to bound searches and to
        ' style rows.
        If DSGlobal.Tables(2).Rows.Count > 0 Then
            DT2.Rows.Add()
            DT2.Rows.Add("--- Total Refund detail")
            RefundRowIndex = DT2.Rows.Count - 1
            For Each DTRow In DT.Rows
                DT2.Rows.Add()
                DT2.Rows(DT2.Rows.Count - 1).Item("OPERATOR_NAME") = DTRow("OPERATOR_NAME").ToString.Trim
                RowTotal = 0
                For Each DTRow1 In DT1.Rows
                    Temp = DSGlobal.Tables(2).Compute("SUM(REFUND_AMOUNT)", "OPERATOR_NAME='" & DTRow("OPERATOR_NAME").ToString & "' AND PAYMENT_MODE='" & DTRow1("PAYMENT_MODE").ToString & "'").ToString.Trim
                    DT2.Rows(DT2.Rows.Count - 1).Item(DTRow1("PAYMENT_MODE").ToString.Trim) = IIf(Temp = "", 0, Temp)
                    RowTotal += IIf(Temp = "", 0, Temp)
                Next
                DT2.Rows(DT2.Rows.Count - 1).Item("TOTAL_AMOUNT") = RowTotal
                ' Operators with no refund in any listed mode are dropped, so the refund section
                ' can be shorter than the collection section.
                If RowTotal = 0 Then DT2.Rows.RemoveAt(DT2.Rows.Count - 1)
            Next

            DT2.Rows.Add("Total Refund Amount:")
            For Each DTCol As DataColumn In DT2.Columns
                TotalQty = 0
                ' The PC008 column is skipped because refund rows never fill it.
                If DTCol.ColumnName <> "OPERATOR_NAME" And DTCol.ColumnName <> DSGlobal.Tables(4).Rows(0).Item(0).ToString.Trim Then
                    ' The loop runs one past the last index and reads the row before each index,
                    ' so it covers the blank spacer, the header, every refund row and the
                    ' still-empty total row. Only the refund rows add anything.
                    For DTRowIndex = 0 To DT2.Rows.Count
                        If DTRowIndex >= RefundRowIndex Then
                            Temp = DT2.Rows(DTRowIndex - 1).Item(DTCol.ColumnName).ToString.Trim
                            TotalQty += IIf(Temp = "", 0, Temp)
                        End If
                    Next
                    DT2.Rows(DT2.Rows.Count - 1).Item(DTCol.ColumnName) = TotalQty
                End If
            Next
        End If

        If DSGlobal.Tables(2).Rows.Count > 0 Then
            DT2.Rows.Add()
            DT2.Rows.Add("--- Net Amount detail")
            NetAmountRowIndex = DT2.Rows.Count - 1
            ' Each net cell, TOTAL_AMOUNT included, is the operator's collection value minus its
            ' refund value in the same column. For example, 1150 collected and 100 refunded give
            ' 1050.
            For Each DTRow In DT.Rows
                DT2.Rows.Add()
                DT2.Rows(DT2.Rows.Count - 1).Item("OPERATOR_NAME") = DTRow("OPERATOR_NAME").ToString.Trim
                For Each DTColumn As DataColumn In DT2.Columns
                    TotalQty = 0 : TotalQty1 = 0
                    If DTColumn.ColumnName <> "OPERATOR_NAME" And _
                       DTColumn.ColumnName <> DSGlobal.Tables(4).Rows(0).Item(0).ToString.Trim Then
                        ' The first match above RefundRowIndex is the operator's collection row.
                        ' The search stops once it reaches the refund header.
                        For DTRowIndex1 = 0 To DT2.Rows.Count - 1
                            If DTRowIndex1 < RefundRowIndex Then
                                If DT2.Rows(DTRowIndex1).Item("OPERATOR_NAME").ToString = DTRow("OPERATOR_NAME").ToString.Trim Then
                                    Temp = DT2.Rows(DTRowIndex1).Item(DTColumn.ColumnName).ToString
                                    TotalQty = IIf(Temp = "", 0, Temp)
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        Next
                        ' The first match from RefundRowIndex on is the operator's refund row. If
                        ' the operator had none, the match is the net row being filled, whose cell
                        ' in this column is still empty and reads as 0.
                        For DTRowIndex = 0 To DT2.Rows.Count - 1
                            If DTRowIndex >= RefundRowIndex Then
                                If DT2.Rows(DTRowIndex).Item("OPERATOR_NAME").ToString = DTRow("OPERATOR_NAME").ToString.Trim Then
                                    Temp = DT2.Rows(DTRowIndex).Item(DTColumn.ColumnName).ToString
                                    TotalQty1 = IIf(Temp = "", 0, Temp)
                                    Exit For
                                End If
                            End If
                        Next
                        DT2.Rows(DT2.Rows.Count - 1).Item(DTColumn.ColumnName) = TotalQty - TotalQty1
                    End If
                Next
            Next

            DT2.Rows.Add("Net Amount:")
            For Each DTCol As DataColumn In DT2.Columns
                TotalQty = 0
                If DTCol.ColumnName <> "OPERATOR_NAME" And DTCol.ColumnName <> DSGlobal.Tables(4).Rows(0).Item(0).ToString.Trim Then
                    ' This uses the same one-past-the-end pattern as the refund total, starting
                    ' from the spacer row before the net header.
                    For DTRowIndex = 0 To DT2.Rows.Count
                        If DTRowIndex >= NetAmountRowIndex Then
                            Temp = DT2.Rows(DTRowIndex - 1).Item(DTCol.ColumnName).ToString.Trim
                            TotalQty += IIf(Temp = "", 0, Temp)
                        End If
                    Next
                    DT2.Rows(DT2.Rows.Count - 1).Item(DTCol.ColumnName) = TotalQty
                End If
            Next
        End If

        DataGridView1.DataSource = DT2
        ' Widths are keyed on header text, which for mode columns is the mode description.
        For Each DTColm As DataGridViewColumn In DataGridView1.Columns
            If DTColm.HeaderText = "OPERATOR_NAME" Then
                DTColm.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                DTColm.Width = 285
            ElseIf DTColm.HeaderText = "CREDIT CARD" Then
                DTColm.Width = 120
            ElseIf DTColm.HeaderText = "CORPORATE CREDIT" Then
                DTColm.Width = 155
            ElseIf DTColm.HeaderText = "TOTAL_AMOUNT" Then
                DTColm.Width = 130
            End If
        Next

        DataGridView1.Rows(0).DefaultCellStyle.BackColor = Color.SkyBlue
        DataGridView1.Rows(0).DefaultCellStyle.ForeColor = Color.Blue
        ' These indexes rely on the fixed layout and on the grid showing exactly DT2's rows. With
        ' refunds, the Total Amount row sits three rows above the refund header, with the
        ' percentage and blank rows in between. Without refunds it is second from last.
        DataGridView1.Rows(IIf(DSGlobal.Tables(2).Rows.Count > 0, RefundRowIndex - 3, DataGridView1.Rows.Count - 2)).DefaultCellStyle.BackColor = Color.LightGray
        DataGridView1.Rows(IIf(DSGlobal.Tables(2).Rows.Count > 0, RefundRowIndex - 3, DataGridView1.Rows.Count - 2)).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(IIf(DSGlobal.Tables(2).Rows.Count > 0, RefundRowIndex - 3, DataGridView1.Rows.Count - 2)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        If DSGlobal.Tables(2).Rows.Count > 0 Then
            DataGridView1.Rows(RefundRowIndex).DefaultCellStyle.BackColor = Color.SkyBlue
            DataGridView1.Rows(RefundRowIndex).DefaultCellStyle.ForeColor = Color.Blue
            ' NetAmountRowIndex - 2 is the Total Refund Amount row, with a blank spacer before the
            ' net header. The last grid row is Net Amount.
            DataGridView1.Rows(NetAmountRowIndex - 2).DefaultCellStyle.BackColor = Color.LightGray
            DataGridView1.Rows(NetAmountRowIndex - 2).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(NetAmountRowIndex - 2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            DataGridView1.Rows(NetAmountRowIndex).DefaultCellStyle.BackColor = Color.SkyBlue
            DataGridView1.Rows(NetAmountRowIndex).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If

        RefundRowIndex = 0 : NetAmountRowIndex = 0
        TotalQty = 0 : TotalQty1 = 0 : TotalQty2 = 0 : RowTotal = 0
        DT2 = Nothing : DT = Nothing : DT1 = Nothing

        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

End Class
