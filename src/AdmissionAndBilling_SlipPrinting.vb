' Renders an admission slip and a matching admission receipt as fixed-column plain text into one
' file, then prints it by writing and running a batch command that copies the file to the
' configured printer. The text comes from the form's controls, the first row of DGVPatientDetail,
' the rows of DGVAdmittedfor, and database lookups. Each lookup assigns the shared SQL field
' immediately before ReturnQueryValue(ConSNC) is called, and that call is passed only the
' connection. Any exception outside the per-row lookups ends the routine and is shown in a message
' box, so nothing is printed.
Imports System.IO
Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    Public Sub AdmissionSlipPrinting()
        Try
            ' Paths are joined by plain concatenation, so AdmissionAndBillingFileDirectory must
            ' end with a path separator; FileMode.Create overwrites the previous slip.
            My.Computer.FileSystem.CreateDirectory(AdmissionAndBillingFileDirectory)
            Dim FS As New FileStream(AdmissionAndBillingFileDirectory & AdmissionSlipFileName & ".txt", FileMode.Create, FileAccess.Write)
            Dim SW As New StreamWriter(FS)
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            ' The leading blank lines and the 55-space indent place the room type and number in
            ' the top-right area of the slip.
            SW.WriteLine(Space(55) & CmbRoomType.Text.Trim)
            SW.WriteLine()
            SW.WriteLine(Space(55) & CmbRoomNo.Text)
            SW.WriteLine()
            Dim Str As String
            Str = "Date     :" & ServerDate.Date
            ' Rows(0) requires at least one patient row; with none, the exception reaches the
            ' outer Catch. Camp code is printed only when it is non-blank.
            If DGVPatientDetail.Rows(0).Cells("ColCampCode").Value.ToString.Trim <> "" Then
                Str = Str & Space(41 - Str.Length) & "Camp Code:" & DGVPatientDetail.Rows(0).Cells("ColCampCode").Value.ToString.Trim
            End If
            SW.WriteLine(Str)
            ' Chr(27) with E and with F are the ESC/P emphasized-on and emphasized-off codes. They
            ' add four unprinted characters, so this line pads to 45 instead of 41 to land at the
            ' same printed column. For example, "MR No.   :" plus a 6-character MR number plus the
            ' codes is 20 characters, so 25 spaces follow.
            Str = "MR No.   :" & Chr(27) & "E" & DGVPatientDetail.Rows(0).Cells("ColMrNo").Value.ToString.Trim & Chr(27) & "F"
            Str = Str & Space(45 - Str.Length) & "IPA No:" & Chr(27) & "E" & IPANo & Chr(27) & "F"
            SW.WriteLine(Str)
            Str = "Pt's Name:" & Chr(27) & "E" & DGVPatientDetail.Rows(0).Cells("ColName").Value.ToString.Trim & Chr(27) & "F"
            ' Space() rejects a negative count, so long names skip the padding and get a single
            ' separating space instead.
            If Str.Length < 45 Then
                ' CDbl fails on an empty or non-numeric fee box, and that failure aborts the whole
                ' print through the outer Catch. A zero fee prints NILL.
                Str = Str & Space(45 - Str.Length) & CStr(IIf(CDbl(TxtAdmissionFees.Text) = 0, "Adm. Charge:NILL", "Adm. Charge:" & "Rs. " & Chr(27) & "E" & TxtAdmissionFees.Text.Trim & Chr(27) & "F" & " only"))
            Else
                Str = Str & CStr(IIf(CDbl(TxtAdmissionFees.Text) = 0, " Adm. Charge:NILL", " Adm. Charge:" & "Rs. " & Chr(27) & "E" & TxtAdmissionFees.Text.Trim & Chr(27) & "F" & " only"))
            End If
            SW.WriteLine(Str)
            Str = Space(10) & DGVPatientDetail.Rows(0).Cells("ColNOK").Value.ToString.Trim
            If Str.Length < 41 Then
                Str = Str & Space(41 - Str.Length) & "Adm. Type  :" & CmbCounter.Text.Trim
            Else
                Str = Str & " Adm. Type  :" & CmbCounter.Text.Trim
            End If
            SW.WriteLine(Str)
            Str = "Age-Sex  :" & DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Trim
            Str = Str & Space(41 - Str.Length) & "Adm. Rec No:" & AdmRecNo
            SW.WriteLine(Str)
            Str = "Address  :" & DGVPatientDetail.Rows(0).Cells("ColAddress").Value.ToString.Trim
            If Str.Length < 41 Then
                Str = Str & Space(41 - Str.Length) & "Operator:" & MDIEHMS.TSUserName.Text.Trim
            Else
                Str = Str & " Operator:" & MDIEHMS.TSUserName.Text.Trim
            End If
            SW.WriteLine(Str)
            SW.WriteLine("          " & Address1)
            SW.WriteLine(Chr(27) & "E" & "ID Type  :" & CmbIDProof.Text & " : " & TxtIDNo.Text.Trim & Chr(27) & "F")
            SW.WriteLine()
            SW.WriteLine()
            Str = "Select Eye  : "
            ' Any value other than LE or RE, including an empty selection, prints as Both Eye.
            If CmbEye.Text = "LE" Then
                Str = Str & "Left Eye"
            ElseIf CmbEye.Text = "RE" Then
                Str = Str & "Right Eye"
            Else
                Str = Str & "Both Eye"
            End If
            Str = Str & Space(41 - Str.Length) & "Tension:RE:" & MTxtTensionRE.Text.Trim & " LE:" & MTxtTensionLE.Text.Trim
            SW.WriteLine(Str)
            Str = "Admitted for: " & CmbAdmittedfor.Text.Trim
            ' Each non-blank ICD code in the grid is looked up and its description is appended
            ' after a comma. Quotes are doubled so the code stays a valid SQL literal. The per-row
            ' Try skips rows whose cell value is Nothing or whose lookup fails, without stopping
            ' the print.
            For I As Int16 = 0 To DGVAdmittedfor.Rows.Count() - 1
                Try
                    If DGVAdmittedfor.Rows(I).Cells("ColCmbAdmittedfor").Value.ToString.Trim <> "" Then
                        SQL = "SELECT ICD_DESCRIPTION FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE IN ('O','T') AND ICD_CODE='" & Replace(DGVAdmittedfor.Rows(I).Cells("ColCmbAdmittedfor").Value.ToString.Trim, "'", "''") & "'"
                        Str = Str & "," & ReturnQueryValue(ConSNC)
                    End If
                Catch Ex As Exception

                End Try
            Next
            SW.WriteLine(Str)
            ' The amount is the net amount minus the admission fee. For example, net 5000 and fee
            ' 500 print Rs. 4500 only; a difference of zero prints a bold NILL.
            Str = "Amount      : " & CStr(IIf(CDbl(TxtNetAmount.Text) - CDbl(TxtAdmissionFees.Text) = 0, Chr(27) & "E" & "NILL" & Chr(27) & "F", "Rs. " & Chr(27) & "E" & (CDbl(TxtNetAmount.Text) - CDbl(TxtAdmissionFees.Text)).ToString.Trim & Chr(27) & "F" & " only"))
            Str = Str & Space(45 - Str.Length) & "Vision  RE:" & CmbVisionRE.Text
            SW.WriteLine(Str)

            Str = "Receipt No. : " & ReceiptNo
            Str = Str & Space(41 - Str.Length) & "Vision  LE:" & CmbVisionLE.Text
            SW.WriteLine(Str)
            ' When that difference is zero, IIf yields an empty string and an empty line is
            ' written, which keeps the layout height unchanged.
            SW.WriteLine(IIf(CDbl(TxtNetAmount.Text) - CDbl(TxtAdmissionFees.Text) = 0, "", "Payment Mode: " & CmbPaymentMode.Text.Trim))
            SW.WriteLine()
            SW.WriteLine()

            ' This run of blank lines feeds the paper down so the receipt section starts lower on
            ' the page, below the slip.
            SW.WriteLine()
            SW.WriteLine(Space(40) & DGVPatientDetail.Rows(0).Cells("ColName").Value.ToString.Trim)
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            ' The receipt repeats most slip fields in a different order and adds the district.
            SW.WriteLine(Space(22) & Chr(27) & "E" & "(Admission Receipt)" & Chr(27) & "F")

            Str = "Date     :" & ServerDate.Date
            If DGVPatientDetail.Rows(0).Cells("ColCampCode").Value.ToString.Trim <> "" Then
                Str = Str & Space(41 - Str.Length) & "Camp Code:" & DGVPatientDetail.Rows(0).Cells("ColCampCode").Value.ToString.Trim
            End If
            SW.WriteLine(Str)
            Str = "MR No.   :" & Chr(27) & "E" & DGVPatientDetail.Rows(0).Cells("ColMrNo").Value.ToString.Trim & Chr(27) & "F"
            Str = Str & Space(45 - Str.Length) & "IPA No:" & Chr(27) & "E" & IPANo & Chr(27) & "F"
            SW.WriteLine(Str)
            Str = "Pt's Name:" & Chr(27) & "E" & DGVPatientDetail.Rows(0).Cells("ColName").Value.ToString.Trim & Chr(27) & "F"
            If Str.Length < 45 Then
                Str = Str & Space(45 - Str.Length) & CStr(IIf(CDbl(TxtAdmissionFees.Text) = 0, "Adm. Charge:NILL", "Adm. Charge:" & "Rs. " & Chr(27) & "E" & TxtAdmissionFees.Text.Trim & Chr(27) & "F" & " only"))

            Else
                Str = Str & CStr(IIf(CDbl(TxtAdmissionFees.Text) = 0, " Adm. Charge:NILL", " Adm. Charge:" & "Rs. " & Chr(27) & "E" & TxtAdmissionFees.Text.Trim & Chr(27) & "F" & " only"))
            End If
            SW.WriteLine(Str)
            Str = Space(10) & DGVPatientDetail.Rows(0).Cells("ColNOK").Value.ToString.Trim
            If Str.Length < 45 Then
                Str = Str & Space(41 - Str.Length) & "Adm. Type  :" & CmbCounter.Text.Trim
            Else
                Str = Str & " Adm. Type  :" & CmbCounter.Text.Trim
            End If
            SW.WriteLine(Str)
            Str = "Age-Sex  :" & DGVPatientDetail.Rows(0).Cells("ColAgeSex").Value.ToString.Trim
            Str = Str & Space(41 - Str.Length) & "Adm. Rec No:" & AdmRecNo
            SW.WriteLine(Str)
            SW.WriteLine("Address  :" & DGVPatientDetail.Rows(0).Cells("ColAddress").Value.ToString.Trim)
            ' The district name is resolved from the patient's registration record by MR number
            ' through a subquery.
            SQL = "SELECT DISTRICT_NAME FROM DISTRICT_MASTER WHERE DISTRICT_CODE=(SELECT DISTRICT FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & Replace(DGVPatientDetail.Rows(0).Cells("ColMrNo").Value.ToString.Trim, "'", "''") & "')"
            Str = "          " & ReturnQueryValue(ConSNC)
            ' On the receipt, payment mode depends only on the admission fee being nonzero. On the
            ' slip, it depends on net minus fee.
            Str = Str & Space(41 - Str.Length) & CStr(IIf(CDbl(TxtAdmissionFees.Text) = 0, "", "Payment Mode: " & CmbPaymentMode.Text.Trim))
            SW.WriteLine(Str)
            Str = "Admitted for: " & CmbAdmittedfor.Text.Trim
            For I As Int16 = 0 To DGVAdmittedfor.Rows.Count() - 1
                Try
                    If DGVAdmittedfor.Rows(I).Cells("ColCmbAdmittedfor").Value.ToString.Trim <> "" Then
                        SQL = "SELECT ICD_DESCRIPTION FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE IN ('O','T') AND ICD_CODE='" & Replace(DGVAdmittedfor.Rows(I).Cells("ColCmbAdmittedfor").Value.ToString.Trim, "'", "''") & "'"
                        Str = Str & "," & ReturnQueryValue(ConSNC)
                    End If
                Catch ex As Exception

                End Try
            Next
            SW.WriteLine(Str)
            Str = "Selected Eye: "
            If CmbEye.Text = "LE" Then
                Str = Str & "Left Eye"
            ElseIf CmbEye.Text = "RE" Then
                Str = Str & "Right Eye"
            Else
                Str = Str & "Both Eye"
            End If
            ' Operator name is the user shown in the main MDI window's status strip.
            Str = Str & Space(41 - Str.Length) & "Operator:" & MDIEHMS.TSUserName.Text.Trim
            SW.WriteLine(Str)
            Str = Space(7) & CmbRoomType.Text.Trim
            ' The room type starts at column 7 and the room number at column 50.
            Str = Str & Space(50 - Str.Length) & CmbRoomNo.Text.Trim
            SW.WriteLine(Str)
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            ' The writer is closed before the batch file is created, so the text is flushed to
            ' disk before the printer command reads it.
            SW.Close()
            FS.Close()
            Str = Nothing
            Dim FS1 As New FileStream(AdmissionAndBillingFileDirectory & AdmissionSlipFileName & ".bat", FileMode.Create, FileAccess.Write)
            Dim SW1 As New StreamWriter(FS1)
            ' The batch line redirects the type output to the device named by
            ' AdmissionPaperPrinter, sending the raw text, escape codes included, straight to the
            ' printer.
            SW1.WriteLine("type " & AdmissionAndBillingFileDirectory & AdmissionSlipFileName & ".txt> " & AdmissionPaperPrinter)
            SW1.Close()
            FS1.Close()
            ' Shell starts the batch minimized and returns without waiting, so printing runs after
            ' this method has finished.
            Shell(AdmissionAndBillingFileDirectory & AdmissionSlipFileName & ".bat", AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
