' Turns the optical order on this form into fixed-width receipt text files and prints them by
' writing a one-line batch file that copies the text to OpticalReceiptPrinter, then running it
' with Shell. Both print routines overwrite the same Receipt.txt and Receipt.bat, so a reprint
' repeats whichever slip was written last. The other handlers reset the form and the shared amount
' fields, check the authority choice, and apply subsidies before calling AmountCalculation.
' Choosing a fitted or frame item looks up its HSN code through ConOptical and sums its tax
' percentage from DSMaster, and the slip later prints those values.
Imports System.Data.SqlClient

Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the itemised tax slip. Five blank lines come first, then a header. Then come the
    ''' numbered item rows, padded to a fixed block of lines. Then the payment line, the CGST and
    ''' SGST lines, the total and the amount in words. Money columns are right-aligned so they end
    ''' at column 37.
    ''' </summary>
    Public Sub PrintSlipContacare()
        Dim fs As System.IO.FileStream = Nothing
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            My.Computer.FileSystem.CreateDirectory(ReceiptFileDestination) 'Create Directory if it does not exist

            ' FileMode.Create truncates any earlier slip, so Receipt.txt only ever holds the
            ' latest print.
            fs = New System.IO.FileStream(ReceiptFileDestination & "Receipt.txt", IO.FileMode.Create, IO.FileAccess.Write)
            sw = New System.IO.StreamWriter(fs)
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine("GSTIN: 23AAAAA0000A1Z5")
            sw.WriteLine("Order No.: " & TxtOrderNo.Text.Trim())
            ' SQL is reused here only as a line buffer. With registration number "12345", the
            ' prefix is 11 characters, so 19 spaces follow and the date starts at column 30. A
            ' prefix longer than 30 characters gives Space a negative count, which raises an
            ' exception that the Catch reports.
            SQL = Space(6) & Txt_RegNo.Text.Trim()
            SQL = SQL & Space(30 - SQL.Length) & ServerDate.Date
            sw.WriteLine(SQL)
            sw.WriteLine(Space(30) & TimeOfDay.ToShortTimeString())
            sw.WriteLine(Space(6) & Txt_PName.Text.Trim)
            ' IIf evaluates both branches, so the MaskedTextBox1 substrings run even when fitted
            ' is "Yes", and text shorter than 5 characters throws. For "10:30 AM" the time prints
            ' as "10:30AM", made from the first five characters plus the last two.
            sw.WriteLine(IIf(Cmb_fitted.Text = "Yes", "", "Delivery on:" & DtpDeliveryDate.Value.Date & " " & MaskedTextBox1.Text.Substring(0, 5) & MaskedTextBox1.Text.Substring(MaskedTextBox1.Text.Length - 2, 2)))
            sw.WriteLine()
            sw.WriteLine()
            ' RowCount starts at 1 and goes up once per line written in the item block. The
            ' padding loop below uses it.
            Dim RowCount As Int16 = 1
            ' A "Yes" fitted order prints only the fitted item. Otherwise the other-charge, glass
            ' and frame rows are printed, each only if chosen.
            If Cmb_fitted.Text.Trim = "Yes" Then

                ' Each row is a number padded to 5 characters, then a description of up to 23
                ' characters. Any overflow goes to a new line indented 5, and the amount is
                ' appended to whichever line comes last.
                SQL = " 1."
                SQL = SQL & Space(5 - SQL.Length)
                If CmbFitted.Text.Trim.Length > 23 Then
                    SQL = SQL + CmbFitted.Text.Trim.Substring(0, 23)
                    sw.WriteLine(SQL)
                    RowCount = RowCount + 1
                    SQL = Space(5) & CmbFitted.Text.Trim.Substring(23, CmbFitted.Text.Trim.Length - 23)
                Else
                    SQL = SQL & CmbFitted.Text.Trim
                End If
                ' Right-aligns the amount to end at column 37. For a 10-character name, the line
                ' is 15 characters; with amount "450", 37 - 15 - 3 = 19 spaces are added. An
                ' overflow line that is too long makes the count negative and throws.
                SQL = SQL & Space(37 - SQL.Length - TxtFittedAmount.Text.Trim.Length) & TxtFittedAmount.Text.Trim
                sw.WriteLine(SQL)
                RowCount = RowCount + 1
                sw.WriteLine(Space(5) & "HSN Code:" & HSNCodeFitted & " " & "Tax " & TxtFittedTax.Text & "%")
                RowCount = RowCount + 1

            Else
                ' i numbers only the rows actually printed. If no other charge is chosen, the
                ' glass row becomes "1.".
                Dim i As Int16 = 1
                If CmbOtherCharge.Text.Trim <> "" Then
                    SQL = " " & i & "."
                    i = i + 1
                    SQL = SQL & Space(5 - SQL.Length)
                    If CmbOtherCharge.Text.Trim.Length > 23 Then
                        SQL = SQL + CmbOtherCharge.Text.Trim.Substring(0, 23)
                        sw.WriteLine(SQL)
                        RowCount = RowCount + 1
                        SQL = Space(5) & CmbOtherCharge.Text.Trim.Substring(23, CmbOtherCharge.Text.Trim.Length - 23)
                    Else
                        SQL = SQL & CmbOtherCharge.Text.Trim
                    End If
                    SQL = SQL & Space(37 - SQL.Length - TxtOtherChargeAmont.Text.Trim.Length) & TxtOtherChargeAmont.Text.Trim
                    sw.WriteLine(SQL)
                    RowCount = RowCount + 1
                    sw.WriteLine(Space(5) & "HSN Code:" & HSNCodeoOtherCharge & " " & "Tax " & TxtOtherChargeTax.Text & "%")
                    RowCount = RowCount + 1
                End If

                If CmbGlass.Text.Trim <> "" Then
                    SQL = " " & i & "."
                    i = i + 1
                    SQL = SQL & Space(5 - SQL.Length)
                    ' The word " GLASS" is appended before the 23-character wrap check, so it
                    ' counts toward the wrap.
                    Dim Item As String = CmbGlass.Text.Trim & " GLASS"
                    If Item.Length > 23 Then
                        SQL = SQL + Item.Substring(0, 23)
                        sw.WriteLine(SQL)
                        RowCount = RowCount + 1
                        SQL = Space(5) & Item.Substring(23, Item.Length - 23)
                    Else
                        SQL = SQL & Item
                    End If
                    SQL = SQL & Space(37 - SQL.Length - TxtGlassAmount.Text.Trim.Length) & TxtGlassAmount.Text.Trim
                    sw.WriteLine(SQL)
                    RowCount = RowCount + 1
                    Item = Nothing
                    sw.WriteLine(Space(5) & "HSN Code:" & HSNCodeGlass & " " & "Tax " & TxtGlassTax.Text & "%")
                    RowCount = RowCount + 1
                End If
                If CmbFrame.Text.Trim <> "" Then
                    SQL = " " & i & "."
                    i = i + 1
                    SQL = SQL & Space(5 - SQL.Length)
                    If CmbFrame.Text.Trim.Length > 23 Then
                        SQL = SQL + CmbFrame.Text.Trim.Substring(0, 23)
                        sw.WriteLine(SQL)
                        RowCount = RowCount + 1
                        SQL = Space(5) & CmbFrame.Text.Trim.Substring(23, CmbFrame.Text.Trim.Length - 23)
                    Else
                        SQL = SQL & CmbFrame.Text.Trim
                    End If
                    SQL = SQL & Space(37 - SQL.Length - TxtFrameAmount.Text.Trim.Length) & TxtFrameAmount.Text.Trim
                    sw.WriteLine(SQL)
                    RowCount = RowCount + 1
                    sw.WriteLine(Space(5) & "HSN Code:" & HSNCodeFrame & " " & "Tax " & TxtFrameTax.Text & "%")
                    RowCount = RowCount + 1
                End If
                i = 0
            End If

            ' Writes 12 - RowCount blank lines, so the item block takes 11 lines whatever the item
            ' count. For one unwrapped item, RowCount is 3 and 9 blanks follow 2 item lines. If
            ' RowCount is already above 11, nothing is added.
            For a As Int16 = RowCount To 11
                sw.WriteLine()
            Next
            RowCount = 0

            ' PAID, FREE and SUBSIDY each write two lines, so the tax lines stay on the same row.
            ' Any other category writes none, and everything below moves up two lines.
            If CmbPaymentCategory.Text = "PAID" Then
                sw.WriteLine()
                sw.WriteLine()
            ElseIf CmbPaymentCategory.Text = "FREE" Then
                sw.WriteLine()
                sw.WriteLine("     FREE BY: " & CmbAuthority.Text.Trim())
            ElseIf CmbPaymentCategory.Text = "SUBSIDY" Then
                Const DiscountText As String = "Subsidy Amount: "
                ' The label is right-aligned to column 28, and DiscountAmount is right-aligned in
                ' the next 9 columns, ending at column 37.
                sw.WriteLine(Space(28 - DiscountText.Length) & DiscountText & Space(9 - DiscountAmount.ToString().Length) & DiscountAmount)
                sw.WriteLine("     Subsidy by: " & CmbAuthority.Text.Trim())
            End If
            ' The total tax is split evenly between CGST and SGST. Val gives 0 for non-numeric
            ' text. For "90", the padding is 15 - 2 + 5 = 18 spaces, and each line prints 45.
            sw.WriteLine(Space(15 - TxtTotalTaxAmount.Text.Length + "CGST ".Length) & "CGST             " & Val(TxtTotalTaxAmount.Text) / 2)
            sw.WriteLine(Space(15 - TxtTotalTaxAmount.Text.Length + "SGST ".Length) & "SGST             " & Val(TxtTotalTaxAmount.Text) / 2)
            sw.WriteLine(Space(37 - TxtActualAmount.Text.Length) & TxtActualAmount.Text)
            sw.WriteLine(AmtInWord(TxtActualAmount.Text))
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.Close()
            fs.Close()

            ' The batch file holds a single type command that redirects Receipt.txt to the printer
            ' target. Reprintslip reruns this same file.
            Dim FS1 As New System.IO.FileStream(ReceiptFileDestination & "Receipt.bat", IO.FileMode.Create, IO.FileAccess.Write)
            Dim sw1 As New System.IO.StreamWriter(FS1)
            sw1.WriteLine("type " & ReceiptFileDestination & "Receipt.txt> " & OpticalReceiptPrinter)
            sw1.Close()
            FS1.Close()
            ' Shell starts the batch minimized and returns without waiting for it to finish.
            Shell(ReceiptFileDestination & "Receipt.bat", vbMinimizedFocus)

        Catch ex As Exception
            ' Closes whichever writer was already opened, so a failure partway through does not
            ' leave Receipt.txt locked for the next print.
            If sw IsNot Nothing Then sw.Close()
            If fs IsNot Nothing Then fs.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Locks both item panels, the grade box and Save. Cmb_fitted_GotFocus reopens the panels, and
    ''' Txt_PName_LostFocus reopens Save.
    ''' </summary>
    Private Sub DISABLE()

        Panel2.Enabled = False
        Panel3.Enabled = False
        CmbGrade.Enabled = False
        Btn_Save.Enabled = False


    End Sub

    ''' <summary>
    ''' Works out the next serial number into INT_SERNO from SER_NO_OP in GET_ORDER_NO. Reading it
    ''' through a binding on TextBox1 shows the first row's value.
    ''' </summary>
    Private Sub GET_SER_NO()
        Try
            Dim MYDATA As New SqlClient.SqlDataAdapter("SELECT  SER_NO_OP FROM GET_ORDER_NO" & "", ConOptical)
            Dim DS As New DataSet
            MYDATA.Fill(DS, "GET_ORDER_NO")
            Dim DC As New DataView(DS.Tables("GET_ORDER_NO"))
            ' The old binding is cleared first, because adding a second binding to the same Text
            ' property throws.
            TextBox1.DataBindings.Clear()



            TextBox1.DataBindings.Add("TEXT", DC, "SER_NO_OP")
            ' No row, or an empty value, starts the numbering at 1. Otherwise the stored number
            ' plus one is used, and non-numeric text throws in CInt and is reported.
            If TextBox1.Text = "" Then
                INT_SERNO = 1
            Else
                INT_SERNO = CInt(TextBox1.Text)
                INT_SERNO += 1
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the patient and amount fields for a new entry. It re-enables the key field that
    ''' matches the current patient type, so the next patient can be looked up.
    ''' </summary>
    Private Sub ClearControlData()
        If Trim(CmbPatientType.Text) = "FOLLOW_UP" Then
            Txt_IPANo.Enabled = True
        ElseIf Trim(CmbPatientType.Text) = "OPD" Then
            Txt_RegNo.Enabled = True
        End If
        Txt_PName.Clear()
        Txt_FName.Clear()
        Txt_Age.Clear()
        Txt_Sex.Clear()
        Txt_VP.Clear()
        CmbDistrict.Text = ""
        TxtActualAmount.Text = 0
        TxtTotalAmount.Text = 0
        TxtBalanceAmount.Text = 0
        TxtPrepaidAmount.Text = 0
        TxtGlassAmount.Text = 0
        TxtFrameAmount.Text = 0
        TxtFittedAmount.Text = 0
        TxtRightEyeGlassAmount.Text = 0
        TxtLeftEyeGlassAmount.Text = 0
        TxtInstruction.Clear()
        Txt_IPANo.Clear()
        CmbOtherCharge.Text = ""
        TxtTotalTaxAmount.Text = 0
        TxtOtherChargeSubsidy.Text = 0
        TxtGlassSubsidy.Text = 0
        TxtFrameSubsidy.Text = 0
        TxtFittedSubsidy.Text = 0
        TxtTotalSubsidy.Text = 0
        TxtDiscountAmount.Text = 0
        LblCellNo.Text = ""

        ' Locks the detail area and opens the top area, so a patient has to be fetched again
        ' before any details are entered.
        PnlDetail.Enabled = False
        PnlTop.Enabled = True

    End Sub

    ''' <summary>
    ''' Clears the text fields, then resets the module-level discount and glass amounts. This way
    ''' the next AmountCalculation does not carry over values from the previous patient.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Txt_RegNo.Clear()

        ClearControlData()
        CLEAR_COMBO()
        DISABLE()
        DiscountAmount = 0.0
        GLASSLE_AMOUNT = 0.0
        GLASSRE_AMOUNT = 0.0

        DiscountPercentage = 0

        LEFTEYEGLASSAMOUNT = 0.0
        RIGHTEYEGLASSAMOUNT = 0.0


        ' Focus goes to the lookup field for OPD or FOLLOW_UP. For any other type, it goes back to
        ' the patient type itself.
        If CmbPatientType.Text.Trim = "OPD" Then
            Txt_RegNo.Focus()
        ElseIf CmbPatientType.Text.Trim = "FOLLOW_UP" Then
            Txt_IPANo.Focus()
        Else
            CmbPatientType.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Empties the vision, lens, item and payment combos. Setting Text only clears the typed or
    ''' shown value and leaves the item lists in place.
    ''' </summary>
    Private Sub CLEAR_COMBO()
        CmbREDisVision.Text = ""
        CmbRENearVision.Text = ""
        CmbLEDisVision.Text = ""
        CmbLENearVision.Text = ""
        CmbREDisSph.Text = ""
        CmbRENearSph.Text = ""
        CmbLEDisSph.Text = ""
        CmbLENearSph.Text = ""
        CmbRECyl.Text = ""
        CmbLECyl.Text = ""
        CmbREAxis.Text = ""
        CmbLEAxis.Text = ""
        CmbGlass.Text = ""
        CmbFrame.Text = ""
        CmbFitted.Text = ""
        CmbGrade.Text = ""
        CmbPaymentCategory.Text = ""
        CmbAuthority.Text = ""

    End Sub

    Private Sub cmbrenv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRENearVision.LostFocus
        CHECK_COMBO_VALUE(CmbRENearVision)
    End Sub
    Private Sub cmblenv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLENearVision.LostFocus
        CHECK_COMBO_VALUE(CmbLENearVision)
    End Sub

    Private Sub Cmb_auth_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAuthority.LostFocus
        ' The patient type is compared with "FOLLOW_UP" and the authority with "FOLLOWUP". So the
        ' FOLLOWUP authority is accepted only for follow-up patients, and is cleared for any other
        ' type.
        If Trim(CmbPatientType.Text) <> "FOLLOW_UP" And Trim(CmbAuthority.Text) = "FOLLOWUP" Then
            MessageBox.Show("This Authority is not Valid For " & vbCrLf & Trim(CmbPatientType.Text) & " Patient", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbAuthority.Text = ""
            Exit Sub
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Delevary.MdiParent = OpticalMDI
        Delevary.Show()
        Delevary.BringToFront()
    End Sub
    'Here We added Button7_Click for Subsidy Textbox
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDiscountCancel.Click
        ' Hides the subsidy box and zeroes its inputs and DiscountAmount. AmountCalculation is not
        ' called here.
        GroupBox_Discount.Visible = False
        TxtDiscountAmount.Text = 0
        TxtSubsidyPercentage.Text = 0
        DiscountAmount = 0
        ChkDiscount.Checked = False
        CmbPaymentCategory.Focus()
    End Sub

    Private Sub BtnDiscountOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDiscountOk.Click

        Try

            ' Blank inputs are treated as 0 so the CInt and CDbl conversions below do not throw on
            ' empty text.
            If Trim(TxtSubsidyPercentage.Text) = "" Then
                TxtSubsidyPercentage.Text = 0
            End If

            If Trim(TxtDiscountAmount.Text) = "" Then
                TxtDiscountAmount.Text = 0

            End If
            DiscountPercentage = CInt(TxtSubsidyPercentage.Text)


            ' When checked, the subsidy is the sum of the four per-item subsidy fields. Otherwise,
            ' the amount typed in TxtDiscountAmount is used.
            If ChkDiscount.Checked = True Then
                TxtDiscountAmount.Text = CInt(TxtOtherChargeSubsidy.Text) + CInt(TxtGlassSubsidy.Text) + CInt(TxtFrameSubsidy.Text) + CInt(TxtFittedSubsidy.Text)

            End If

            DiscountAmount = CDbl(TxtDiscountAmount.Text)
            TxtTotalSubsidy.Text = DiscountAmount
            ' The text total is converted to a number for the comparison. A discount of 500
            ' against an actual amount of "500" is refused, and the box stays open for correction.
            If DiscountAmount >= (TxtActualAmount.Text) Then
                MessageBox.Show("Discount >= Net Amount is not Allowed !", "Discount Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            AmountCalculation()
            CmbAuthority.Focus()
            ChkDiscount.Checked = False
            TxtSubsidyPercentage.Text = 0
            GroupBox_Discount.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Txt_PName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PName.LostFocus

        ' A name is required before Save is enabled only when PTS_GROUPCODE is "1". Every other
        ' group enables Save when focus leaves the name box.
        If PTS_GROUPCODE = "1" And Txt_PName.Text = "" Then
            Btn_Save.Enabled = False
        Else

            Btn_Save.Enabled = True
        End If
    End Sub

    Private Sub cmbra_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbREAxis.LostFocus
        CHECK_COMBO_VALUE(CmbREAxis)
    End Sub
    Private Sub cmbla_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLEAxis.LostFocus
        CHECK_COMBO_VALUE(CmbLEAxis)
    End Sub

    ''' <summary>
    ''' Writes the token slip, with token number, order and delivery times, name, next of kin,
    ''' address and the dispensing amount. It overwrites the same Receipt.txt and Receipt.bat as
    ''' PrintSlipContacare.
    ''' </summary>
    Private Sub PrintOpticalReceipt()
        Try
            My.Computer.FileSystem.CreateDirectory(ReceiptFileDestination) 'Create Directory if it does not exist

            Dim fs As New System.IO.FileStream(ReceiptFileDestination & "Receipt.txt", IO.FileMode.Create, IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fs)
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine(Space(15) & "Token No. : " & ONO)
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine("O Date     : " & Txt_CDate.Text & "  O Time : " & TimeOfDay.ToShortTimeString())
            sw.WriteLine()
            sw.WriteLine("D Date     : " & DtpDeliveryDate.Value.Date & "  D Time : " & MaskedTextBox1.Text)
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine("Name       : " & Trim(Txt_PName.Text))
            sw.WriteLine()
            sw.WriteLine("Next of Kin: " & Trim(Txt_FName.Text))

            sw.WriteLine()
            sw.WriteLine("Address    : " & Txt_VP.Text & "," & CmbTaluk.Text & ",")
            sw.WriteLine(Space(12) & CmbDistrict.Text & "," & Txt_State.Text)

            sw.WriteLine()
            sw.WriteLine(Space(15) & "Opt. Dispensing")
            sw.WriteLine(Space(10) & "_______________________")
            sw.WriteLine(Space(20) & Trim(TxtActualAmount.Text) & " /-")
            sw.WriteLine(Space(10) & "_______________________")
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.Close()
            fs.Close()

            Dim FS1 As New System.IO.FileStream(ReceiptFileDestination & "Receipt.bat", IO.FileMode.Create, IO.FileAccess.Write)
            Dim sw1 As New System.IO.StreamWriter(FS1)
            sw1.WriteLine("type " & ReceiptFileDestination & "Receipt.txt> " & OpticalReceiptPrinter)
            sw1.Close()
            FS1.Close()


            Shell(ReceiptFileDestination & "Receipt.bat", vbMinimizedFocus)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Reprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Reprint.Click
        Reprintslip()
    End Sub

    ''' <summary>
    ''' Reruns the existing Receipt.bat, which prints whichever slip was written last. If no batch
    ''' file exists yet, Shell throws and the message is shown.
    ''' </summary>
    Private Sub Reprintslip()
        Try
            Shell(ReceiptFileDestination & "Receipt.bat", vbMinimizedFocus)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Cmb_Ftt_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbFitted.LostFocus
        ' For a FREE order, choosing a fitted item zeroes the balance, actual and prepaid amounts
        ' once focus leaves. This overrides what AmountCalculation set.
        If CmbFitted.Text = "" Then
            Exit Sub
        End If
        If CmbPaymentCategory.Text = "FREE" Then
            TxtBalanceAmount.Text = 0
            TxtActualAmount.Text = 0
            TxtPrepaidAmount.Text = 0
        End If
    End Sub

    Private Sub CmbFitted_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFitted.SelectedIndexChanged
        Try
            ' The shared connection may be closed between uses, so it is reopened before the
            ' lookup, and closed again after it when it was opened here.
            Dim Opened As Boolean = ConOptical.State = ConnectionState.Closed
            If Opened Then
                ConOptical.Open()
            End If

            Dim SASS As String
            SASS = "Select HSNCode from Fitted_Master where FITTED_NAME=@FittedName"
            Dim cmd As New SqlCommand(SASS, ConOptical)
            cmd.Parameters.AddWithValue("@FittedName", CmbFitted.Text)
            ' The HSN code is kept in HSNCodeFitted for PrintSlipContacare's tax line.
            HSNCodeFitted = cmd.ExecuteScalar
            If Opened Then ConOptical.Close()
            ' The combo's selected value becomes the item amount. A missing value throws here, and
            ' the empty Catch then leaves the tax field and totals unchanged.
            TxtFittedAmount.Text = CmbFitted.SelectedValue.ToString
            ' Sums TAX_PERCENTAGE over the fitted rows in DSMaster table 1 whose name matches.
            ' Quotes are doubled, so a name such as O'Neil filters as 'O''Neil'.
            TxtFittedTax.Text = DSMaster.Tables(1).Compute("SUM(TAX_PERCENTAGE)", "FITTED_NAME='" & CmbFitted.Text.Replace("'", "''") & "'").ToString().Trim

            AmountCalculation()
        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Same lookup pattern as the fitted combo, but it uses Frame_Master, HSNCodeFrame and DSMaster
    ''' table 0.
    ''' </summary>
    Private Sub CmbFrame_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFrame.SelectedIndexChanged
        Try
            Dim Opened As Boolean = ConOptical.State = ConnectionState.Closed
            If Opened Then
                ConOptical.Open()
            End If
            Dim SASS As String
            Dim HSNCode As String = ""
            SASS = "Select HSNCode from Frame_Master where FRAME_NAME=@FrameName"
            Dim cmd As New SqlCommand(SASS, ConOptical)
            cmd.Parameters.AddWithValue("@FrameName", CmbFrame.Text)
            HSNCodeFrame = cmd.ExecuteScalar
            If Opened Then ConOptical.Close()
            TxtFrameAmount.Text = CmbFrame.SelectedValue.ToString
            TxtFrameTax.Text = DSMaster.Tables(0).Compute("SUM(TAX_PERCENTAGE)", "FRAME_NAME='" & CmbFrame.Text.Replace("'", "''") & "'").ToString().Trim

            AmountCalculation()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cmb_fitted_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_fitted.GotFocus

        ' "Yes" opens Panel3 and locks Panel2, "No" does the reverse, and any other value locks
        ' both. The panels follow the value only when this combo gains focus.
        If Cmb_fitted.Text = "Yes" Then
            Panel2.Enabled = False
            Panel3.Enabled = True
        ElseIf Cmb_fitted.Text = "No" Then
            Panel3.Enabled = False
            Panel2.Enabled = True
        Else
            Panel3.Enabled = False
            Panel2.Enabled = False
        End If

    End Sub
End Class
