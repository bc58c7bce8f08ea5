Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Globals and helpers shared by every module: the connections, the query text in SQL that the
''' helpers run, the signed-in operator and the module's codes.
''' </summary>
Public Module Module1
    Public ConOptical As New SqlConnection(My.Settings.OpticalCon)
    Public ConSydaraBen As New SqlConnection(My.Settings.SydaraCon)
    Public ConSNC As New SqlConnection(My.Settings.SNCCon)
    Public ConCAS As New SqlConnection(My.Settings.CASCon)
    ' The admission and billing forms keep their own connection to the hospital database, and the
    ' donor mailing forms theirs to the donation database.
    Public ConCALLALIO As New SqlConnection(My.Settings.SNCCon)
    Public ConSelteVia As New SqlConnection(My.Settings.SydaraCon)
    ' The hospital database, named in three-part names by the optical queries.
    Public ConnectingDatabase As String = ConSNC.Database

    Public SQL As String
    Public Temp As String
    Public FormName As String
    Public DSGlobal As New DataSet
    Public ADPGlobal As SqlDataAdapter
    Public ServerDate As Date

    Public USERCODE As String
    Public OPERATOR_GROUP_CODE As String
    Public SoftWareCode As String
    Public MR_NO As String
    Public company_code As String
    Public DonationCentreCode As String
    Public ReceiptNoPrefixCode As String
    Public ReceiptNoPrefixTitle As String
    Public CurrentDonation As Double
    Public TodayDonation As Double
    Public Arr_Donation_VIA() As String
    Public AdmBillingReportCode As String
    Public UnitCounter As Integer
    Public LastCategoryCode As String
    Public NPCBID As String

    Public VarProxySetting As String
    Public ProxyIP As String
    Public ProxyPort As Integer
    Public NetUserName As String
    Public NetPassword As String
    Public SMSLoginID As String
    Public SMSLoginPass As String
    Public GateWay As String

    ''' <summary>Runs SQL on con and returns the first column of the first row, or "" when there is no row.</summary>
    Public Function ReturnQueryValue(ByVal con As SqlConnection) As String
        Dim DT As New DataTable
        Dim ADP As New SqlDataAdapter(SQL, con)
        ADP.Fill(DT)
        If DT.Rows.Count = 0 OrElse IsDBNull(DT.Rows(0)(0)) Then Return ""
        Return DT.Rows(0)(0).ToString
    End Function

    ''' <summary>Fills DSGlobal anew with the rows of SQL on con.</summary>
    Public Sub DSGlobalRowsLoad(ByVal con As SqlConnection)
        DSGlobal = New DataSet
        ADPGlobal = New SqlDataAdapter(SQL, con)
        ADPGlobal.Fill(DSGlobal)
    End Sub

    ''' <summary>Runs SQL on con for its effect.</summary>
    Public Sub ExecuteQuery(ByVal con As SqlConnection)
        Dim CMD As New SqlCommand(SQL, con)
        con.Open()
        Try
            CMD.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs a form's INSERT or UPDATE on its own connection, opened only for it. A row the table's
    ''' key refuses is shown as "<What> not saved" and gives False, so the form keeps its fields.
    ''' </summary>
    Public Function SaveRecord(ByVal Cmd As SqlCommand, ByVal What As String) As Boolean
        Cmd.Connection.Open()
        Try
            Cmd.ExecuteNonQuery()
        Catch ex As SqlException
            MessageBox.Show(What & " not saved: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Cmd.Connection.Close()
        End Try
        Return True
    End Function

    ''' <summary>The operator's optical shop: "ALL", one shop's name, or "" when he has none.</summary>
    Public Function ShopNameReturn() As String
        SQL = "SELECT SHOP_NAME FROM OPERATOR_SHOP_SETTING WHERE OPERATOR_CODE=@OPERATOR_CODE"
        Dim DT As New DataTable
        Dim ADP As New SqlDataAdapter(SQL, ConOptical)
        ADP.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", USERCODE & "")
        ADP.Fill(DT)
        If DT.Rows.Count = 0 Then Return ""
        Return DT.Rows(0)("SHOP_NAME").ToString.Trim
    End Function

    ''' <summary>
    ''' The operator's shop right on a form, as Patient_Registration applies it: none disables the
    ''' form, "ALL" leaves the shop list open, one shop fixes the list on it.
    ''' </summary>
    Public Sub ApplyShopRight(ByVal F As Form, ByVal CmbShop As ComboBox)
        Dim ShopName As String = ShopNameReturn()
        If ShopName = "" Then
            F.Enabled = False
            MessageBox.Show("You are not Autherised for any Optical Shop", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ShopName <> "ALL" Then
            CmbShop.SelectedIndex = CmbShop.FindStringExact(ShopName)
            CmbShop.Enabled = False
        End If
    End Sub

    ''' <summary>The ways a donation is paid, in the order the donation forms test by index.</summary>
    Public Sub ArrDonationViaLoad()
        Arr_Donation_VIA = {"Cash", "Cheque", "Draft"}
    End Sub

    ''' <summary>
    ''' Reads this PC's settings file, SISSettings.txt in the settings folder: each setting is its
    ''' name line, e.g. "[Default Software]", then its kind line and its value line.
    ''' Returns the value, or "" when the file or the setting is missing.
    ''' </summary>
    Public Function ReturnSoftwareSetting(ByVal SettingName As String) As String
        Dim Lines() As String = SettingLines(My.Settings.SettingsLocation)
        For I As Integer = 0 To Lines.Length - 3
            If Lines(I).Trim = SettingName Then Return Lines(I + 2).Trim
        Next
        Return ""
    End Function

    ''' <summary>Writes one setting (its kind and value) into SISSettings.txt in Location, keeping the others.</summary>
    Public Sub SaveSoftwareSetting(ByVal Location As String, ByVal SettingName As String, ByVal KindAndValue() As String)
        Dim Lines As New List(Of String)(SettingLines(Location))
        Dim I As Integer = Lines.FindIndex(Function(L) L.Trim = SettingName)
        If I >= 0 Then Lines.RemoveRange(I, Math.Min(3, Lines.Count - I))
        Lines.AddRange({SettingName, KindAndValue(0), KindAndValue(1)})
        My.Computer.FileSystem.CreateDirectory(Location)
        System.IO.File.WriteAllLines(System.IO.Path.Combine(Location, "SISSettings.txt"), Lines)
    End Sub

    Private Function SettingLines(ByVal Location As String) As String()
        Dim FileName As String = System.IO.Path.Combine(Location, "SISSettings.txt")
        If Not System.IO.File.Exists(FileName) Then Return New String() {}
        Return System.IO.File.ReadAllLines(FileName)
    End Function

    ''' <summary>Loads the proxy and SMS gateway settings that the SMS senders use.</summary>
    Public Sub NetLogin()
        VarProxySetting = ReturnSoftwareSetting("[PROXY SETTING]")
        ProxyIP = ReturnSoftwareSetting("[PROXY IP]")
        ProxyPort = Val(ReturnSoftwareSetting("[PROXY PORT]"))
        NetUserName = ReturnSoftwareSetting("[PROXY USER NAME]")
        NetPassword = ReturnSoftwareSetting("[PROXY PASSWORD]")
        SMSLoginID = ReturnSoftwareSetting("[SMS LOGIN ID]")
        SMSLoginPass = ReturnSoftwareSetting("[SMS PASSWORD]")
        GateWay = ReturnSoftwareSetting("[SMS GATEWAY]")
    End Sub

    ''' <summary>
    ''' Writes the grid of the report named by FormName to an Excel workbook that the user names,
    ''' under the title given.
    ''' </summary>
    Public Sub Export(ByVal Title As String)
        Dim DGV As DataGridView
        Select Case FormName
            Case "AdmittedPatientReport" : DGV = AdmittedPatientReport.DataGridView1
            Case "CategorisedOPDReport" : DGV = CategorisedOPDReport.DataGridView1
            Case "CorporatewiseReport" : DGV = CorporatewiseReport.DataGridView1
            Case "FreeSurgicalPatientDataSheet" : DGV = GenerateDataSheet.DataGridView1
            Case "HeadWiseReport" : DGV = HeadWiseReport.DataGridView1
            Case "PatientStatusReport" : DGV = PatientStatusReport.DataGridView1
            Case "ReferralReport" : DGV = ReferralPatientReport.DataGridView1
            Case "SalesManWiseReport" : DGV = SalesManwiseReport.DataGridView1
            Case "StateWiseReport" : DGV = StateWiseReport.DataGridView1
            Case "SubsidyFreeReport" : DGV = SubsidyFreeReport.DataGridView1
            Case "WardPatientReport" : DGV = WardPatientsReport.DGVPatientDetail
            Case "HeadwiseSubsidyFreeReport" : DGV = HeadwiseSubsidyFreeReport.DataGridView1
            Case "OPDCashDetail" : DGV = OPDCashDetail.DataGridView1
            Case "OperatorWiseDischargeReport" : DGV = OperatorWiseDischargeReport.DataGridView1
            Case "ReportGeneration" : DGV = ReportGeneration.DataGridView1
            Case "FrmDonationReport" : DGV = FrmDonationReport.DataGridView1
            Case "AmountByReport" : DGV = AmountByReport.DataGridView1
            Case "GroupWiseDonator_Report" : DGV = GroupWiseDonator_Report.DataGridView1
            Case "DispenseReport" : DGV = DispenseReport.DataGridView1
            Case "ItemwiseDispenseReport" : DGV = ItemwiseDispenseReport.DataGridView1
            Case "DispenseAnalysis" : DGV = DispenseAnalysis.DataGridView1
            Case "RefundReport" : DGV = RefundReport.DataGridView1
            Case "FEEDBACK_REPORT" : DGV = FEEDBACK_REPORT.DataGridView1
            Case "UndeliveredAmountReport" : DGV = UndeliveredAmountReport.DataGridView1
            Case "ReturnStockReport" : DGV = ReturnStockReport.DataGridView1
            Case "StockReport" : DGV = StockReport.DataGridView1
            Case "NamewiseDonationReport" : DGV = CType(AddressBookMDI.ActiveMdiChild, EVTELIO.NamewiseDonationReport).DataGridView1
            Case Else : Exit Sub
        End Select
        Dim Sfile As New SaveFileDialog
        Sfile.Title = "Export 2 Excel"
        Sfile.Filter = "Excel Workbook .xlsx|*.xlsx|Exel Workbook 97-2003|*.xls"
        If Sfile.ShowDialog = DialogResult.Cancel Then Exit Sub
        Dim ExcelPrg As New Excel.Application
        Dim ExcelWbk As Excel.Workbook = ExcelPrg.Workbooks.Add(Reflection.Missing.Value)
        Dim ExcelSht As Excel.Worksheet = ExcelWbk.Sheets("Sheet1")
        ExcelSht.Cells(1, 1) = Title
        Dim C, R As Integer
        For C = 0 To DGV.Columns.Count - 1
            ExcelSht.Cells(2, C + 1) = DGV.Columns(C).HeaderText
        Next
        For R = 0 To DGV.Rows.Count - 1
            For C = 0 To DGV.Columns.Count - 1
                ExcelSht.Cells(R + 3, C + 1) = DGV.Rows(R).Cells(C).Value
            Next
        Next
        ExcelWbk.SaveAs(Sfile.FileName)
        ExcelWbk.Close()
        ExcelPrg.Quit()
    End Sub

    ''' <summary>
    ''' Mono's preview draws a page on its paper standing upright, so in a preview a landscape page is
    ''' its paper turned. Printing is left as it is.
    ''' </summary>
    Public Sub TurnLandscapePaperInPreview(ByVal document As Printing.PrintDocument, ByVal e As Printing.QueryPageSettingsEventArgs)
        If document.PrintController.IsPreview And e.PageSettings.Landscape Then
            e.PageSettings.PaperSize = New Printing.PaperSize(e.PageSettings.PaperSize.PaperName, e.PageSettings.PaperSize.Height, e.PageSettings.PaperSize.Width)
            e.PageSettings.Landscape = False
        End If
    End Sub

    ''' <summary>The amount in words for receipts, in the Indian system: "Rs. One Lakh Twenty Only"; a report's negative net: "Rs. Minus Four Hundred Only".</summary>
    Public Function AmtInWord(ByVal Amount As Decimal) As String
        Dim Rupees As Long = Math.Truncate(Math.Abs(Amount))
        Dim Paise As Integer = Math.Round((Math.Abs(Amount) - Rupees) * 100)
        Dim Words As String = If(Rupees = 0, "Zero", NumberInWords(Rupees))
        If Paise > 0 Then Words &= " and Paise " & NumberInWords(Paise)
        Return "Rs. " & If(Amount < 0, "Minus ", "") & Words & " Only"
    End Function

    Private Function NumberInWords(ByVal N As Long) As String
        Dim Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve",
                                "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Dim Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
        If N = 0 Then Return ""
        If N < 20 Then Return Ones(N)
        If N < 100 Then Return (Tens(N \ 10) & " " & Ones(N Mod 10)).Trim
        If N < 1000 Then Return (Ones(N \ 100) & " Hundred " & NumberInWords(N Mod 100)).Trim
        If N < 100000 Then Return (NumberInWords(N \ 1000) & " Thousand " & NumberInWords(N Mod 1000)).Trim
        If N < 10000000 Then Return (NumberInWords(N \ 100000) & " Lakh " & NumberInWords(N Mod 100000)).Trim
        Return (NumberInWords(N \ 10000000) & " Crore " & NumberInWords(N Mod 10000000)).Trim
    End Function
End Module
