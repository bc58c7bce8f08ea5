' Lets the user pick delivered optical-shop receipts by delivery-date range or by receipt-number
' range within one year, shows them in a grid with a row count and amount total, and prints one
' donation slip per grid row. BtnExecute fills the grid, and PrintSlip reads its rows from the
' grid rather than the database, so Execute must run before Print. PrintingSlip_Shown loads the
' two fields that PrintSlip uses to write slip.txt and a slip.bat that sends it to the printer.
Imports System.Data.SqlClient
Public Class PrintingSlip

    ''----- GLOBAL DECLARATIONS
    Dim ReceiptFileDestination As String
    ''' <summary>
    ''' Both fields are set in PrintingSlip_Shown. ReceiptFileDestination has file names appended
    ''' with no separator added, so its value must end in one. OpticalReceiptPrinter becomes the
    ''' redirect target inside slip.bat.
    ''' </summary>
    Dim OpticalReceiptPrinter As String

    ''' <summary>
    ''' BtnExecute tests GrbDate.Enabled rather than this radio button, so the enabled state set
    ''' here is what picks the query.
    ''' </summary>
    Private Sub RdbDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbDate.CheckedChanged
        If RdbDate.Checked = True Then
            Me.GrbDate.Enabled = True
            Me.GrbReceiptNo.Enabled = False
        Else
            Me.GrbDate.Enabled = False
            Me.GrbReceiptNo.Enabled = True
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds one of two queries, binds the result to the grid, then fills the total and count
    ''' labels.
    ''' </summary>
    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        Dim _DA As SqlDataAdapter
        Dim _DS As DataSet

        If Me.GrbDate.Enabled = True Then
            ' Only the date part is formatted as MM/dd/yyyy, and BETWEEN is inclusive, so 5 March
            ' to 7 March selects the 5th, 6th and 7th. Both queries keep only OD='DELIVERY' rows
            ' with a nonzero amount.
            SQL = "SELECT DELIVERY_DATE AS DATE,REC_NO,PATIENT_NAME AS NAME,VILLEGE_POST AS ADDRESS,TALUK,DISTRICT,STATE,ACTUAL_AMOUNT AS AMOUNT FROM OPTICAL_SHOP WHERE OD='DELIVERY' AND DELIVERY_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND ACTUAL_AMOUNT<>0 ORDER BY REC_NO"
        Else
            ' Blank boxes stop before any query runs; the text is not checked for being a number.
            If Trim(Me.TxtReceiptNoFrom.Text) = "" Then
                MessageBox.Show("Plz Enter Receipt No", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TxtReceiptNoFrom.Focus()
                Exit Sub
            End If
            If Trim(Me.TxtReceiptNoTo.Text) = "" Then
                MessageBox.Show("Plz Enter Receipt No", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.TxtReceiptNoTo.Focus()
                Exit Sub
            End If

            ' The receipt range is limited to the year of DTPDeliveryDate, so the same REC_NO in
            ' another year is not matched.
            SQL = "SELECT DELIVERY_DATE AS DATE,REC_NO,PATIENT_NAME AS NAME,VILLEGE_POST AS ADDRESS,TALUK,DISTRICT,STATE,ACTUAL_AMOUNT AS AMOUNT FROM OPTICAL_SHOP WHERE OD='DELIVERY' AND YEAR(DELIVERY_DATE)='" & DTPDeliveryDate.Value.Year & "' AND REC_NO BETWEEN @RecFrom AND @RecTo AND ACTUAL_AMOUNT<>0 ORDER BY REC_NO"
        End If
        _DA = New SqlDataAdapter(SQL, ConOptical)
        ' Parameters are added only in receipt mode, the only query that names @RecFrom and
        ' @RecTo.
        If Me.GrbDate.Enabled = False Then
            _DA.SelectCommand.Parameters.AddWithValue("@RecFrom", Trim(Me.TxtReceiptNoFrom.Text))
            _DA.SelectCommand.Parameters.AddWithValue("@RecTo", Trim(Me.TxtReceiptNoTo.Text))
        End If
        _DS = New DataSet
        ' SqlDataAdapter.Fill opens ConOptical itself if it is closed and returns it to that state
        ' afterwards.
        _DA.Fill(_DS, "OPTICAL_SHOP")
        DGVPrintSlip.DataSource = _DS
        DGVPrintSlip.DataMember = "OPTICAL_SHOP"


        Dim RowNo As Integer = 0
        Dim total As Double = 0
        ' Each AMOUNT is trimmed to text and converted back to Double for the sum, so 150 and
        ' 200.50 give 350.5; no rows leaves the total at 0.
        For RowNo = 0 To _DS.Tables("OPTICAL_SHOP").Rows.Count() - 1
            total = total + Trim((_DS.Tables("OPTICAL_SHOP").Rows(RowNo).Item("AMOUNT")))
        Next
        Me.Label8.Text = total
        Me.Label7.Text = DGVPrintSlip.Rows.Count

        ' These names are the aliases in the SELECT; renaming an alias breaks these lines and the
        ' cell lookups in PrintSlip.
        Me.DGVPrintSlip.Columns("REC_NO").Width = 60
        Me.DGVPrintSlip.Columns("NAME").Width = 170
        Me.DGVPrintSlip.Columns("ADDRESS").Width = 170
        Me.DGVPrintSlip.Columns("TALUK").Width = 140
        Me.DGVPrintSlip.Columns("DISTRICT").Width = 115
        Me.DGVPrintSlip.Columns("STATE").Width = 130
        Me.DGVPrintSlip.Columns("AMOUNT").Width = 60
        Me.DGVPrintSlip.Columns("DATE").Width = 80
        Me.DGVPrintSlip.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        _DA = Nothing
        _DS = Nothing


    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Me.TxtReceiptNoFrom.Clear()
        Me.TxtReceiptNoTo.Clear()
        Me.Label8.Text = 0
        Me.Label7.Text = 0
        ' Clearing DataMember unbinds the rows while leaving the DataSet as DataSource.
        Me.DGVPrintSlip.DataMember = Nothing
    End Sub
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Printing works from the grid rows, so nothing prints until Execute has filled it.
        If DGVPrintSlip.RowCount = 0 Then
            MessageBox.Show("No any record for Printing", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Print " & DGVPrintSlip.RowCount & " Records", "Print ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Call PrintSlip()
    End Sub
    ''' <summary>
    ''' Writes every grid row as a slip into slip.txt, then writes and runs a batch file that types
    ''' that text file to the printer target.
    ''' </summary>
    Private Sub PrintSlip()
        Dim paper As System.IO.FileStream = Nothing
        Dim writer As System.IO.StreamWriter = Nothing

        Try
            Dim _DS As New DataSet
            ' Only row 0 of the active company is used; with no active row, Rows(0) throws and the
            ' Catch shows the message.
            Dim _DA As New SqlDataAdapter("SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'", ConOptical)
            _DA.Fill(_DS, "COMPANY_MASTER")

            My.Computer.FileSystem.CreateDirectory(ReceiptFileDestination)
            ' FileMode.Create truncates any earlier slip.txt, so the file holds only this run's
            ' slips.
            paper = New System.IO.FileStream(ReceiptFileDestination & "slip.txt", System.IO.FileMode.Create, System.IO.FileAccess.Write)
            writer = New System.IO.StreamWriter(paper)

            ''FOR HEADING PART
            Dim X As Integer = 0
            ' Each grid row yields one complete slip block, from the three leading blank lines to
            ' the four trailing ones, in grid order.
            For X = 0 To DGVPrintSlip.Rows.Count - 1
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine(Space(10) & Trim(_DS.Tables("COMPANY_MASTER").Rows(0).Item("COMPANY_NAME")))

                writer.WriteLine(Space(8) & "(Registered Public Charitable Trust)")
                writer.WriteLine(Space(5) & "(Founded by Shri Example Founder)")

                writer.WriteLine(Space(30) & "Pan: AAAAA0000A")
                writer.WriteLine(Space(7) & "SAMPLE ROAD,SAMPLE TOWN, M.P. -000 000")
                writer.WriteLine(Space(11) & "Telephone - 00000 000 000")
                writer.WriteLine()
                writer.WriteLine("Receipt No. CHT/ " & Chr(14) & Trim(DGVPrintSlip.Rows(X).Cells("REC_NO").Value.ToString))
                ' CDate re-parses the cell text, so the printed date format follows the current
                ' culture.
                writer.WriteLine("Date: " & CDate(Trim(DGVPrintSlip.Rows(X).Cells("DATE").Value.ToString)))
                writer.WriteLine()
                writer.WriteLine("Received with thanks from ")


                writer.WriteLine(Space(17) & Trim(DGVPrintSlip.Rows(X).Cells("NAME").Value.ToString))
                writer.WriteLine(Space(17) & Trim(DGVPrintSlip.Rows(X).Cells("ADDRESS").Value.ToString) & ",")
                writer.WriteLine(Space(17) & Trim(DGVPrintSlip.Rows(X).Cells("TALUK").Value.ToString) & "," & Trim(DGVPrintSlip.Rows(X).Cells("DISTRICT").Value.ToString) & ",")
                writer.WriteLine(Space(17) & Trim(DGVPrintSlip.Rows(X).Cells("STATE").Value.ToString))
                writer.WriteLine()

                writer.WriteLine("on account of donation")
                writer.WriteLine("the sum of Rs. " & Trim(DGVPrintSlip.Rows(X).Cells("AMOUNT").Value.ToString) & "   by Cash ")
                writer.WriteLine(Space(15) & "For : " & Trim(_DS.Tables("COMPANY_MASTER").Rows(0).Item("COMPANY_NAME")))
                writer.WriteLine("Rs. " & Chr(14) & Trim(DGVPrintSlip.Rows(X).Cells("AMOUNT").Value.ToString))

                writer.WriteLine("____________________________________________________")
                writer.WriteLine("Donations are exempt from Income Tax under Section")
                writer.WriteLine("80-G of the Income Tax Act 1961,as per Certificate")
                writer.WriteLine("No.XX.(E)/XX./80-G/0000/0000/0000/-00 Dt.01-1-2000")
                writer.WriteLine("issued by Director of Income Tax(Exemption) Mumbai,")
                writer.WriteLine("Certificate is valid in perpetuity.")

                writer.WriteLine("____________________________________________________")


                writer.WriteLine("This receipt is electronically generated and")
                writer.WriteLine("no need of Signature.")
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
                writer.WriteLine()
            Next
            ' The text file must be flushed and closed before the batch reads it; the Finally
            ' block closes the same objects again if an exception came earlier.
            writer.Close()
            paper.Close()

            ''FOR PRINTING
            Dim paper1 As System.IO.FileStream = New System.IO.FileStream(ReceiptFileDestination & "slip.bat", System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim writer1 As System.IO.StreamWriter = New System.IO.StreamWriter(paper1)
            ' The batch holds one line, type of slip.txt redirected to the printer value read from
            ' the software setting.
            writer1.WriteLine("type " & ReceiptFileDestination & "slip.txt> " & OpticalReceiptPrinter)
            writer1.Close()
            paper1.Close()
            ' Shell starts the batch and returns at once without waiting for it to finish.
            Shell(ReceiptFileDestination & "slip.bat", AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If writer IsNot Nothing Then writer.Close()
            If paper IsNot Nothing Then paper.Close()
        End Try
    End Sub
    Private Sub PrintingSlip_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        OpticalReceiptPrinter = ReturnSoftwareSetting("[OPTICAL RECEIPT PRINTER]")
        ' Me.Close does not leave this handler, so the destination lookup below still runs.
        If OpticalReceiptPrinter = "" Then
            Me.Close()
        End If
        ''------ PRINT RECEIPT FILE DESTINATION
        SQL = "SELECT VALUE FROM FRONT_END_PARAMETER_MASTER WHERE CODE='RFD'"
        ' SQL is assigned on the line before; ReturnQueryValue is passed only the connection.
        ReceiptFileDestination = ReturnQueryValue(ConOptical)

    End Sub
End Class
