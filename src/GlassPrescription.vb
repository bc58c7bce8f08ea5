' Looks up a patient by MR number, shows their registration details and glass prescriptions, and
' lets the newest prescription be edited, saved and printed as a text slip. Load fills the lens,
' axis and vision lists from ConOptical, fills the active technicians from ConSNC and reads the
' slip folder; Shown then reads the printer name. Show Detail fills both grids and copies the
' newest prescription into the fields, keeping its SL_NO and date in the form's fields for Save
' and Print. Edit unlocks the fields, and Save and Print each write by SL_NO plus MR number and
' then rerun Show Detail to refresh the screen. ExecuteQuery and ReturnQueryValue take only a
' connection and are called right after SQL is assigned.
Imports System.IO
Imports System.Data.SqlClient
Public Class GlassPrescription
    ''' <summary>
    ''' Folder for the slip and batch files, read at Load from parameter RFD; file names are
    ''' appended with no separator, so the value must end with one.
    ''' </summary>
    Dim ReceiptFileDestination As String
    ''' <summary>
    ''' Serial of the prescription loaded into the fields; Save and Print use it with the MR number
    ''' to address that single row.
    ''' </summary>
    Dim SL_NO As Integer
    ''' <summary>
    ''' Date of the loaded prescription with no time part; printed in the slip header.
    ''' </summary>
    Dim RefractionDate As Date
    ''' <summary>
    ''' Target that the batch file redirects the slip text to, read in Shown.
    ''' </summary>
    Dim RefractionSlipPrinter As String

    ''' <summary>
    ''' Used for every typed value spliced between quotes in Save and Print; for example the input
    ''' ab'c becomes ab''c, which SQL Server reads back as ab'c.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Value.Replace("'", "''")
    End Function

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnShowDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShowDetail.Click
        If TxtMRNo.Text.Trim = "" Then
            MessageBox.Show("Blank MR No. not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMRNo.Focus()
            Exit Sub
        Else
            ' One batch with two SELECTs: Tables(0) holds the patient row and Tables(1) holds
            ' prescriptions joined to advice rows of type '95.31', newest first. Because the joins
            ' are inner, a prescription lacking a matching unit, operator or technician row is not
            ' listed.
            SQL = "SELECT MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATEDIFF(YEAR,DATE_OF_BIRTH,GETDATE()) AS AGE,SEX,DOOR+','+STREET_LOCALITY AS ADDRESS FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO=@MRNO SELECT G.*,CONVERT(VARCHAR(11),A.ADVICE_DATE,113) AS DATE,L.LOCATION_NAME AS UNIT,O.OPERATOR_NAME,OT.OPTHALMIC_TECHNICIAN_NAME AS OPTH_TECHNICIAN FROM PATIENT_ADVICE_DETAIL A,GLASS_PRESCRIPTION_NO G,LOCATION_MASTER L,OPERATOR_MASTER O,OPTHALMIC_TECHNICIAN_MASTER OT WHERE A.MR_NO=G.MR_NO AND A.SL_NO=G.SL_NO AND A.ADVICE_TYPE='95.31' AND A.COUNSELING_UNIT_CODE=L.LOCATION_CODE AND A.COUNSELOR_CODE=O.OPERATOR_CODE AND OT.OPTHALMIC_TECHNICIAN_CODE=G.OPTH_TECH_CODE AND A.MR_NO=@MRNO ORDER BY A.ADVICE_DATE DESC"
            Dim DaGetDetail As New SqlDataAdapter(SQL, ConSNC)
            ' The single @MRNO parameter serves both statements in the batch.
            DaGetDetail.SelectCommand.Parameters.AddWithValue("@MRNO", TxtMRNo.Text.Trim)
            Dim DsGetDetail As New DataSet
            DaGetDetail.Fill(DsGetDetail)
            If DsGetDetail.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Sorry: Record not found !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtMRNo.Focus()
                Exit Sub
            Else
                ' Locking the MR number keeps the TxtMRNo value used by Save and Print paired with
                ' the SL_NO loaded below.
                TxtMRNo.Enabled = False
                BtnShowDetail.Enabled = False
                GVPatientDetail.DataSource = DsGetDetail.Tables(0)
                GVPatientDetail.Columns.Item("PATIENT_NAME").Width = 157
                GVPatientDetail.Columns.Item("NEXT_OF_KIN").Width = 150
                GVPatientDetail.Columns.Item("AGE").Width = 50
                GVPatientDetail.Columns.Item("SEX").Width = 50
                GVPatientDetail.Columns.Item("ADDRESS").Width = 200
                GVRefractionDetail.DataSource = DsGetDetail.Tables(1)
                ' Rows already printed are shown in blue.
                For Each GVRow As DataGridViewRow In GVRefractionDetail.Rows
                    If GVRow.Cells("PRINT_STATUS").Value.ToString.Trim = "Y" Then
                        GVRefractionDetail.Rows(GVRow.Index).DefaultCellStyle.ForeColor = Color.Blue
                    End If
                Next
                ' The hidden columns stay in the grid's data; SL_NO and PRINT_STATUS are read from
                ' the table below.
                GVRefractionDetail.Columns.Item("SL_NO").Visible = False
                GVRefractionDetail.Columns.Item("PRINT_STATUS").Visible = False

                ' With the patient found but no prescription, the patient grid stays filled and
                ' the MR box stays locked; only Clear unlocks it.
                If DsGetDetail.Tables(1).Rows.Count = 0 Then
                    MessageBox.Show("Glass Prescription not founded !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BtnClear.Focus()
                    Exit Sub
                Else
                    ' Row 0 is the newest prescription because of ORDER BY A.ADVICE_DATE DESC.
                    LblDetail.Text = "Date: " & DsGetDetail.Tables(1).Rows(0).Item("DATE").ToString & "      Unit: " & DsGetDetail.Tables(1).Rows(0).Item("UNIT").ToString.Trim & "      Operator: " & DsGetDetail.Tables(1).Rows(0).Item("OPERATOR_NAME").ToString.Trim & "      Printed: " & If(DsGetDetail.Tables(1).Rows(0).Item("PRINT_STATUS").ToString.Trim = "Y", "Yes", "No")
                    ' DATE arrives as text, because CONVERT style 113 cut to 11 characters keeps
                    ' day, month abbreviation and year. It is parsed, rewritten as dd/MM/yyyy and
                    ' parsed again, so the second parse relies on the current culture reading the
                    ' day first.
                    RefractionDate = CDate(CDate(DsGetDetail.Tables(1).Rows(0).Item("DATE").ToString).ToString("dd/MM/yyyy"))
                    ' Kept for the WHERE clauses in Save and Print.
                    SL_NO = CInt(DsGetDetail.Tables(1).Rows(0).Item("SL_NO").ToString.Trim)
                    CmbDRESph.Text = DsGetDetail.Tables(1).Rows(0).Item("DRE_SPH").ToString.Trim
                    CmbNRESph.Text = DsGetDetail.Tables(1).Rows(0).Item("NRE_SPH").ToString.Trim
                    CmbRECyl.Text = DsGetDetail.Tables(1).Rows(0).Item("RE_CYL").ToString.Trim
                    CmbREAxis.Text = DsGetDetail.Tables(1).Rows(0).Item("RE_AXIS").ToString.Trim
                    CmbDREV.Text = DsGetDetail.Tables(1).Rows(0).Item("DRE_V").ToString.Trim
                    CmbNREV.Text = DsGetDetail.Tables(1).Rows(0).Item("NRE_V").ToString.Trim
                    CmbDLESph.Text = DsGetDetail.Tables(1).Rows(0).Item("DLE_SPH").ToString.Trim
                    CmbNLESph.Text = DsGetDetail.Tables(1).Rows(0).Item("NLE_SPH").ToString.Trim
                    CmbLECyl.Text = DsGetDetail.Tables(1).Rows(0).Item("LE_CYL").ToString.Trim
                    CmbLEAxis.Text = DsGetDetail.Tables(1).Rows(0).Item("LE_AXIS").ToString.Trim
                    CmbDLEV.Text = DsGetDetail.Tables(1).Rows(0).Item("DLE_V").ToString.Trim
                    CmbNLEV.Text = DsGetDetail.Tables(1).Rows(0).Item("NLE_V").ToString.Trim
                    TxtInstruction.Text = DsGetDetail.Tables(1).Rows(0).Item("INSTRUCTION").ToString.Trim
                    ' CmbTechnician is a drop-down list, so setting Text selects the item whose
                    ' display name matches. The selection is cleared first: a technician who is no
                    ' longer active is not in the list, and Save then keeps the code stored.
                    CmbTechnician.SelectedIndex = -1
                    CmbTechnician.Text = DsGetDetail.Tables(1).Rows(0).Item("OPTH_TECHNICIAN").ToString.Trim
                    ' Save stays off until Edit unlocks the fields.
                    BtnPrint.Enabled = True
                    BtnEdit.Enabled = True
                    BtnSave.Enabled = False
                    ' Drops the local references to the adapter and DataSet.
                    DsGetDetail = Nothing : DaGetDetail = Nothing
                    BtnPrint.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Returns the form to MR entry. Edit, Save and Print are disabled so none can act on the
        ' previous patient's SL_NO.
        TxtMRNo.Clear()
        TxtInstruction.Clear()
        LblDetail.Text = ""
        TxtMRNo.Enabled = True
        BtnShowDetail.Enabled = True
        CmbDLESph.Text = ""
        GVPatientDetail.DataSource = Nothing
        GVRefractionDetail.DataSource = Nothing
        BtnSave.Enabled = False
        BtnEdit.Enabled = False
        BtnPrint.Enabled = False
        CmbDRESph.Enabled = False : CmbNRESph.Enabled = False : CmbRECyl.Enabled = False : CmbREAxis.Enabled = False : CmbDREV.Enabled = False : CmbNREV.Enabled = False : CmbDLESph.Enabled = False : CmbNLESph.Enabled = False : CmbLECyl.Enabled = False : CmbLEAxis.Enabled = False : CmbDLEV.Enabled = False : CmbNLEV.Enabled = False : TxtInstruction.Enabled = False : CmbTechnician.Enabled = False
        TxtMRNo.Focus()
    End Sub

    Private Sub GlassPrescription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Four SELECTs in one batch become Tables(0) to Tables(3). One sphere list feeds the
        ' distance and near combos of both eyes, cylinder skips NULL rows, and axis and vision
        ' each have their own list.
        SQL = "SELECT SPH_NO FROM SPHCYL_MASTER  ORDER BY SPH_NO SELECT CYL_NO FROM SPHCYL_MASTER WHERE CYL_NO IS NOT NULL ORDER BY CYL_NO SELECT AXIS FROM AXIS_MASTER ORDER BY AXIS SELECT Vision FROM Vision_Master ORDER BY Vision "
        Dim DaGetCounter As New SqlDataAdapter(SQL, ConOptical)
        Dim DsGetCounter As New DataSet
        DaGetCounter.Fill(DsGetCounter)
        For Each Dr As DataRow In DsGetCounter.Tables(0).Rows
            CmbDRESph.Items.Add(Dr("SPH_NO").ToString.Trim)
            CmbNRESph.Items.Add(Dr("SPH_NO").ToString.Trim)
            CmbDLESph.Items.Add(Dr("SPH_NO").ToString.Trim)
            CmbNLESph.Items.Add(Dr("SPH_NO").ToString.Trim)
        Next
        For Each Dr As DataRow In DsGetCounter.Tables(1).Rows
            CmbRECyl.Items.Add(Dr("CYL_NO").ToString.Trim)
            CmbLECyl.Items.Add(Dr("CYL_NO").ToString.Trim)
        Next
        For Each Dr As DataRow In DsGetCounter.Tables(2).Rows
            CmbREAxis.Items.Add(Dr("AXIS").ToString.Trim)
            CmbLEAxis.Items.Add(Dr("AXIS").ToString.Trim)
        Next
        For Each Dr As DataRow In DsGetCounter.Tables(3).Rows
            CmbDREV.Items.Add(Dr("Vision").ToString.Trim)
            CmbNREV.Items.Add(Dr("Vision").ToString.Trim)
            CmbDLEV.Items.Add(Dr("Vision").ToString.Trim)
            CmbNLEV.Items.Add(Dr("Vision").ToString.Trim)
        Next
        ' Only technicians marked active are offered, bound with the name shown and the code as
        ' SelectedValue, which Save writes.
        SQL = "SELECT OPTHALMIC_TECHNICIAN_CODE,OPTHALMIC_TECHNICIAN_NAME FROM OPTHALMIC_TECHNICIAN_MASTER WHERE ACTIVE='Y' ORDER BY OPTHALMIC_TECHNICIAN_NAME"
        DaGetCounter = New SqlDataAdapter(SQL, ConSNC)
        DsGetCounter = New DataSet : DsGetCounter.Clear()
        DaGetCounter.Fill(DsGetCounter)
        CmbTechnician.DataSource = DsGetCounter.Tables(0)
        CmbTechnician.DisplayMember = "OPTHALMIC_TECHNICIAN_NAME"
        CmbTechnician.ValueMember = "OPTHALMIC_TECHNICIAN_CODE"
        DsGetCounter = Nothing : DaGetCounter = Nothing
        ' The folder setting comes from ConOptical, while the technician list above comes from
        ' ConSNC.
        SQL = "SELECT VALUE FROM FRONT_END_PARAMETER_MASTER WHERE CODE='RFD'"
        ReceiptFileDestination = ReturnQueryValue(ConOptical)
    End Sub
    ''' <summary>
    ''' Blank text passes. Other text must match a list item through FindStringExact, which ignores
    ''' case. On a mismatch it only warns and returns focus; the text stays and Save can still write
    ''' it.
    ''' </summary>
    Sub ValidateCmb(ByVal Cmb As ComboBox)
        If Cmb.Text.Trim = "" Then
            Exit Sub
        Else
            If Cmb.FindStringExact(Cmb.Text.Trim) < 0 Then
                MessageBox.Show("Entered value doesn't exists in the List !", "Invalid Value:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cmb.Focus()
                Exit Sub
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each prescription combo below runs the same list check when focus leaves it.
    ''' </summary>
    Private Sub CmbDRESph_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDRESph.Leave
        ValidateCmb(CmbDRESph)
    End Sub

    Private Sub CmbNRESph_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNRESph.Leave
        ValidateCmb(CmbNRESph)
    End Sub

    Private Sub CmbRECyl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRECyl.Leave
        ValidateCmb(CmbRECyl)
    End Sub

    Private Sub CmbREAxis_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbREAxis.Leave
        ValidateCmb(CmbREAxis)
    End Sub

    Private Sub CmbDREV_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDREV.Leave
        ValidateCmb(CmbDREV)
    End Sub

    Private Sub CmbNREV_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNREV.Leave
        ValidateCmb(CmbNREV)
    End Sub

    Private Sub CmbDLESph_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDLESph.Leave
        ValidateCmb(CmbDLESph)
    End Sub

    Private Sub CmbNLESph_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNLESph.Leave
        ValidateCmb(CmbNLESph)
    End Sub

    Private Sub CmbLECyl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLECyl.Leave
        ValidateCmb(CmbLECyl)
    End Sub

    Private Sub CmbLEAxis_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLEAxis.Leave
        ValidateCmb(CmbLEAxis)
    End Sub

    Private Sub CmbDLEV_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDLEV.Leave
        ValidateCmb(CmbDLEV)
    End Sub

    Private Sub CmbNLEV_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNLEV.Leave
        ValidateCmb(CmbNLEV)
    End Sub

    ''' <summary>
    ''' Print is disabled while editing so unsaved changes cannot be printed; Save turns it back on.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BtnSave.Enabled = True
        BtnEdit.Enabled = False
        BtnPrint.Enabled = False
        CmbDRESph.Enabled = True : CmbNRESph.Enabled = True : CmbRECyl.Enabled = True : CmbREAxis.Enabled = True : CmbDREV.Enabled = True : CmbNREV.Enabled = True : CmbDLESph.Enabled = True : CmbNLESph.Enabled = True : CmbLECyl.Enabled = True : CmbLEAxis.Enabled = True : CmbDLEV.Enabled = True : CmbNLEV.Enabled = True : TxtInstruction.Enabled = True : CmbTechnician.Enabled = True
        CmbDRESph.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' The update and the audit row go in one batch on ConSNC. SqlText doubles single quotes so
        ' typed values stay inside their quoted literals. With no technician picked the stored
        ' code stays.
        SQL = "UPDATE GLASS_PRESCRIPTION_NO SET DRE_SPH='" & SqlText(CmbDRESph.Text.Trim) & "',NRE_SPH='" & SqlText(CmbNRESph.Text.Trim) & "',RE_CYL='" & SqlText(CmbRECyl.Text.Trim) & "',RE_AXIS='" & SqlText(CmbREAxis.Text.Trim) & "',DRE_V='" & SqlText(CmbDREV.Text.Trim) & "',NRE_V='" & SqlText(CmbNREV.Text.Trim) & "',DLE_SPH='" & SqlText(CmbDLESph.Text.Trim) & "',NLE_SPH='" & SqlText(CmbNLESph.Text.Trim) & "',LE_CYL='" & SqlText(CmbLECyl.Text.Trim) & "',LE_AXIS='" & SqlText(CmbLEAxis.Text.Trim) & "',DLE_V='" & SqlText(CmbDLEV.Text.Trim) & "',NLE_V='" & SqlText(CmbNLEV.Text.Trim) & "',INSTRUCTION='" & SqlText(TxtInstruction.Text.Trim) & "',OPTH_TECH_CODE=" & If(CmbTechnician.SelectedIndex < 0, "OPTH_TECH_CODE", "'" & SqlText(CmbTechnician.SelectedValue.ToString.Trim) & "'") & " WHERE SL_NO=" & SL_NO & " AND MR_NO='" & SqlText(TxtMRNo.Text.Trim) & "' INSERT INTO ENTRY_DETAIL_MASTER(MR_NO,MODULE_CODE,DATE,USER_CODE,REMARK) VALUES('" & SqlText(TxtMRNo.Text.Trim) & "','OMS',GETDATE(),'" & USERCODE & "','EDIT PRESCRIPTION')"
        ' The WHERE uses the SL_NO kept by Show Detail and the locked MR number, so only the
        ' loaded row changes; USERCODE identifies the editor in the audit row.
        ExecuteQuery(ConSNC)
        MessageBox.Show("Record Successfully Updated !", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Rerunning Show Detail reloads the stored values and the grid, and leaves the MR box
        ' locked because its text is not blank.
        BtnShowDetail_Click(New Object, New EventArgs)
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        BtnPrint.Enabled = True
        ' Fields are locked again so further changes need another Edit.
        CmbDRESph.Enabled = False : CmbNRESph.Enabled = False : CmbRECyl.Enabled = False : CmbREAxis.Enabled = False : CmbDREV.Enabled = False : CmbNREV.Enabled = False : CmbDLESph.Enabled = False : CmbNLESph.Enabled = False : CmbLECyl.Enabled = False : CmbLEAxis.Enabled = False : CmbDLEV.Enabled = False : CmbNLEV.Enabled = False : TxtInstruction.Enabled = False : CmbTechnician.Enabled = False
        BtnPrint.Focus()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If MessageBox.Show("You are sure to print Glass Prescription ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try
            ' Creating a folder that already exists raises nothing, so this only ensures the path
            ' exists.
            My.Computer.FileSystem.CreateDirectory(ReceiptFileDestination)
            ' FileMode.Create overwrites the slip from the previous print each time.
            Dim MyFileStream As New FileStream(ReceiptFileDestination & "GlassPrescription.txt", FileMode.Create, FileAccess.Write)
            Dim MyStreamWriter As New StreamWriter(MyFileStream)
            ' Seven blank lines form the top margin of the slip.
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            ' Chr(27) followed by E and by F are the ESC/P codes that turn emphasized print on and
            ' off around the MR number.
            SQL = "MR. No.  : " & Chr(27) & "E" & TxtMRNo.Text.Trim & Chr(27) & "F"
            ' The padding counts the four escape characters, which take no space on paper. An MR
            ' number longer than 24 characters makes the Space count negative, which throws and
            ' ends in the Catch below.
            SQL = SQL & Space(39 - SQL.Length) & "Date:" & RefractionDate.Date
            MyStreamWriter.WriteLine(SQL)
            MyStreamWriter.WriteLine("Pt's Name: " & Chr(27) & "E" & GVPatientDetail.Rows(0).Cells("PATIENT_NAME").Value.ToString.Trim & " " & GVPatientDetail.Rows(0).Cells("NEXT_OF_KIN").Value.ToString.Trim & Chr(27) & "F")
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine("|---------------------------------------------------|")
            MyStreamWriter.WriteLine("| |        RIGHT EYE       |          LEFT EYE      |")
            MyStreamWriter.WriteLine("|---------------------------------------------------|")
            MyStreamWriter.WriteLine("| | SPH  | CYL  |AXIS| VA  | SPH  | CYL  |AXIS| VA  |")
            MyStreamWriter.WriteLine("|---------------------------------------------------|")
            MyStreamWriter.WriteLine("| |      |      |    |     |      |      |    |     |")
            ' Each Space(n - SQL.Length) pads so the next bar lands at index n, matching the
            ' header borders at 9, 16, 21, 27, 34, 41 and 46. For example, "|D|-1.25" has 8
            ' characters, Space(1) adds one, and the bar falls at index 9. A value wider than its
            ' column makes the count negative and throws.
            SQL = "|D|" & CmbDRESph.Text.Trim
            SQL = SQL & Space(9 - SQL.Length) & "|" & CmbRECyl.Text.Trim
            SQL = SQL & Space(16 - SQL.Length) & "|" & CmbREAxis.Text.Trim
            SQL = SQL & Space(21 - SQL.Length) & "|" & CmbDREV.Text.Trim
            SQL = SQL & Space(27 - SQL.Length) & "|" & CmbDLESph.Text.Trim
            SQL = SQL & Space(34 - SQL.Length) & "|" & CmbLECyl.Text.Trim
            SQL = SQL & Space(41 - SQL.Length) & "|" & CmbLEAxis.Text.Trim
            SQL = SQL & Space(46 - SQL.Length) & "|" & CmbDLEV.Text.Trim
            MyStreamWriter.WriteLine(SQL)
            MyStreamWriter.WriteLine("|-|------|      |    |-----|------|      |    |-----|")
            MyStreamWriter.WriteLine("| |      |      |    |     |      |      |    |     |")
            ' The near row leaves CYL and AXIS empty, since each eye has a single cylinder and
            ' axis.
            SQL = "|N|" & CmbNRESph.Text.Trim
            SQL = SQL & Space(9 - SQL.Length) & "|"
            SQL = SQL & Space(16 - SQL.Length) & "|"
            SQL = SQL & Space(21 - SQL.Length) & "|" & CmbNREV.Text.Trim
            SQL = SQL & Space(27 - SQL.Length) & "|" & CmbNLESph.Text.Trim
            SQL = SQL & Space(34 - SQL.Length) & "|"
            SQL = SQL & Space(41 - SQL.Length) & "|"
            SQL = SQL & Space(46 - SQL.Length) & "|" & CmbNLEV.Text.Trim
            MyStreamWriter.WriteLine(SQL)
            MyStreamWriter.WriteLine("|---------------------------------------------------|")
            MyStreamWriter.WriteLine("Instruction: " & TxtInstruction.Text.Trim)
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine("D- Distance, N- Near, VA- Vision")
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            MyStreamWriter.WriteLine()
            ' The writer is closed before the batch is created, so the text is flushed to disk
            ' before the batch reads it.
            MyStreamWriter.Close()
            MyFileStream.Close()
            ' The batch holds one type command that redirects the slip text to the printer target;
            ' it too is overwritten on each print.
            Dim MyFileStream1 As New FileStream(ReceiptFileDestination & "GlassPrescription.bat", FileMode.Create, FileAccess.Write)
            Dim MyStreamWriter1 As New StreamWriter(MyFileStream1)
            MyStreamWriter1.WriteLine("type " & ReceiptFileDestination & "GlassPrescription.txt> " & RefractionSlipPrinter)
            MyStreamWriter1.Close()
            MyFileStream1.Close()
            ' With Wait set to False, Shell returns at once without waiting for the copy to
            ' finish.
            Shell(ReceiptFileDestination & "GlassPrescription.bat", AppWinStyle.MinimizedFocus, False)
        Catch ex As Exception
            ' Any error while writing or launching skips the PRINT_STATUS update below, so the row
            ' stays unprinted.
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Reached only when writing the files and starting the batch raised no error.
        SQL = "UPDATE GLASS_PRESCRIPTION_NO SET PRINT_STATUS='Y' WHERE SL_NO=" & SL_NO & " AND MR_NO='" & SqlText(TxtMRNo.Text.Trim) & "'"
        ExecuteQuery(ConSNC)
        ' The refresh shows the row in blue and Printed: Yes in the detail label.
        BtnShowDetail_Click(New Object, New EventArgs)
        BtnClear.Focus()
    End Sub

    Private Sub BtnDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelivery.Click
        ' Opens the delivery form as a child of OpticalMDI, through its default instance.
        Delevary.MdiParent = OpticalMDI
        Delevary.Show()
        Delevary.BringToFront()
    End Sub

    Private Sub BtnOrderBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOrderBooking.Click
        ' Opens the registration form the same way.
        Patient_Registration.MdiParent = OpticalMDI
        Patient_Registration.Show()
        Patient_Registration.BringToFront()
    End Sub

    Private Sub GlassPrescription_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Shown runs after Load, so the lists are already filled when the printer setting is
        ' checked.
        RefractionSlipPrinter = ReturnSoftwareSetting("[GLASS PRESCRIPTION PRINTER]")
        ' With no printer set, this form closes. Disposing the default instance of
        ' PrinterSettingOption makes the next reference create a fresh one, which ShowDialog then
        ' opens modally.
        If RefractionSlipPrinter = "" Then
            Me.Close()
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
        End If
    End Sub
End Class
