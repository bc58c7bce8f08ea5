#Region "Imports"
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
#End Region
Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

#Region "Billing Slip Print"
    ''' <summary>
    ''' Builds the bill slip as a fixed-width text file and sends it to the receipt printer through
    ''' a generated batch file. Item names fill a 39-character column, and amounts are right-aligned
    ''' in the LineLength field that follows, so every amount ends at the same column. Any
    ''' exception, such as a missing patient row or an amount too long for the field, is caught at
    ''' the end and shown in a message box, and printing stops.
    ''' </summary>
    Public Sub BillSlipPrinting()
        Dim LineLength As Short = 7
        Try
            ' The same directory holds the .txt and .bat files, so it must exist before either is
            ' opened.
            My.Computer.FileSystem.CreateDirectory(AdmissionAndBillingFileDirectory)
            ' FileMode.Create replaces the previous slip, so the directory only ever holds the
            ' most recent bill for reprinting.
            Dim FileAdmissionSlip As New FileStream(AdmissionAndBillingFileDirectory & BillingSlipFileName & ".txt", FileMode.Create, FileAccess.Write)
            Dim StreamWriteAdmissionSlip As New StreamWriter(FileAdmissionSlip)

            ' Four blank lines form the top margin before the receipt number line.
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            Dim str As String = Space(8) & ReceiptNo
            ' Pads so the date starts at column 35. For example, ReceiptNo "R123" gives an
            ' 12-character string, so 23 spaces are added.
            str = str & Space(35 - str.Length) & ServerDate.Date
            StreamWriteAdmissionSlip.WriteLine(str)
            ' SQL is shared state read by ReturnQueryValue, so it must be assigned just before the
            ' call that uses it.
            SQL = "SELECT TOP 1 SYS_DATE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='" & ReceiptNo & "'"
            StreamWriteAdmissionSlip.WriteLine(Space(35) & CDate(ReturnQueryValue(ConSNC)).ToShortTimeString)
            ' Every patient field is read from row 0 of the patient grid, so the grid must already
            ' hold the admitted patient.
            StreamWriteAdmissionSlip.WriteLine(Space(8) & DGVPatientDetail.Rows(0).Cells("ColMrNo").Value.ToString.Trim)
            StreamWriteAdmissionSlip.WriteLine()
            str = Space(8) & Chr(27) & "E" & DGVPatientDetail.Rows(0).Cells("ColName").Value.ToString.Trim & Chr(27) & "F" & " " & DGVPatientDetail.Rows(0).Cells("ColNOK").Value.ToString.Trim
            StreamWriteAdmissionSlip.WriteLine(str)
            str = Space(8) & DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Trim
            StreamWriteAdmissionSlip.WriteLine(str)
            StreamWriteAdmissionSlip.WriteLine(Space(8) & DGVPatientDetail.Rows(0).Cells("ColAddress").Value.ToString.Trim)
            StreamWriteAdmissionSlip.WriteLine(Space(8) & Address1)
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            ' 23 lines are counted for the header and footer. FREE reserves 2 more and SUBSIDY 3
            ' more, matching the extra footer lines each writes below. This keeps the footer at
            ' the same position on the page whatever the payment type.
            Dim LineCount As Short = 23
            If CmbPaymentType.Text.Trim = "FREE" Then
                LineCount = LineCount + 2
            ElseIf CmbPaymentType.Text.Trim = "SUBSIDY" Then
                LineCount = LineCount + 3
            End If

            For j As Short = 0 To DGVChargeType.Rows.Count - 1
                ' A transaction charge skips the charge-list lookup and always prints on one line,
                ' truncated to 39 characters, with its amount.
                If DGVChargeType.Rows(j).Cells("ColChargeType").Value.ToString.Trim = "TRANSACTION CHARGE" Then
                    str = DGVChargeType.Rows(j).Cells("ColChargeType").Value.ToString.Trim
                    If str.Length < 39 Then
                        str = str & Space(39 - str.Length)
                    Else
                        str = str.Substring(0, 39)
                    End If
                    ' Right-aligns the amount in a 7-character field and wraps it in ESC-prefixed
                    ' control sequences. For example, amount "1500" gets 3 leading spaces.
                    str = str & Space(LineLength - DGVChargeType.Rows(j).Cells("ColAmount").Value.ToString.Trim.Length) & Chr(27) & "E" & DGVChargeType.Rows(j).Cells("ColAmount").Value.ToString.Trim & Chr(27) & "F"
                    StreamWriteAdmissionSlip.WriteLine(str)
                    LineCount = LineCount + 1
                Else
                    Dim CloneData As DataTable = DSChargeList.Tables(0).Clone
                    ' Finds the charge-list entry for this charge code. A code with no match
                    ' prints nothing, and each matching row prints the charge once.
                    Dim Row As DataRow() = DSChargeList.Tables(0).Select("CODE='" & DGVChargeType.Rows(j).Cells("ColTypeCode").Value.ToString.Trim & "'", "CODE")
                    For Each rw As DataRow In Row
                        ' Charges with a description print their name without an amount. The
                        ' itemised package lines below carry the amounts instead.
                        If rw("DESCRIPTION_AVAILABLE").ToString = "Y" Then
                            str = DGVChargeType.Rows(j).Cells("ColChargeType").Value.ToString.Trim
                            ' Wraps a long name into 39-character lines, counting each one so the
                            ' padding at the end stays correct.
                            While str.Trim <> ""
                                If str.Length <= 39 Then
                                    StreamWriteAdmissionSlip.WriteLine(str)
                                    LineCount = LineCount + 1
                                    str = ""
                                Else
                                    StreamWriteAdmissionSlip.WriteLine(str.Substring(0, 39))
                                    LineCount = LineCount + 1
                                    str = str.Substring(39, str.Length - 39)
                                End If
                            End While
                            Dim CloneDataSurgery As DataTable = DSSurgeryDescription.Tables(0).Clone
                            ' Picks the package breakdown whose CODE and PACKAGE_AMOUNT both equal
                            ' this grid row. The breakdown shown therefore depends on the exact
                            ' billed amount.
                            Dim RowSurgery As DataRow() = DSSurgeryDescription.Tables(0).Select("CODE='" & DGVChargeType.Rows(j).Cells("ColTypeCode").Value.ToString.Trim & "' AND PACKAGE_AMOUNT=" & DGVChargeType.Rows(j).Cells("ColAmount").Value.ToString.Trim, "CODE")
                            ' The room-type/description table maps each description column to its
                            ' amount column. Only rows typed SURGERY DESCRIPTION are used, and
                            ' each non-empty description becomes a " -" line with its own amount.
                            For Each ffrw As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
                                If ffrw("COLUMN_TYPE") = "SURGERY DESCRIPTION" Then
                                    For Each rww As DataRow In RowSurgery
                                        If rww.Item(ffrw("COLUMN_NAME")).ToString.Trim <> "" Then
                                            str = " -" & rww.Item(ffrw("COLUMN_NAME")).ToString
                                            If str.Length < 39 Then
                                                str = str & Space(39 - str.Length)
                                            Else
                                                str = str.Substring(0, 39)
                                            End If
                                            str = str & Space(LineLength - rww.Item(ffrw("AMOUNT_COLUMN_NAME")).ToString.Length) & Chr(27) & "E" & rww.Item(ffrw("AMOUNT_COLUMN_NAME")).ToString & Chr(27) & "F"
                                            StreamWriteAdmissionSlip.WriteLine(str)
                                            LineCount = LineCount + 1
                                        End If
                                    Next
                                End If
                            Next
                        Else
                            ' Charges without a description also wrap at 39 characters, but only
                            ' the last piece is padded and given the amount. For example, a
                            ' 50-character name prints 39 characters, then 11 characters plus 28
                            ' spaces and the amount.
                            str = DGVChargeType.Rows(j).Cells("ColChargeType").Value.ToString.Trim
                            While str.Trim <> ""
                                If str.Length <= 39 Then
                                    str = str & Space(39 - str.Length)
                                    str = str & Space(LineLength - DGVChargeType.Rows(j).Cells("ColAmount").Value.ToString.Trim.Length) & Chr(27) & "E" & DGVChargeType.Rows(j).Cells("ColAmount").Value.ToString.Trim & Chr(27) & "F"
                                    StreamWriteAdmissionSlip.WriteLine(str)
                                    LineCount = LineCount + 1
                                    str = ""
                                Else
                                    StreamWriteAdmissionSlip.WriteLine(str.Substring(0, 39))
                                    LineCount = LineCount + 1
                                    str = str.Substring(39, str.Length - 39)
                                End If
                            End While
                        End If
                    Next
                End If
            Next
            For i As Short = LineCount To 34
                StreamWriteAdmissionSlip.WriteLine()
            Next
            StreamWriteAdmissionSlip.WriteLine("----------------------------------------------")
            ' The label is 39 characters (20 spaces plus 19), so the amount lines up under the
            ' charge amounts. The subsidy and net labels below also total 39.
            str = Space(20) & "Total Charge : Rs. "
            ' The text boxes are converted to numbers and subtracted, so the slip shows the total
            ' without the admission fee. For example, 2500 minus 500 prints 2000 after 3 spaces.
            str = str & Space(LineLength - (TxtTotalAmount.Text - TxtAdmissionFees.Text).ToString.Length) & Chr(27) & "E" & TxtTotalAmount.Text - TxtAdmissionFees.Text & Chr(27) & "F"
            StreamWriteAdmissionSlip.WriteLine(str)
            If CmbPaymentType.Text.Trim = "FREE" Then
                StreamWriteAdmissionSlip.WriteLine("Free by : " & CmbAuthority.Text)
                str = Space(22) & "Net Charge : Rs. "
                str = str & Space(LineLength - (TxtNetAmount.Text - TxtAdmissionFees.Text).ToString.Length) & Chr(27) & "E" & TxtNetAmount.Text - TxtAdmissionFees.Text & Chr(27) & "F"
                StreamWriteAdmissionSlip.WriteLine(str)
            ElseIf CmbPaymentType.Text.Trim = "SUBSIDY" Then
                StreamWriteAdmissionSlip.WriteLine("Subsidy by: " & CmbAuthority.Text)
                str = Space(19) & "Subsidy Amount: Rs. "
                str = str & Space(LineLength - TxtDiscountAmount.Text.Length) & Chr(27) & "E" & TxtDiscountAmount.Text & Chr(27) & "F"
                StreamWriteAdmissionSlip.WriteLine(str)
                str = Space(22) & "Net Charge : Rs. "
                If str.Length < 39 Then
                    str = str & Space(39 - str.Length)
                End If
                str = str & Space(LineLength - (TxtNetAmount.Text - TxtAdmissionFees.Text).ToString.Length) & Chr(27) & "E" & TxtNetAmount.Text - TxtAdmissionFees.Text & Chr(27) & "F"
                StreamWriteAdmissionSlip.WriteLine(str)
            End If
            StreamWriteAdmissionSlip.WriteLine("----------------------------------------------")
            Try
                ' A net charge of zero gets fixed wording instead of AmtInWord. Any conversion or
                ' wording error leaves a blank line rather than stopping the print.
                If TxtNetAmount.Text - TxtAdmissionFees.Text = 0 Then
                    str = "Rs. Zero Only"
                Else
                    str = AmtInWord(TxtNetAmount.Text - TxtAdmissionFees.Text)
                End If
            Catch ex As Exception
                str = ""
            End Try
            StreamWriteAdmissionSlip.WriteLine(str)
            ' Free bills have no payment mode, so a blank line takes its place and the line count
            ' stays the same.
            If CmbPaymentType.Text.Trim = "FREE" Then
                StreamWriteAdmissionSlip.WriteLine("Operator    : " & MDIEHMS.TSUserName.Text.Trim)
                StreamWriteAdmissionSlip.WriteLine()
            Else
                StreamWriteAdmissionSlip.WriteLine("Payment Mode: " & CmbPaymentMode.Text)
                StreamWriteAdmissionSlip.WriteLine("Operator    : " & MDIEHMS.TSUserName.Text.Trim)
            End If
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            StreamWriteAdmissionSlip.WriteLine()
            ' Both the writer and the stream are closed before the batch file copies the text file
            ' to the printer.
            StreamWriteAdmissionSlip.Close()
            FileAdmissionSlip.Close()
            str = Nothing
            Dim FileAdmissionSlipBatch As New FileStream(AdmissionAndBillingFileDirectory & BillingSlipFileName & ".bat", FileMode.Create, FileAccess.Write)
            Dim StreamWriteAdmissionSlipBatch As New StreamWriter(FileAdmissionSlipBatch)
            ' The batch file uses the shell type command to send the text file to
            ' BillingReceiptPrinter. Because the file stays on disk, BtnLastPrint can reprint by
            ' running it again.
            StreamWriteAdmissionSlipBatch.WriteLine("type " & AdmissionAndBillingFileDirectory & BillingSlipFileName & ".txt" & "> " & BillingReceiptPrinter)
            StreamWriteAdmissionSlipBatch.Close()
            FileAdmissionSlipBatch.Close()
            Shell(AdmissionAndBillingFileDirectory & BillingSlipFileName & ".bat", AppWinStyle.MinimizedFocus)
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
        LineLength = 0
    End Sub
#End Region

    ''' <summary>
    ''' Sets CashDetail to search by MR number across all details and runs the search before showing
    ''' the dialog, so results are already loaded when it opens.
    ''' </summary>
    Private Sub LblCheckCashDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblCheckCashDetail.Click
        CashDetail.RdbMrNo.Checked = True
        CashDetail.TxtSearch.Text = DGVPatientDetail.Rows(0).Cells("ColMrNo").Value
        CashDetail.RdbAllDetail.Checked = True
        CashDetail.BtnSearch_Click(New Object, New EventArgs)
        CashDetail.ShowDialog()
    End Sub

    ''' <summary>
    ''' A new selection runs the same logic as leaving the room-type combo.
    ''' </summary>
    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        CmbRoomType_Leave(New Object, New EventArgs)
    End Sub
    Private Sub CmbAdmissionCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAdmissionCategory.SelectedIndexChanged
        ' Only the Pediatric counter changes the fee here. A Pay category with an enabled, chosen
        ' admitted-for value takes the counter's COUNTER_AMOUNT; every other case sets the fee to
        ' 0. Totals are recalculated either way.
        If CmbCounter.Text.Trim = "Pediatric" Then
            If CmbAdmittedfor.SelectedValue <> "" And CmbAdmittedfor.Enabled = True And CmbAdmissionCategory.Text.Trim = "Pay" Then
                SQL = "SELECT COUNTER_AMOUNT FROM COUNTER_MASTER WHERE COUNTER_ID='" & CmbCounter.SelectedValue.ToString.Trim & "'"
                TxtAdmissionFees.Text = ReturnQueryValue(ConSNC)
                CalculateAmount()
            Else : TxtAdmissionFees.Text = 0
                CalculateAmount()
            End If
        End If
    End Sub
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        GrbSurgeryDescription.Visible = False
    End Sub
    ''' <summary>
    ''' Fills the description grid with the package items for ChargeTypeCode and PackageAmount, then
    ''' adds a highlighted total row. If there are no items, the group box is hidden.
    ''' </summary>
    Sub SurgeryDescription(ByVal PackageAmount As Double)
        Dim sum As Double
        ' Removing row 0 once per row empties the grid, so an earlier total row is never summed
        ' again.
        For i As Short = 0 To DGVSurgertDescription.Rows.Count - 1
            DGVSurgertDescription.Rows.RemoveAt(0)
        Next
        sum = 0
        Dim CloneDataSurgery As DataTable = DSSurgeryDescription.Tables(0).Clone
        Dim RowSurgery As DataRow() = DSSurgeryDescription.Tables(0).Select("CODE='" & ChargeTypeCode & "' AND PACKAGE_AMOUNT=" & PackageAmount, "CODE")
        For Each ffrw As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
            If ffrw("COLUMN_TYPE") = "SURGERY DESCRIPTION" Then
                For Each rww As DataRow In RowSurgery
                    If rww.Item(ffrw("COLUMN_NAME")).ToString.Trim <> "" Then DGVSurgertDescription.Rows.Add(rww.Item(ffrw("COLUMN_NAME")).ToString, rww.Item(ffrw("AMOUNT_COLUMN_NAME")).ToString)
                Next
            End If
        Next
        If DGVSurgertDescription.Rows.Count > 0 Then
            For i As Short = 0 To DGVSurgertDescription.Rows.Count - 1
                ' Column 1 holds each item's amount. For example, items of 3000 and 2000 give a
                ' total row of 5000.
                sum = sum + DGVSurgertDescription.Rows(i).Cells(1).Value
            Next
            DGVSurgertDescription.Rows.Add("Total Package Amount:", sum)
            DGVSurgertDescription.Rows(DGVSurgertDescription.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVSurgertDescription.Rows(DGVSurgertDescription.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        Else
            GrbSurgeryDescription.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Entering any facility cell reuses whatever ChargeTypeCode is currently set and takes the
    ''' amount from the facility grid.
    ''' </summary>
    Private Sub DGVFacilityType_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVFacilityType.CellEnter
        DescriptionAvailable(True)
    End Sub
    ''' <summary>
    ''' The flag chooses where the package amount comes from: True reads cell 1 of the current
    ''' facility row, False reads ColAmount of the current charge row. The text is converted to the
    ''' Double parameter. If the code has no description, the grid is cleared and the box hidden.
    ''' </summary>
    Sub DescriptionAvailable(ByVal flag As Boolean)
        GrbSurgeryDescription.Visible = True
        Dim clone As DataTable = DSChargeList.Tables(0).Clone
        Dim Row As DataRow() = DSChargeList.Tables(0).Select("CODE='" & ChargeTypeCode & "'", "CODE")
        For Each rw As DataRow In Row
            If rw("DESCRIPTION_AVAILABLE").ToString.Trim = "Y" Then
                If flag = True Then
                    SurgeryDescription(DGVFacilityType.Rows(DGVFacilityType.CurrentRow.Index).Cells(1).Value.ToString.Trim)
                Else : SurgeryDescription(DGVChargeType.Rows(DGVChargeType.CurrentRow.Index).Cells("ColAmount").Value.ToString.Trim)
                End If
            Else
                For i As Short = 0 To DGVSurgertDescription.Rows.Count - 1
                    DGVSurgertDescription.Rows.RemoveAt(0)
                Next
                GrbSurgeryDescription.Visible = False
            End If
        Next
    End Sub
    Private Sub TSMChargeDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMChargeDescription.Click
        ' ChargeTypeCode must be set from the selected charge row before DescriptionAvailable
        ' reads it.
        ChargeTypeCode = DGVChargeType.Rows(DGVChargeType.CurrentRow.Index).Cells("ColTypeCode").Value.ToString.Trim
        DescriptionAvailable(False)
        ' Visibility is decided by the grid contents after the lookup, so an empty result shows
        ' the error message.
        If DGVSurgertDescription.Rows.Count > 0 Then
            GrbSurgeryDescription.Visible = True
        Else
            GrbSurgeryDescription.Visible = False
            MessageBox.Show("Charge Description not available !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the counter fee and totals each time Save gets focus, so the amounts match the
    ''' latest inputs before saving.
    ''' </summary>
    Private Sub BtnSave_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.GotFocus
        CmbCounter_SelectedIndexChanged(New Object, New EventArgs)
        CalculateAmount()
    End Sub
    Private Sub BtnLastPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLastPrint.Click
        Dim Which As String = ""
        Which = InputBox("Plz. Enter related value," & vbNewLine & "Which type of Last Print you want ?" & vbNewLine & _
                                              "1 for Admission and Bill Receipt Both Print" & vbNewLine & "2 for Admission Print" & vbNewLine & "3 for Bill Receipt Print", "Last Print ?")
        ' Anything other than 1, 2 or 3, including cancel, exits without printing.
        If Which = "" Then Exit Sub
        If Which <> "1" And Which <> "2" And Which <> "3" Then
            Exit Sub
        End If
        Try
            ' Reprinting runs the batch files left by the last print. If a file is missing, Shell
            ' fails and the message box shows the error.
            If Which = "1" Then
                Shell(AdmissionAndBillingFileDirectory & AdmissionSlipFileName & ".bat", AppWinStyle.MinimizedFocus)
                Shell(AdmissionAndBillingFileDirectory & BillingSlipFileName & ".bat", AppWinStyle.MinimizedFocus)
            ElseIf Which = "2" Then
                Shell(AdmissionAndBillingFileDirectory & AdmissionSlipFileName & ".bat", AppWinStyle.MinimizedFocus)
            ElseIf Which = "3" Then
                Shell(AdmissionAndBillingFileDirectory & BillingSlipFileName & ".bat", AppWinStyle.MinimizedFocus)
            End If
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmbAssociatedCondition_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbAssociatedCondition.KeyPress
        ' Both associated-condition combos fire the same button handler for the one key whose hash
        ' matches.
        If e.KeyChar.GetHashCode = 851981 Then
            BtnAssociatedCondition_Click(New Object, New EventArgs)
        End If
    End Sub
    Private Sub CmbEyeAssociatedCondition_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbEyeAssociatedCondition.KeyPress
        If e.KeyChar.GetHashCode = 851981 Then
            BtnAssociatedCondition_Click(New Object, New EventArgs)
        End If
    End Sub

#Region "Admitted for"
    Private Sub CMSAdmittedfor_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMSAdmittedfor.Opening
        ' Remove is disabled on an empty grid, so RemoveAt is never offered without a row.
        If DGVAdmittedfor.Rows.Count = 0 Then
            TSAdmittedforRemoveRow.Enabled = False
        Else : TSAdmittedforRemoveRow.Enabled = True
        End If
    End Sub
    Private Sub TSAdmittedforAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSAdmittedforAddRow.Click
        DGVAdmittedfor.Rows.Add()
        ' A new row starts with an empty string rather than no value in the admitted-for combo
        ' cell.
        DGVAdmittedfor.Rows(DGVAdmittedfor.Rows.Count - 1).Cells("ColCmbAdmittedfor").Value = ""
    End Sub
    Private Sub TSAdmittedforRemoveRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSAdmittedforRemoveRow.Click
        ' Removes the row holding the current cell.
        DGVAdmittedfor.Rows.RemoveAt(DGVAdmittedfor.CurrentRow.Index)
    End Sub

    Private Sub DGVAdmittedfor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVAdmittedfor.Leave
        ' Leaving the grid always moves focus to CmbEye, fixing the tab order from here.
        CmbEye.Focus()
    End Sub
#End Region

End Class
