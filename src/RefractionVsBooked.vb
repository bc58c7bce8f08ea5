' Builds a per-technician report for the date range in DTP1 and DTP2: how many distinct patients
' each technician refracted, and how many of those patients also appear in the optical shop table.
' It can then export the grid to an Excel workbook. BtnExecute_Click runs two queries, binds the
' first result to DataGridView1, merges the second result into it by technician name, and fills
' the percentage columns and the total row. BtnExport_Click reads only what the grid currently
' shows, and BtnExecute_Click makes the export button visible once the grid is filled. Excel COM
' objects are freed through releaseObject.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Public Class RefractionVsBooked

    Private Sub RefractionVsBooked_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub RefractionVsBooked_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Maximizing in Shown rather than Load applies the state after the form has first been
        ' displayed.
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub BtmClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtmClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExecute_Click(sender As Object, e As EventArgs) Handles BtnExecute.Click
        ' Refresh repaints the status strip now, because the queries below run synchronously and
        ' block painting until they finish.
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        Dim GrandTotalRef As Integer = 0
        Dim GrandTotalBook As Integer = 0

        Dim DS As New DataSet
        DS.Clear()

        ' Returns one row per technician with distinct patient counts, plus a '---Grand Total' row
        ' of zeros from the UNION. The later code treats row 0 as that total row, so it relies on
        ' the ORDER BY putting it first. The '0' placeholders reserve the percentage and booking
        ' columns so the grid can be filled in place.
        SQL = "SELECT T.OPTHALMIC_TECHNICIAN_NAME,COUNT(distinct a.MR_NO) AS TOTAL_REFRACTION,'0' AS REFRACTED ,'0' as TOTAL_BOOKING,'0' as BOOKED" _
              & vbCrLf & "                FROM GLASS_PRESCRIPTION_NO G,PATIENT_ADVICE_DETAIL A,OPTHALMIC_TECHNICIAN_MASTER T " _
              & vbCrLf & "                WHERE G.SL_NO=A.SL_NO AND T.OPTHALMIC_TECHNICIAN_CODE=G.OPTH_TECH_CODE And A.ADVICE_DATE BETWEEN @FromDate AND @ToDate GROUP BY T.OPTHALMIC_TECHNICIAN_NAME UNION All Select '---Grand Total','0','0','0','0' ORDER BY T.OPTHALMIC_TECHNICIAN_NAME"

        Dim da As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ' .Date drops the time, so BETWEEN covers midnight of DTP1's day through midnight of
        ' DTP2's day, both ends inclusive.
        da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        da.Fill(DS, "Advice")

        DataGridView1.DataSource = DS
        DataGridView1.DataMember = "Advice"

        ' Headers are renamed, but the code below still reaches the same columns by position: 0
        ' name, 1 refracted, 2 percent, 3 booked, 4 percent.
        DataGridView1.Columns("OPTHALMIC_TECHNICIAN_NAME").HeaderText = "TECHNICIAN_NAME"
        DataGridView1.Columns("OPTHALMIC_TECHNICIAN_NAME").Width = 250

        DataGridView1.Columns("TOTAL_REFRACTION").HeaderText = "REFRACTED"
        DataGridView1.Columns("TOTAL_REFRACTION").Width = 80
        DataGridView1.Columns("TOTAL_REFRACTION").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("REFRACTED").HeaderText = "%"
        DataGridView1.Columns("REFRACTED").Width = 80
        DataGridView1.Columns("REFRACTED").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("TOTAL_BOOKING").HeaderText = "BOOKED"
        DataGridView1.Columns("TOTAL_BOOKING").Width = 80
        DataGridView1.Columns("TOTAL_BOOKING").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("BOOKED").HeaderText = "%"
        DataGridView1.Columns("BOOKED").Width = 80
        DataGridView1.Columns("BOOKED").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Font = New Font("Times New Roman", 8, FontStyle.Regular)

        Dim DS2 As New DataSet
        DS2.Clear()
        ' Counts, per technician, the distinct advised patients whose MR_NO matches a REG_NO in
        ' the optical shop table of the other database.
        SQL = "SELECT T.OPTHALMIC_TECHNICIAN_NAME,COUNT(distinct o.REG_NO) AS TOTAL_DISPENCED" _
              & vbCrLf & "                FROM GLASS_PRESCRIPTION_NO G,PATIENT_ADVICE_DETAIL A,OPTHALMIC_TECHNICIAN_MASTER T,optical.dbo.OPTICAL_SHOP O" _
              & vbCrLf & "                WHERE G.SL_NO=A.SL_NO AND T.OPTHALMIC_TECHNICIAN_CODE=G.OPTH_TECH_CODE AND A.ADVICE_DATE BETWEEN @FromDate AND @ToDate and a.MR_NO=o.REG_NO GROUP BY T.OPTHALMIC_TECHNICIAN_NAME ORDER BY T.OPTHALMIC_TECHNICIAN_NAME"

        Dim da1 As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        da1.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        da1.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        da1.Fill(DS2, "Booked")

        ' Booked counts are copied into column 3 by comparing trimmed technician names. A
        ' technician with no match keeps the placeholder '0', and every grid row with an equal
        ' name receives the value.
        With DS2
            For i As Integer = 0 To .Tables("Booked").Rows.Count - 1
                For J As Integer = 0 To DataGridView1.Rows.Count - 1
                    If .Tables("Booked").Rows(i).Item(0).ToString.Trim = DataGridView1.Rows(J).Cells(0).Value.ToString.Trim Then
                        DataGridView1.Rows(J).Cells(3).Value = .Tables("Booked").Rows(i).Item(1).ToString
                    End If
                Next
            Next
        End With
        ' The total row still holds zeros here, so it adds nothing to either sum.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            GrandTotalRef += Val(DataGridView1.Rows(i).Cells(1).Value)
            GrandTotalBook += Val(DataGridView1.Rows(i).Cells(3).Value)
        Next
        ' Column 2 is a technician's share of all refractions, and column 4 is that technician's
        ' bookings as a share of their own refractions. For example, 40 refracted out of 200 gives
        ' 20, and 10 booked out of 40 gives 25.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).Cells(2).Value = Math.Round(DataGridView1.Rows(i).Cells(1).Value * 100 / (GrandTotalRef), 2)
            DataGridView1.Rows(i).Cells(4).Value = Math.Round(DataGridView1.Rows(i).Cells(3).Value * 100 / (DataGridView1.Rows(i).Cells(1).Value), 2)
        Next
        ' Row 0's values from the loop are replaced with the totals. Its first percentage is
        ' always 100, and its second is overall bookings per refraction.
        DataGridView1.Rows(0).Cells(1).Value = GrandTotalRef
        DataGridView1.Rows(0).Cells(3).Value = GrandTotalBook
        DataGridView1.Rows(0).Cells(2).Value = Math.Round(GrandTotalRef * 100 / GrandTotalRef, 2)
        DataGridView1.Rows(0).Cells(4).Value = Math.Round(GrandTotalBook * 100 / GrandTotalRef, 2)


        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        ' Row 0 gets its own colours so the total row stands apart from the alternating beige
        ' rows.
        DataGridView1.Rows(0).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(0).DefaultCellStyle.BackColor = Color.Silver

        OpticalMDI.TSSMProcessing.Visible = False
        BtnExport.Visible = True
        BtnExport.Focus()
        ' The grid stays bound to DS after this call, so the table data remains visible.
        DS.Dispose()
        DS2.Dispose()
        da.Dispose()
        da1.Dispose()
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        Dim i As Short
        Dim j As Short
        Dim m_objSaveFileDlg As New SaveFileDialog
        With m_objSaveFileDlg
            .Title = "Save Report In Excel Formate"
            ' The filter offers .xlsx first; the chosen extension later decides the save format.
            .Filter = "Excel Workbook (*.xlsx)|*.xlsx|Excel 97-2009 Workbook (*.xls)|*.xls"
        End With
        If (m_objSaveFileDlg.ShowDialog = DialogResult.OK) Then
            Dim xlApp As Excel.Application
            Dim xlWorkBook As Excel.Workbook = Nothing
            Dim xlWorkSheet As Excel.Worksheet = Nothing
            Dim misValue As Object = System.Reflection.Missing.Value
            ' RowCount is the next worksheet row to write: titles take rows 1 and 2, headers row
            ' 3, and data starts at row 4.
            Dim RowCount As Integer = 1

            '*****************
            xlApp = New Excel.Application
            Try
            xlWorkBook = xlApp.Workbooks.Add(misValue)
            ' The sheet is looked up by name in the new workbook.
            xlWorkSheet = xlWorkBook.Sheets("sheet1")

            xlWorkSheet.Cells(RowCount, 1) = "Example Eye Hospital"
            RowCount = RowCount + 1
            xlWorkSheet.Cells(RowCount, 1) = "Refraction Vs Optical Booking Report"
            RowCount = RowCount + 1

            '********************Export Header******************'
            For i = 0 To DataGridView1.Columns.Count - 1
                xlWorkSheet.Cells(RowCount, i + 1) = DataGridView1.Columns(i).HeaderText
            Next i
            RowCount = RowCount + 1

            '********************Export Data********************'
            For i = 0 To DataGridView1.RowCount - 1
                For j = 0 To DataGridView1.ColumnCount - 1
                    ' The indexer takes column first, then row.
                    xlWorkSheet.Cells(RowCount, j + 1) = DataGridView1(j, i).Value.ToString
                Next j
                RowCount = RowCount + 1
            Next i
            ' After the loop RowCount already points past the last data row, so the font range
            ' below ends one blank row further.
            RowCount = RowCount + 1
            '**************Format Cells*************************'
            xlWorkSheet.Range("A1:E1").Font.Bold = True
            xlWorkSheet.Range("A1:E1").Font.Size = 14
            xlWorkSheet.Range("A2:E2").Font.Bold = True
            xlWorkSheet.Range("A2:E2").Font.Size = 11
            xlWorkSheet.Range("A3:E3").Font.Bold = True
            xlWorkSheet.Range("A1:E1").MergeCells = True

            xlWorkSheet.Range("A4:E" & RowCount.ToString).Font.Size = 10


            For i = 1 To DataGridView1.ColumnCount
                ' Each grid pixel width is divided by 7 to give an approximate Excel character
                ' width.
                xlWorkSheet.Columns(i).COLUMNWIDTH = DataGridView1.Columns(i - 1).Width / 7
            Next

            '*****************Saving******************************'
            xlWorkBook.SaveAs(m_objSaveFileDlg.FileName, If(m_objSaveFileDlg.FileName.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), CObj(Excel.XlFileFormat.xlExcel8), misValue), misValue, misValue, misValue, misValue, _
                Excel.XlSaveAsAccessMode.xlNoChange, misValue, misValue, _
               misValue, misValue, misValue)
            ' The SaveAs call passes xlExcel8 when the name ends in .xls and Excel's default
            ' format otherwise.
            xlWorkBook.Close(True, misValue, misValue)
            Finally
            ' Finally runs even when a call above throws, so Excel is told to quit without
            ' prompts.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' The sheet and workbook may still be Nothing if Workbooks.Add or the sheet lookup
            ' failed, so they are released only when set.
            If xlWorkSheet IsNot Nothing Then releaseObject(xlWorkSheet)
            If xlWorkBook IsNot Nothing Then releaseObject(xlWorkBook)
            releaseObject(xlApp)
            End Try
            m_objSaveFileDlg = Nothing
            ' This message is reached only when the Try block completed; an exception propagates
            ' after Finally and skips it.
            MessageBox.Show("File exported successfully", "Successfully exported !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            m_objSaveFileDlg = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Decrements the runtime callable wrapper's reference count so the Excel process can exit, and
    ''' shows a message box instead of throwing if the release fails.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(obj) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
            MessageBox.Show("Exception Occured while releasing object " + ex.ToString())
        Finally
            ' Collecting in Finally runs whether or not the release succeeded, clearing any
            ' leftover COM wrappers.
            GC.Collect()
        End Try
    End Sub

End Class
