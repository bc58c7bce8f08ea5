Imports System.Data.SqlClient
Imports System.IO
''' <summary>
''' Duplicate of an admission/billing receipt: the receipt's charges are read back from
''' CASH_DETAIL_MASTER and printed as AdmissionAndBilling prints its billing slip, a text file in
''' the slip directory (control ABPSD, file name BFN) sent to the billing receipt printer.
''' </summary>
Public Class AdmissionAndBillingReprint
    ''' <summary>
    ''' Holds one row per charge line of the last receipt found, with the patient fields repeated on
    ''' each row. BtnSearch fills it, and TotalAmount, NetAmount and BtnPrint read it, so printing
    ''' relies on a successful search having run first.
    ''' </summary>
    Dim Receipt As DataTable
    ''' <summary>
    ''' Sum of SUBSIDY_AMOUNT over the receipt's payment detail rows, or 0 when the sum comes back
    ''' NULL.
    ''' </summary>
    Dim Subsidy As Double
    ''' <summary>
    ''' True only when the first charge row's category, trimmed, is exactly "FREE".
    ''' </summary>
    Dim Free As Boolean

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        ' Clearing the results and disabling Print first means a failed search cannot reprint the
        ' receipt shown before it.
        BtnPrint.Enabled = False
        LblPatient.Text = ""
        LblTotal.Text = ""
        DataGridView1.DataSource = Nothing
        ' Two statements run in one batch: the first becomes Ds.Tables(0), the charge rows; the
        ' second becomes Ds.Tables(1), one row holding the subsidy sum. The left joins keep charge
        ' rows that have no matching type, category or payment mode, while the inner join drops
        ' rows with no registered patient. AGE is only the difference in calendar years.
        SQL = "SELECT C.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS AGE,P.SEX,P.DOOR+','+P.TOWN_CITY AS ADDRESS," & _
              "C.DATE,CT.CHARGE_TYPE,C.AMOUNT,S.CATEGORY_DESCRIPTION AS CATEGORY,M.DESCRIPTION AS PAYMENT_MODE,C.BILL_STATUS " & _
              "FROM CASH_DETAIL_MASTER C INNER JOIN PATIENT_REGISTRATION_MASTER P ON P.MR_NO=C.MR_NO LEFT JOIN CHARGE_TYPE_MASTER CT ON CT.CODE=C.CHARGE_TYPE_CODE " & _
              "LEFT JOIN SERVICE_CATEGORY S ON S.CATEGORY_CODE=C.CATEGORY_CODE LEFT JOIN MODE_OF_PAYMENT M ON M.PAYMODE_CODE=C.PAYMENT_MODE " & _
              "WHERE C.RECEIPT_NO=@RECEIPT_NO " & _
              "SELECT SUM(SUBSIDY_AMOUNT) FROM CASH_PAYMENT_DETAIL WHERE RECEIPT_NO=@RECEIPT_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@RECEIPT_NO", TxtReceiptNo.Text.Trim)
        Dim Ds As New DataSet
        Da.Fill(Ds)
        Da = Nothing
        Receipt = Ds.Tables(0)
        If Receipt.Rows.Count = 0 Then
            MessageBox.Show("Record not found, invalid receipt no. !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtReceiptNo.Focus()
            Exit Sub
        End If
        ' SUM over no matching rows still returns one row, holding NULL, which is why the DBNull
        ' check is needed.
        Subsidy = If(IsDBNull(Ds.Tables(1).Rows(0)(0)), 0, CDbl(Ds.Tables(1).Rows(0)(0)))
        Free = Receipt.Rows(0)("CATEGORY").ToString.Trim = "FREE"
        LblPatient.Text = Receipt.Rows(0)("MR_NO").ToString.Trim & "  " & Receipt.Rows(0)("PATIENT_NAME").ToString.Trim & "  " & _
                          CDate(Receipt.Rows(0)("DATE")).ToString("dd/MM/yyyy") & "  " & Receipt.Rows(0)("CATEGORY").ToString.Trim
        ' The grid gets a separate three-column copy, and Receipt keeps every column for printing.
        DataGridView1.DataSource = New DataView(Receipt).ToTable(False, "CHARGE_TYPE", "AMOUNT", "PAYMENT_MODE")
        ' For example, charges of 200 and 300 with a subsidy of 100 show Total 500, Subsidy 100
        ' and Net 400. A FREE bill shows Net 0.
        LblTotal.Text = "Total: Rs. " & TotalAmount() & "   Subsidy: Rs. " & Subsidy & "   Net: Rs. " & NetAmount() & "  "
        ' A cancelled bill is still displayed, but Print stays disabled for it.
        If Receipt.Rows(0)("BILL_STATUS").ToString.Trim = "CANCEL" Then
            LblPatient.Text &= "  (CANCELLED BILL)"
        Else
            BtnPrint.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The function's own return variable starts at 0 and adds up each row's AMOUNT, e.g. 200 + 300
    ''' = 500.
    ''' </summary>
    Private Function TotalAmount() As Double
        For Each DR As DataRow In Receipt.Rows
            TotalAmount += CDbl(DR("AMOUNT"))
        Next
    End Function

    ''' <summary>What the patient paid: nothing on a FREE bill, which stores no subsidy, else the total less the subsidy.</summary>
    Private Function NetAmount() As Double
        Return If(Free, 0, TotalAmount() - Subsidy)
    End Function

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Dim Printer As String = ReturnSoftwareSetting("[BILLING RECEIPT PRINTER]")
        If Printer = "" Then
            MessageBox.Show("Plz. set the Billing Receipt Printer !", "Error :", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The existing form instance is disposed before ShowDialog so the dialog opens afresh.
            ' Nothing is printed; the user must press Print again after setting a printer.
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
            Exit Sub
        End If
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='ABPSD'"
        Dim Directory As String = ReturnQueryValue(ConSNC).ToString.Trim
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='BFN'"
        ' The path is the ABPSD value and the BFN value joined with no separator added between
        ' them.
        Dim SlipFile As String = Directory & ReturnQueryValue(ConSNC).ToString.Trim
        Dim DR As DataRow = Receipt.Rows(0)
        ' Passing False overwrites the previous slip text file on each print.
        Dim SW As New StreamWriter(SlipFile & ".txt", False)
        SW.WriteLine() : SW.WriteLine() : SW.WriteLine() : SW.WriteLine()
        Dim Str As String = Space(8) & TxtReceiptNo.Text.Trim
        ' The date starts at column 35 when the receipt part is shorter than that. For example,
        ' "R12" gives 11 characters, so 24 spaces follow it; longer text always gets at least one
        ' space.
        SW.WriteLine(Str & Space(Math.Max(1, 35 - Str.Length)) & CDate(DR("DATE")).ToString("dd/MM/yyyy") & "  DUPLICATE")
        SW.WriteLine(Space(8) & DR("MR_NO").ToString.Trim)
        ' The patient name sits between two printer escape sequences, followed by the next of kin.
        SW.WriteLine(Space(8) & Chr(27) & "E" & DR("PATIENT_NAME").ToString.Trim & Chr(27) & "F" & " " & DR("NEXT_OF_KIN").ToString.Trim)
        SW.WriteLine(Space(8) & DR("AGE").ToString & "/" & DR("SEX").ToString.Trim)
        SW.WriteLine(Space(8) & DR("ADDRESS").ToString.Trim)
        SW.WriteLine()
        For Each Row As DataRow In Receipt.Rows
            Str = Row("CHARGE_TYPE").ToString.Trim
            ' Each charge name is padded or cut to 39 characters, and the amount is right-aligned
            ' in 7 characters, so the amounts line up in one column.
            Str = If(Str.Length < 39, Str & Space(39 - Str.Length), Str.Substring(0, 39))
            SW.WriteLine(Str & Row("AMOUNT").ToString.PadLeft(7))
        Next
        SW.WriteLine("----------------------------------------------")
        SW.WriteLine(Space(20) & "Total Charge : Rs. " & TotalAmount().ToString.PadLeft(7))
        If Subsidy <> 0 Then SW.WriteLine(Space(19) & "Subsidy Amount: Rs. " & Subsidy.ToString.PadLeft(7))
        ' The net line appears whenever there is a subsidy, or on a FREE bill even when no subsidy
        ' was stored.
        If Subsidy <> 0 OrElse Free Then SW.WriteLine(Space(22) & "Net Charge : Rs. " & NetAmount().ToString.PadLeft(7))
        SW.WriteLine("----------------------------------------------")
        ' These words are for the net amount, so a FREE bill prints the words for 0.
        SW.WriteLine(AmtInWord(NetAmount()))
        SW.WriteLine("Payment Mode: " & DR("PAYMENT_MODE").ToString.Trim)
        SW.WriteLine("Operator    : " & MDIEHMS.TSUserName.Text.Trim)
        SW.Close()
        ' The batch file copies the slip to the printer setting with "type ... >", so that setting
        ' must be a name the command shell accepts as a redirection target.
        File.WriteAllText(SlipFile & ".bat", "type " & SlipFile & ".txt" & "> " & Printer & vbCrLf)
        Try
            ' A failure to launch is shown in a message box, and the .txt and .bat files stay in
            ' place.
            Shell(SlipFile & ".bat", AppWinStyle.MinimizedFocus)
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub

End Class
