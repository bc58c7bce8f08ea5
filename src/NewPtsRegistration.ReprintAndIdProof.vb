' Reprints a patient's registration paper from one MR number and sends it to a printer, and holds
' the form's input handlers for block, patient name and ID proof. RePrintRegPaper sets the shared
' SQL string and calls DSGlobalRowsLoad with ConSNC, then reads only the first row of
' DSGlobal.Tables(0). It writes a fixed-column text file and a one-line batch file that copies
' that text to RegistrationPrinterSetting, then runs the batch. GetIDName turns the stored ID
' proof code into a display name and closes ConSNC before it returns.
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

    Public Sub RePrintRegPaper(ByVal MR As String)
        ' Only rows with detail instance 'INSC001', payment module 'MOD1' and a payment dated on
        ' the registration date match, and MOB_NO is really the POLICE_STATION column.
        ' DATEDIFF(YEAR) counts year boundaries, so a birth on 31 Dec 2000 gives age 1 on 1 Jan
        ' 2001. Single quotes in MR are doubled before MR is put into the text.
        SQL = "SELECT P.MR_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) AS" & _
        " AGE,P.SEX,P.DOOR,P.STREET_LOCALITY,P.TOWN_CITY,T.TALUK_NAME,DIS.DISTRICT_NAME,S.STATE_NAME," & _
        "P.POLICE_STATION AS MOB_NO, P.BASE_UNIT, D.CAMP_CODE, CP.FEES_PAID, CP.RECEIPT_NO,P.REGISTER" & _
        "ED_DATE,L.LOCATION_NAME,P.ID_PROOF_CODE,P.ID_NO FROM PATIENT_REGISTRATION_MASTER P,PATIENT_" & _
        "REGISTRATION_DETAIL D,TALUK_MASTER T,DISTRICT_MASTER DIS,STATE_MASTER S,CASH_PAID CP,LOCATIO" & _
        "N_MASTER L WHERE P.TALUK = T.TALUK_CODE And P.DISTRICT = DIS.DISTRICT_CODE And P.STATE = S." & _
        "STATE_CODE AND CP.MR_NO=P.MR_NO AND P.REGISTERED_DATE=CP.DATE AND L.LOCATION_CODE=P.LAST_UN" & _
        "IT_VISITED AND P.MR_NO=D.MR_NO AND D.INSTANCE_CODE='INSC001' AND CP.MODULE_CODE='MOD1' AND P" & _
        ".MR_NO='" & Replace(MR, "'", "''") & "'"

        DSGlobalRowsLoad(ConSNC)
        ' With no matching row, only the message appears and no file is written.
        If DSGlobal.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Record not found !", "No Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim fs As FileStream = Nothing
            Dim sr As StreamWriter = Nothing
            Try
                My.Computer.FileSystem.CreateDirectory("C:\RegPrintSetup\")
                ' FileMode.Create overwrites the previous print file each time.
                fs = New FileStream("C:\RegPrintSetup\RegPaper.txt", FileMode.Create, FileAccess.Write)
                sr = New StreamWriter(fs)

                For k As Integer = 1 To 5
                    sr.WriteLine()
                Next
                sr.WriteLine(Space(44) & "REPRINT")
                ' The two escape characters are not printed, so with MR "12345" Space(29) puts
                ' "Date:" at printed column 44. An MR longer than 34 characters makes Space throw,
                ' and the Catch below reports it. Substring(0, 10) keeps the first ten characters
                ' of the date text.
                sr.WriteLine("Reg. No.: " & Chr(27) & "E" & MR & Space(34 - MR.Length) & "Date:" & _
                             DSGlobal.Tables(0).Rows(0).Item("REGISTERED_DATE").ToString.Substring(0, 10))
                sr.WriteLine("Name    : " & DSGlobal.Tables(0).Rows(0).Item("PATIENT_NAME").ToString.Trim & _
                             "  " & DSGlobal.Tables(0).Rows(0).Item("NEXT_OF_KIN").ToString.Trim)

                Dim line As String
                ' The leading ESC F counts in line.Length, so the CampCode padding below places it
                ' two printed columns left of the padded fields on the other lines.
                line = Chr(27) & "F" & "Age     : " & DSGlobal.Tables(0).Rows(0).Item("AGE").ToString.Trim & "     " & _
                        "Sex :" & DSGlobal.Tables(0).Rows(0).Item("SEX").ToString.Trim
                If DSGlobal.Tables(0).Rows(0).Item("CAMP_CODE").ToString.Trim = "" Then
                Else
                    line = line & Space(44 - line.Length) & "CampCode:" & _
                        DSGlobal.Tables(0).Rows(0).Item("CAMP_CODE").ToString.Trim
                End If
                sr.WriteLine(line)
                sr.WriteLine("Address : " & DSGlobal.Tables(0).Rows(0).Item("DOOR").ToString.Trim & "," & _
                             DSGlobal.Tables(0).Rows(0).Item("STREET_LOCALITY").ToString.Trim & "," & DSGlobal.Tables(0).Rows(0).Item("TALUK_NAME").ToString.Trim)
                line = "          " & DSGlobal.Tables(0).Rows(0).Item("DISTRICT_NAME").ToString.Trim & "," & _
                           DSGlobal.Tables(0).Rows(0).Item("STATE_NAME").ToString.Trim
                ' Without this check a district and state longer than 44 characters would give
                ' Space a negative count, so a single space is used instead.
                If line.Length > 44 Then
                    line = line & " Amount: " & DSGlobal.Tables(0).Rows(0).Item("FEES_PAID").ToString.Trim
                Else
                    line = line & Space(44 - line.Length) & "Amount: " & DSGlobal.Tables(0).Rows(0).Item("FEES_PAID").ToString.Trim
                End If
                sr.WriteLine(line)

                line = ""

                ' With no mobile number the line stays empty and the receipt number is still
                ' padded to column 44.
                If DSGlobal.Tables(0).Rows(0).Item("MOB_NO").ToString.Trim = "" Then
                Else
                    line = "Mob No. : " & DSGlobal.Tables(0).Rows(0).Item("MOB_NO").ToString.Trim & "  "
                End If
                line = line & Space(44 - line.Length) & "ReceiptNo.:" & DSGlobal.Tables(0).Rows(0).Item("RECEIPT_NO").ToString.Trim
                sr.WriteLine(line)

                ' GetIDName closes ConSNC on return and gives "None" when the code has no name.
                line = "ID Type : " & GetIDName(DSGlobal.Tables(0).Rows(0).Item("ID_PROOF_CODE").ToString.Trim) & " : " & DSGlobal.Tables(0).Rows(0).Item("ID_NO").ToString.Trim
                sr.WriteLine(Chr(27) & "E" & line & Chr(27) & "F")

                line = "UNIT    : " & DSGlobal.Tables(0).Rows(0).Item("LOCATION_NAME").ToString.Trim
                line = line & Space(44 - line.Length) & "Operator:" & MDIEHMS.TSUserName.Text.Trim
                sr.WriteLine(line)
                ' 47 blank lines move the print head down to the second, shorter block of the same
                ' paper, whose lines are all indented 11 columns.
                For j As Integer = 1 To 47
                    sr.WriteLine()
                Next
                ' MR padded to 41 puts the date at column 52.
                sr.WriteLine(Space(11) & MR & Space(41 - MR.Length) & DSGlobal.Tables(0).Rows(0).Item("REGISTERED_DATE").ToString.Substring(0, 10))
                sr.WriteLine()
                sr.WriteLine(Space(11) & DSGlobal.Tables(0).Rows(0).Item("PATIENT_NAME").ToString.Trim & "  " & DSGlobal.Tables(0).Rows(0).Item("NEXT_OF_KIN").ToString.Trim)

                line = Space(11) & "Age : " & DSGlobal.Tables(0).Rows(0).Item("AGE").ToString.Trim & "   " & "Sex: " & DSGlobal.Tables(0).Rows(0).Item("SEX").ToString.Trim
                line = line & Space(47 - line.Length) & "UNIT  : " & DSGlobal.Tables(0).Rows(0).Item("LOCATION_NAME").ToString.Trim
                sr.WriteLine(line)
                sr.WriteLine(Space(11) & DSGlobal.Tables(0).Rows(0).Item("DOOR").ToString.Trim & "," & DSGlobal.Tables(0).Rows(0).Item("STREET_LOCALITY").ToString.Trim & "," & DSGlobal.Tables(0).Rows(0).Item("TOWN_CITY").ToString.Trim)
                sr.WriteLine(Space(11) & DSGlobal.Tables(0).Rows(0).Item("TALUK_NAME").ToString.Trim & "," & DSGlobal.Tables(0).Rows(0).Item("DISTRICT_NAME").ToString.Trim & "," & DSGlobal.Tables(0).Rows(0).Item("STATE_NAME").ToString.Trim)
                line = "ReceiptNo.: " & DSGlobal.Tables(0).Rows(0).Item("RECEIPT_NO").ToString.Trim
                ' Padding to 36 after the 11-column indent puts "Amount:" at column 47.
                line = line & Space(36 - line.Length) & "Amount: " & DSGlobal.Tables(0).Rows(0).Item("FEES_PAID").ToString.Trim
                sr.WriteLine(Space(11) & line)

                sr.WriteLine()
                sr.WriteLine()
                sr.WriteLine()
                sr.WriteLine()

                ' The text file is closed here so it is complete before the batch copies it. The
                ' Finally block closes the same objects again.
                sr.Close()
                fs.Close()
                line = Nothing

                Dim fs3 As New FileStream("C:\RegPrintSetup\RegPaper.bat", FileMode.Create, FileAccess.Write)
                Dim sr3 As New StreamWriter(fs3)

                ' The batch copies the text file with type to whatever RegistrationPrinterSetting
                ' names, such as a printer port or share.
                sr3.WriteLine("type C:\RegPrintSetup\RegPaper.txt> " & RegistrationPrinterSetting)

                sr3.Close()
                fs3.Close()
                ' Shell starts the batch and returns without waiting for it to finish.
                Shell("C:\RegPrintSetup\RegPaper.bat", AppWinStyle.MinimizedFocus)
            Catch ex As Exception
                ' Any failure while writing either file or starting the batch is shown as its
                ' message text.
                MsgBox(ex.Message)
            Finally
                If sr IsNot Nothing Then sr.Close()
                If fs IsNot Nothing Then fs.Close()
            End Try
        End If

    End Sub

    Private Sub CmbBlock_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBlock.Leave
        ' Every address row for the selected block is checked, and the last matching row decides
        ' whether the village field stays visible. A "Y" row also opens ProjectDetail as a modal
        ' dialog.
        For Each r As DataRow In DSAddress.Tables(0).Select("(TALUK_CODE='" & CmbBlock.SelectedValue.ToString & "')")
            If r.Item("UNDER_PROJECT").ToString.Trim = "Y" Then
                LblVillage.Visible = True
                TxtVillage.Visible = True
                ProjectDetail.ShowDialog()
            Else
                LblVillage.Visible = False
                TxtVillage.Visible = False
                TxtVillage.Clear()
            End If
        Next
    End Sub

    Private Sub TxtPatientName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPatientName.KeyPress
        ' Only letters, whitespace and backspace reach the name box. Digits and punctuation are
        ' discarded.
        If Char.IsLetter(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CmbIDProof_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIDProof.SelectedIndexChanged
        ' ID type "1" needs no number, so the field is hidden and emptied. Type "3" limits it to
        ' 12 characters without clearing it, and any other type allows 30 and clears it.
        If CmbIDProof.SelectedValue.ToString = "1" Then
            LblIDNo.Visible = False
            TxtIdNo.Visible = False
            TxtIdNo.MaxLength = 30
            TxtIdNo.Clear()
        Else
            LblIDNo.Visible = True
            TxtIdNo.Visible = True
            If CmbIDProof.SelectedValue.ToString = "3" Then
                TxtIdNo.MaxLength = 12
            Else
                TxtIdNo.MaxLength = 30
                TxtIdNo.Clear()
            End If
        End If
    End Sub

    Private Sub CmbIDProof_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIDProof.Leave
        ' The number is cleared again when focus leaves with type "1" still selected.
        If CmbIDProof.SelectedValue.ToString = "1" Then
            TxtIdNo.Clear()
        End If
    End Sub

    Private Sub TxtIdNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIdNo.TextChanged

    End Sub

    Private Sub TxtIdNo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtIdNo.KeyPress
        ' For ID type 3, only backspace and the ASCII digits 48 to 57 are accepted. Together with
        ' the 12-character limit, this allows up to 12 digits.
        If (CmbIDProof.SelectedValue.ToString = 3) Then

            If Not Asc(e.KeyChar) = Keys.Back Then

                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    e.Handled = True
                End If
            End If

        End If
    End Sub

    Private Function GetIDName(ByVal IDCode As String) As String
        Try
            If ConSNC.State = ConnectionState.Closed Then
                ConSNC.Open()
            End If
            Dim IDSql As String = "SELECT ID_PROOF_TYPE FROM ID_PROOF_MASTER WHERE ID_PROOF_CODE=@IDCode"
            Dim CmdID As New SqlCommand(IDSql, ConSNC)
            CmdID.Parameters.AddWithValue("@IDCode", IDCode)
            Dim IDName As String
            ' When no row matches, ExecuteScalar gives Nothing, which equals "" in VB, so "None"
            ' is returned. If the conversion throws, the Catch leaves the function result as
            ' Nothing.
            IDName = CmdID.ExecuteScalar
            If Not IDName = "" Then
                GetIDName = IDName
            Else
                GetIDName = "None"
            End If
        Catch ex As Exception
            ConSNC.Close()
        End Try
        ' The connection is closed even if it was already open before the call.
        ConSNC.Close()
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CheckAadharStatus.Show()
    End Sub

    Private Sub ChkAadharStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAadharStatus.CheckedChanged
        If ChkAadharStatus.Checked = True Then
            ' Unchecking the box does not close the window.
            CheckAadharStatus.Show()
        End If

    End Sub

End Class
