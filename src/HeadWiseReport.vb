' Lists donations for the current company and donation centre between two dates, optionally
' narrowed to one donation head and one donate-to value. Loading fills the title and both filter
' combos, then picks the first page type. Execute builds the query, binds the grid, appends a
' total row and refills the field list that Remove reads. The export, preview and print buttons
' each set FormName and a date-range subtitle before handing off to Export or PrintMaster. Each
' query text is placed in SQL before the helper call that runs it, because those helpers take only
' a connection.
Imports Microsoft.Office.Interop
Public Class HeadWiseReport

    Private Sub HeadWiseReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is the company name and the centre joined by a comma. In SQL Server's default
        ' setting, if either subquery finds no row, adding NULL to a string makes the whole title
        ' NULL.
        SQL = "SELECT (SELECT RTRIM(COMPANY_NAME) FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE='" & company_code & "')+','+(SELECT CENTRE FROM DONATION_CENTRE_MASTER  WHERE CENTRE_CODE='" & DonationCentreCode & "') AS TITLE"
        LblTitle.Text = ReturnQueryValue(ConSydaraBen)

        SQL = "SELECT DONATION_HEAD FROM DONATION_HEAD_MASTER WHERE ACTIVE='Y' ORDER BY DONATION_HEAD"
        DSGlobalRowsLoad(ConSydaraBen)
        ' Only active heads are listed, trimmed and in alphabetical order. A blank combo later
        ' means no head filter.
        For Each dtrow As DataRow In DSGlobal.Tables(0).Rows
            CmbDonationHead.Items.Add(dtrow("DONATION_HEAD").ToString.Trim)
        Next
        SQL = "SELECT DONATE_TO FROM DONATE_TO_MASTER WHERE ACTIVE='Y' ORDER BY DONATE_TO"
        DSGlobalRowsLoad(ConSydaraBen)
        For Each dtrow As DataRow In DSGlobal.Tables(0).Rows
            CmbDonatefor.Items.Add(dtrow("DONATE_TO").ToString.Trim)
        Next
        ' Setting SelectedIndex in code raises SelectedIndexChanged, so the page settings are applied
        ' at load.
        CmbPageType.SelectedIndex = 0
    End Sub

    Private Sub TSMHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMHide.Click
        GroupBox1.Visible = False
    End Sub

    Private Sub TSMClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMClose.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub
    Private Sub AddColumnsGrid()
        CmbFields.Items.Clear()
        For Each dgvcol As DataGridViewColumn In DataGridView1.Columns
            CmbFields.Items.Add(dgvcol.HeaderText)
        Next
    End Sub
    Private Sub TSMExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMExecute.Click
        DataGridView1.DataMember = Nothing
        ' The receipt number is cast to text and shown from its third character onward, so 2012345
        ' becomes "12345".
        SQL = "SELECT D.DONATION_DATE AS DATE,SUBSTRING(CAST(D.RECIEPT_NO AS VARCHAR),3,LEN(D.RECIEPT_NO)) AS REC_NO,"
        ' The head and donate-for columns are selected only when their filter is blank. A filled
        ' filter would make every row hold the same value.
        If CmbDonationHead.Text.Trim = "" Then
            SQL = SQL & "D.DONATION_HEAD,"
        End If
        If CmbDonatefor.Text.Trim = "" Then
            SQL = SQL & "D.DONATE_TO AS DONATE_FOR,"
        End If
        ' Only rows whose STATUS is NULL are kept. Both dates are sent as midnight in
        ' month/day/year text, and BETWEEN includes both ends.
        SQL = SQL & "D.DONATOR_NAME,D.AMOUNT,DIS.DISTRICT" & _
                    " FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN" & _
                    " DISTRICT_MASTER DIS ON G.DISTRICT=DIS.DISTRICT_CODE WHERE D.STATUS IS NULL AND D.COMPANY_CODE='" & company_code & "' AND D.DONATION_CENTRE='" & DonationCentreCode & "'" & _
                    " AND D.DONATION_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "'"

        ' The filter values are bound as parameters further down. Those If blocks must test the
        ' same conditions as these, or the command names a parameter that was never added.
        If CmbDonationHead.Text.Trim <> "" Then
            SQL = SQL & " AND D.DONATION_HEAD=@DONATION_HEAD"
        End If
        If CmbDonatefor.Text.Trim <> "" Then
            SQL = SQL & " AND D.DONATE_TO=@DONATE_TO"
        End If
        SQL = SQL & " ORDER BY D.DONATOR_NAME"
        Dim CMDSydaraBen As New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        If CmbDonationHead.Text.Trim <> "" Then
            CMDSydaraBen.SelectCommand.Parameters.AddWithValue("@DONATION_HEAD", CmbDonationHead.Text.Trim)
        End If
        If CmbDonatefor.Text.Trim <> "" Then
            CMDSydaraBen.SelectCommand.Parameters.AddWithValue("@DONATE_TO", CmbDonatefor.Text.Trim)
        End If
        Dim ds As New DataSet
        CMDSydaraBen.Fill(ds, "DONATION")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "DONATION"

        ' Column names must match the query's aliases. DONATION_HEAD and DONATE_FOR exist only
        ' when their filter was blank, so the same tests guard their widths.
        DataGridView1.Columns("DATE").Width = 80
        DataGridView1.Columns("REC_NO").Width = 80
        DataGridView1.Columns("DONATOR_NAME").Width = 300
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        If CmbDonationHead.Text.Trim = "" Then
            DataGridView1.Columns("DONATION_HEAD").Width = 150
        End If
        If CmbDonatefor.Text.Trim = "" Then
            DataGridView1.Columns("DONATE_FOR").Width = 150
        End If
        ' The total row is the table's, above the grid's new row: Mono's grid keeps no value written into its new row.
        Dim Total As DataRow = ds.Tables("DONATION").Rows.Add()
        Total("DONATOR_NAME") = "TOTAL AMOUNT:"
        ' Compute sums AMOUNT over the table. The total row's own AMOUNT is still null here, so it
        ' is skipped. With no donations the sum is DBNull, and the label shows empty text.
        Total("AMOUNT") = ds.Tables("DONATION").Compute("SUM(AMOUNT)", "")
        ' Count - 2 picks the total row, because the grid's last row is its row for new entries.
        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.BackColor = Color.Gray
        DataGridView1.Rows(DataGridView1.Rows.Count - 2).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("DONATOR_NAME").Style.Alignment = DataGridViewContentAlignment.MiddleRight
        TSLTotalAmount.Text = Total("AMOUNT").ToString.Trim
        CMDSydaraBen = Nothing
        ds = Nothing
        GroupBox1.Visible = False
        ' Rebuilds the removable-field list from the columns now in the grid, including the
        ' optional ones.
        AddColumnsGrid()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        GroupBox1.Visible = True
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        FormName = "HeadWiseReport"
        ' The dates in the title use the current culture's default date format.
        Export("Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        PrintMaster.SubTitle = "Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date
        FormName = "HeadWiseReport"
        PrintMaster.PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If PrintMaster.PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintMaster.SubTitle = "Donation Received During The Date " & DTP1.Value.Date & " To " & DTP2.Value.Date
            FormName = "HeadWiseReport"
            PrintMaster.PrintDocument1.PrintController = New PrinterPageController
            PrintMaster.PrintDocument1.Print()
        End If
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        If CmbFields.Text.Trim = "" Then
            MessageBox.Show("Please Select any Field to Remove", "Field", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CmbFields.Focus()
        Else
            DataGridView1.Columns.Remove(CmbFields.Text.Trim)
            AddColumnsGrid()
        End If

    End Sub

    Private Sub CmbPageType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPageType.SelectedIndexChanged
        ' Index 0 means portrait with PageSize 1050. Any other index means landscape with PageSize
        ' 790.
        If CmbPageType.SelectedIndex = 0 Then
            PrintMaster.PageSize = 1050
            PrintMaster.PrintDocument1.DefaultPageSettings.Landscape = False
        Else
            PrintMaster.PageSize = 790
            PrintMaster.PrintDocument1.DefaultPageSettings.Landscape = True
        End If
    End Sub
End Class
