' Counts follow-up records per operator from SQL Server, shows the counts in a grid with a total
' row and percentage shares, and exports that grid to an Excel workbook. Both Get buttons run the
' same grouped query joining Mr_followup_hdr to OPERATOR_MASTER over the ConSNC connection. One
' filters on VISITDATE and the other on the sysdate column, and each then fills DgvOperatorWise
' and switches to TabPage2. The export reads back whatever the grid currently holds, so it
' reflects the last Get. Excel is driven through COM interop, and its objects are quit and
' released in a Finally block.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Public Class OperatorWiseSurFUP
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the grid for records whose VISITDATE falls between the two F pickers. The grid ends up
    ''' with one row per operator plus a closing Total row.
    ''' </summary>
    Private Sub BtnFGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFGet.Click
        Dim sql As String
        Dim TotRowCount As Integer = 0
        Dim TotRowCount1 As Integer = 0
        Dim SumofAllNos As Integer = 0
        Dim FromDate As Date = DtpFFrom.Value.Date
        Dim ToDate As Date = DtpFTo.Value.Date
        ' BETWEEN includes both ends; both dates are sent as date-only values.
        sql = "Select b.OPERATOR_NAME,count(OPNO) as Nos from Mr_followup_hdr a,OPERATOR_MASTER b where a.VISITDATE between @FromDate And @ToDate And a.USER_CODE=b.OPERATOR_CODE group by OPERATOR_NAME"
        Dim AdapUnits As New SqlClient.SqlDataAdapter(sql, ConSNC)
        AdapUnits.SelectCommand.Parameters.AddWithValue("@FromDate", FromDate.Date)
        AdapUnits.SelectCommand.Parameters.AddWithValue("@ToDate", ToDate.Date)
        Dim DsListUnits As New DataSet
        AdapUnits.SelectCommand.CommandTimeout = 300
        ' CommandTimeout of 300 seconds gives the grouped count time to finish on large tables
        ' before Fill throws.
        AdapUnits.Fill(DsListUnits, "OP")
        TotRowCount = DsListUnits.Tables("OP").Rows.Count
        ' The grid is cleared before the row check, so an empty result leaves the grid blank
        ' rather than showing the previous report.
        DgvOperatorWise.Rows.Clear()
        DgvOperatorWise.Refresh()
        If TotRowCount < 1 Then
            MsgBox("There is no records", MsgBoxStyle.Critical, "Sorry")
            With DsListUnits
                .Reset()
            End With
            DsListUnits = Nothing
        Else
            Dim i As Integer
            ' Adds TotRowCount blank rows in one call, which the loop then fills by index.
            DgvOperatorWise.Rows.Add(TotRowCount)
            For i = 0 To TotRowCount - 1
                With DgvOperatorWise
                    .Rows(i).Cells(0).Value = DsListUnits.Tables("OP").Rows(i).Item("OPERATOR_NAME")
                    .Rows(i).Cells(1).Value = DsListUnits.Tables("OP").Rows(i).Item("Nos")
                    ' TotRowCount1 ends equal to TotRowCount and becomes the index of the Total
                    ' row added just after the loop.
                    TotRowCount1 += 1
                    ' Nos is read late-bound from the DataRow and summed into an Integer, and that
                    ' sum is the divisor for the percentages below.
                    SumofAllNos = SumofAllNos + DsListUnits.Tables("OP").Rows(i).Item("Nos")
                End With
            Next i
            DgvOperatorWise.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvOperatorWise.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvOperatorWise.Rows.Add()
            DgvOperatorWise.Rows(TotRowCount1).Cells(0).Value = "Total"
            DgvOperatorWise.Rows(TotRowCount1).Cells(1).Value = SumofAllNos
            For J As Integer = 0 To TotRowCount - 1
                With DgvOperatorWise
                    ' Percentage share rounded to two places: operator counts 2 and 1 give a sum
                    ' of 3, so the cells read 66.67 and 33.33. SumofAllNos is at least 1 here,
                    ' because each grouped row counts at least one record.
                    .Rows(J).Cells(2).Value = Math.Round(DsListUnits.Tables("OP").Rows(J).Item("Nos") * 100 / (SumofAllNos), 2)
                End With
            Next J
            DgvOperatorWise.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            ' Styles the grid's last row, meant as the Total row, with blue bold text on silver.
            DgvOperatorWise.Rows(DgvOperatorWise.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DgvOperatorWise.Rows(DgvOperatorWise.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            DgvOperatorWise.Rows(DgvOperatorWise.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)
        End If
        ' Switches to the results tab even when nothing was found, with the grid left empty.
        TabControl1.SelectedTab = TabPage2
        AdapUnits.Dispose()
        If DsListUnits IsNot Nothing Then DsListUnits.Dispose()
        AdapUnits = Nothing
        DsListUnits = Nothing
    End Sub
    ''' <summary>
    ''' Same report as the F button, but filtered on the sysdate column using the E pickers.
    ''' </summary>
    Private Sub BtnEGet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEGet.Click
        Dim sql As String
        Dim TotRowCount As Integer = 0
        Dim TotRowCount1 As Integer = 0
        Dim SumofAllNos As Integer = 0
        Dim FromDate As Date = DtpEFrom.Value.Date
        Dim ToDate As Date = DtpETo.Value.Date
        ' A half-open upper bound keeps time-of-day values on the last day: if To is day D, the
        ' query keeps sysdate < D+1 at midnight, so a record at 23:59 on D is still counted.
        Dim sysdate As Date = ToDate.AddDays(+1)
        sql = "Select b.OPERATOR_NAME,count(OPNO) as Nos from Mr_followup_hdr a,OPERATOR_MASTER b where a.sysdate>=@FromDate And a.sysdate<@ToDate And a.USER_CODE=b.OPERATOR_CODE group by OPERATOR_NAME"
        Dim AdapUnits As New SqlClient.SqlDataAdapter(sql, ConSNC)
        AdapUnits.SelectCommand.Parameters.AddWithValue("@FromDate", FromDate.Date)
        AdapUnits.SelectCommand.Parameters.AddWithValue("@ToDate", sysdate.Date)
        Dim DsListUnits As New DataSet
        AdapUnits.SelectCommand.CommandTimeout = 300
        AdapUnits.Fill(DsListUnits, "OP")
        TotRowCount = DsListUnits.Tables("OP").Rows.Count
        DgvOperatorWise.Rows.Clear()
        DgvOperatorWise.Refresh()
        If TotRowCount < 1 Then
            MsgBox("There is no records", MsgBoxStyle.Critical, "Sorry")
            With DsListUnits
                .Reset()
            End With
            DsListUnits = Nothing
        Else
            Dim i As Integer
            DgvOperatorWise.Rows.Add(TotRowCount)
            For i = 0 To TotRowCount - 1
                With DgvOperatorWise
                    .Rows(i).Cells(0).Value = DsListUnits.Tables("OP").Rows(i).Item("OPERATOR_NAME")
                    .Rows(i).Cells(1).Value = DsListUnits.Tables("OP").Rows(i).Item("Nos")
                    TotRowCount1 += 1
                    SumofAllNos = SumofAllNos + DsListUnits.Tables("OP").Rows(i).Item("Nos")
                End With
            Next i
            DgvOperatorWise.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvOperatorWise.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvOperatorWise.Rows.Add()
            DgvOperatorWise.Rows(TotRowCount1).Cells(0).Value = "Total"
            DgvOperatorWise.Rows(TotRowCount1).Cells(1).Value = SumofAllNos
            For J As Integer = 0 To TotRowCount - 1
                With DgvOperatorWise
                    .Rows(J).Cells(2).Value = Math.Round(DsListUnits.Tables("OP").Rows(J).Item("Nos") * 100 / (SumofAllNos), 2)
                End With
            Next J
            DgvOperatorWise.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
            DgvOperatorWise.Rows(DgvOperatorWise.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DgvOperatorWise.Rows(DgvOperatorWise.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            DgvOperatorWise.Rows(DgvOperatorWise.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)
        End If
        TabControl1.SelectedTab = TabPage2
        AdapUnits.Dispose()
        If DsListUnits IsNot Nothing Then DsListUnits.Dispose()
        AdapUnits = Nothing
        DsListUnits = Nothing
    End Sub
    Private Sub OperatorWiseSurFUP_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Both date ranges start as today only, because the Get handlers take .Date from each
        ' picker.
        DtpFFrom.Value = Now()
        DtpFTo.Value = Now()
        DtpEFrom.Value = Now()
        DtpETo.Value = Now()
    End Sub
    Private Sub OperatorWiseSurFUP_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Maximised in Shown rather than Load, so it applies once the form is first displayed.
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub BtnBack_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub BtnBack_Click_1(sender As Object, e As EventArgs)
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Releases the runtime wrapper of a COM object so the Excel process can exit. GC.Collect in
    ''' Finally runs whether or not the release threw.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            If Runtime.InteropServices.Marshal.IsComObject(obj) Then Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
            MessageBox.Show("Exception Occured while releasing object " + ex.ToString())
        Finally
            GC.Collect()
        End Try
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub BtnBack_Click_2(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Returns to the criteria tab and makes Esc trigger BtnClose through the form's
        ' CancelButton.
        TabControl1.SelectedTab = TabPage1
        CancelButton = BtnClose
    End Sub

    Private Sub BtnExport_Click_1(sender As Object, e As EventArgs) Handles BtnExport.Click
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Title = "Save Report In Excel Formate"
        saveFileDialog1.Filter = "Excel Workbook (*.xlsx)|*.xlsx|Excel 97-2009 Workbook (*.xls)|*.xls"
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim Missing As Object = Reflection.Missing.Value
            Dim rowno As Integer = 1
            Dim xlexcel As Excel.Application
            Dim xlWorkBook As Excel.Workbook
            Dim xlWorkSheet As Excel.Worksheet
            ' Excel is started before the Try, so the Finally block can always call Quit on it.
            xlexcel = New Excel.Application
            Try
            xlWorkBook = xlexcel.Workbooks.Add(Missing)
            xlWorkSheet = xlWorkBook.Sheets("sheet1")
            ' Rows 1 and 2 hold the title lines and row 3 the grid headers, which is why the
            ' formatting below addresses A1:C1, A2:C2 and A3:C3.
            xlWorkSheet.Cells(rowno, 1) = "Sample Eye Hospital"
            rowno = rowno + 1
            xlWorkSheet.Cells(rowno, 1) = "Operator Wise Surgical Followup Entry Report"
            rowno = rowno + 1
            For j As Int16 = 0 To DgvOperatorWise.Columns.Count - 1
                xlWorkSheet.Cells(rowno, j + 1) = DgvOperatorWise.Columns(j).HeaderText
            Next j
            rowno = rowno + 1
            ' Stops at RowCount - 2, so the grid's last row is not written.
            For i As Int16 = 0 To DgvOperatorWise.RowCount - 2
                For j As Int16 = 0 To DgvOperatorWise.ColumnCount - 1
                    xlWorkSheet.Cells(rowno, j + 1) = DgvOperatorWise(j, i).Value.ToString
                Next j
                rowno = rowno + 1
            Next i
            ' Leaves rowno one past the last data row, and the font-size range A4:C{rowno} reaches
            ' that row.
            rowno = rowno + 1
            xlWorkSheet.Range("A1:C1").Font.Bold = True
            xlWorkSheet.Range("A1:C1").Font.Size = 14
            xlWorkSheet.Range("A2:C2").Font.Bold = True
            xlWorkSheet.Range("A2:C2").Font.Size = 11
            xlWorkSheet.Range("A3:C3").Font.Bold = True
            xlWorkSheet.Range("A1:C1").MergeCells = True
            xlWorkSheet.Range("A4:C" & rowno.ToString).Font.Size = 10
            For j As Int16 = 1 To DgvOperatorWise.ColumnCount
                ' Converts grid column pixel widths to Excel widths by dividing by 7, so a
                ' 140-pixel column becomes width 20. Excel columns are 1-based while grid columns
                ' are 0-based.
                xlWorkSheet.Columns(j).COLUMNWIDTH = DgvOperatorWise.Columns(j - 1).Width / 7
            Next j
            ' The format comes from the chosen extension after lowercasing: "Report.XLS" gives
            ' ".xls" and saves as xlExcel8. Any other extension, including .xlsx, saves as
            ' xlOpenXMLWorkbook.
            xlWorkBook.SaveAs(FileName:=saveFileDialog1.FileName, FileFormat:=If(IO.Path.GetExtension(saveFileDialog1.FileName).ToLower() = ".xls", Excel.XlFileFormat.xlExcel8, Excel.XlFileFormat.xlOpenXMLWorkbook))
            xlWorkBook.Close(True, Missing, Missing)
            Finally
            ' DisplayAlerts is turned off before Quit so Excel shows no prompt while closing. The
            ' worksheet, workbook and application are then released in that order, even if the
            ' export threw.
            xlexcel.DisplayAlerts = False
            xlexcel.Quit()
            saveFileDialog1 = Nothing
            If xlWorkSheet IsNot Nothing Then releaseObject(xlWorkSheet)
            If xlWorkBook IsNot Nothing Then releaseObject(xlWorkBook)
            releaseObject(xlexcel)
            End Try
            ' The success message is shown only when the Try block completed, because an exception
            ' skips past it after Finally runs.
            MessageBox.Show("File exported successfully", "Successfully exported !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub BtnClose_Click_1(sender As Object, e As EventArgs)
    End Sub

    Private Sub BtnClose_Click_2(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
