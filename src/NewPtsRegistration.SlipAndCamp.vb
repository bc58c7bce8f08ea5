' Builds the patient registration slip and drives the camp and referral pop-ups of the
' registration form. PrintRegPaper writes the slip as fixed-column text into C:\RegPrintSetup,
' writes a batch file that types it to RegistrationPrinterSetting, and records the last MR number
' in MRInfo.txt, which BtnRecall and BtnReprint read back as their default. Camp selection runs
' CmbPatientType, then CampDetails (date check and query), then SelectCamp, which fills row 0 of
' DGVCampReferralValue. Referral values go into cells 3 to 6 of that same row, so row 0 must exist
' before any of these handlers run.
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

    Public Sub PrintRegPaper()
        Dim FS As FileStream = Nothing
        Dim SW As StreamWriter = Nothing
        Try
            ' The folder is created first because the three files written below, and
            ' BtnLastPrint's rerun of the batch file, all live in it; FileMode.Create overwrites
            ' the previous slip each time.
            My.Computer.FileSystem.CreateDirectory("C:\RegPrintSetup\")
            FS = New FileStream("C:\RegPrintSetup\RegPaper.txt", FileMode.Create, FileAccess.Write)
            SW = New StreamWriter(FS)

            ' Leading blank lines move the first printed line down the sheet; the upper block and
            ' the lower block at the end are placed by these line counts, so adding or removing
            ' lines shifts everything below.
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()

            ' Chr(27) sequences are printer control codes passed through unchanged. Space(34 -
            ' MR_NO.Length) pads so "Date:" starts at the same column for any MR number up to 34
            ' characters.
            SW.WriteLine("Reg. No.: " & Chr(27) & "E" & MR_NO & Space(34 - MR_NO.Length) & "Date:" & ServerDate.Date & " " & TimeOfDay.ToString("HH:mm"))
            SW.WriteLine("Name    : " & Chr(27) & "E" & TxtPatientName.Text.Trim & "  " & TxtNOK.Text.Trim)
            Dim TEMPST As String = Chr(27) & "FAge     : "
            If MTxtAge.Text.Substring(0, 3).Trim <> "" AndAlso MTxtAge.Text.Substring(0, 3).Trim <> 0 Then
                TEMPST = TEMPST + MTxtAge.Text.Substring(0, 3).Trim & " Yr. "
            End If
            If MTxtAge.Text.Substring(4, 2).Trim <> "" AndAlso MTxtAge.Text.Substring(4, 2).Trim <> 0 Then
                TEMPST = TEMPST & MTxtAge.Text.Substring(4, 2).Trim & " Month "
            End If
            If (MTxtAge.Text.Substring(0, 3).Trim = "" OrElse MTxtAge.Text.Substring(0, 3).Trim = 0) And (MTxtAge.Text.Substring(4, 2).Trim = "" OrElse MTxtAge.Text.Substring(4, 2).Trim = 0) Then
                TEMPST = TEMPST & DateDiff(DateInterval.Day, DTPDOB.Value.Date, ServerDate.Date) & " Days "
            End If
            TEMPST = TEMPST & "  Sex :"
            If RDBMale.Checked = True Then
                TEMPST = TEMPST & "M"
            Else
                TEMPST = TEMPST & "F"
            End If
            ' For camp patients the line is padded to column 44 so "CampCode:" lines up with the
            ' right-hand fields on the following lines; the code comes from row 0 filled by
            ' SelectCamp.
            If CmbPatientType.Text.Trim = "CAMP" Then TEMPST = TEMPST & Space(44 - TEMPST.Length) & "CampCode:" & DGVCampReferralValue.Rows(0).Cells("ColCampCode").Value.ToString.Trim
            SW.WriteLine(TEMPST)
            SW.WriteLine("Address : " & TxtDoor.Text.Trim & "," & TxtLocality.Text.Trim & "," & TxtTaluck.Text.Trim)
            TEMPST = "          " & CmbDistrick.Text & "," & CmbState.Text
            ' When district and state already pass column 44, a single space separates "Amount:"
            ' instead of padding. Example: a 30-character prefix gets 14 spaces so "Amount:"
            ' starts at column 45.
            If TEMPST.Length > 44 Then
                TEMPST = TEMPST & " Amount:" & LblFeesAmount.Text
            Else
                TEMPST = TEMPST & Space(44 - TEMPST.Length) & "Amount:" & LblFeesAmount.Text
            End If
            SW.WriteLine(TEMPST)
            TEMPST = ""
            ' Mobile number takes precedence; the landline is printed only when no mobile number
            ' is entered, and with neither the line starts with padding alone.
            If MTxtMobileNo.Text.Trim <> "" Then
                TEMPST = "Mob No. : " & MTxtMobileNo.Text.Trim & "  "
            Else
                If TxtPhoneNo.Text.Trim <> "" Then TEMPST = "Phone No. : " & TxtPhoneNo.Text.Trim & "  "
            End If
            TEMPST = TEMPST & Space(44 - TEMPST.Length) & "ReceiptNo.:" & ReceiptNo
            SW.WriteLine(TEMPST)
            TEMPST = "ID Type : " & CmbIDProof.Text.ToString.Trim & " : " & TxtIdNo.Text.ToString.Trim
            ' The ID line is wrapped in two control sequences, the second switching back so the
            ' lines after it print normally.
            SW.WriteLine(Chr(27) & "E" & TEMPST & Chr(27) & "F")
            TEMPST = PrintedHead & PrintedValue
            TEMPST = TEMPST & Space(44 - TEMPST.Length) & "Operator:" & MDIEHMS.TSUserName.Text.Trim
            SW.WriteLine(TEMPST)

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

            ' Second copy of the details, indented 11 columns, printed lower on the same sheet
            ' after the block of blank lines.
            SW.WriteLine(Space(11) & Chr(14) & MR_NO & Space(13) & ServerDate.Date)
            SW.WriteLine()
            SW.WriteLine(Space(11) & TxtPatientName.Text.Trim & "  " & TxtNOK.Text.Trim)
            TEMPST = Space(11) & "Age : "
            If MTxtAge.Text.Substring(0, 3).Trim <> "" AndAlso MTxtAge.Text.Substring(0, 3).Trim <> 0 Then
                TEMPST = TEMPST & MTxtAge.Text.Substring(0, 3).Trim & " Yr. "
            End If
            If MTxtAge.Text.Substring(4, 2).Trim <> "" AndAlso MTxtAge.Text.Substring(4, 2).Trim <> 0 Then
                TEMPST = TEMPST & MTxtAge.Text.Substring(4, 2).Trim & " Month "
            End If
            If (MTxtAge.Text.Substring(0, 3).Trim = "" OrElse MTxtAge.Text.Substring(0, 3).Trim = 0) And (MTxtAge.Text.Substring(4, 2).Trim = "" OrElse MTxtAge.Text.Substring(4, 2).Trim = 0) Then
                TEMPST = TEMPST & DateDiff(DateInterval.Day, DTPDOB.Value.Date, ServerDate.Date) & " Days "
            End If
            If RDBMale.Checked = True Then
                TEMPST = TEMPST & "   Sex: M"
            Else
                TEMPST = TEMPST & "   Sex: F"
            End If
            ' Pads the age and sex text to 47 columns before PrintedHead and PrintedValue, which
            ' sit at column 48 in this block but after "Operator:" alignment in the upper one.
            TEMPST = TEMPST & Space(47 - TEMPST.Length) & PrintedHead & PrintedValue
            SW.WriteLine(TEMPST)
            SW.WriteLine(Space(11) & TxtDoor.Text.Trim & "," & TxtLocality.Text.Trim & "," & TxtTaluck.Text.Trim)
            SW.WriteLine(Space(11) & CmbDistrick.Text & "," & CmbState.Text)
            TEMPST = "ReceiptNo.: " & ReceiptNo
            ' Receipt text is padded to 36 and then indented by 11, so "Amount:" starts at column
            ' 48 (11 + 36 + 1).
            TEMPST = TEMPST & Space(36 - TEMPST.Length) & "Amount: " & LblFeesAmount.Text
            SW.WriteLine(Space(11) & TEMPST)

            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()
            SW.WriteLine()

            ' The slip must be closed and flushed before the batch file types it to the printer.
            SW.Close()
            FS.Close()
            TEMPST = Nothing

            Dim FS1 As New FileStream("C:\RegPrintSetup\RegPaper.bat", FileMode.Create, FileAccess.Write)
            Dim SW1 As New StreamWriter(FS1)
            ' The batch file copies the text file to the configured printer destination by
            ' redirecting the output of type; BtnLastPrint reruns this same file.
            SW1.WriteLine("type C:\RegPrintSetup\RegPaper.txt> " & RegistrationPrinterSetting)
            SW1.Close()
            FS1.Close()

            ' MRInfo.txt holds MR_NO on its first line, then CategoryCode and UnitCounter;
            ' BtnRecall and BtnReprint read only the first line as their default MR number.
            Dim FS2 As New FileStream("C:\RegPrintSetup\MRInfo.txt", FileMode.Create, FileAccess.Write)
            Dim SW2 As New StreamWriter(FS2)
            SW2.WriteLine(MR_NO)
            SW2.WriteLine(CategoryCode)
            SW2.WriteLine(UnitCounter)
            SW2.Close()
            FS2.Close()

            Shell("C:\RegPrintSetup\RegPaper.bat", AppWinStyle.Hide)
        Catch ex As Exception
            ' Only the slip file's writer and stream are closed here; the error is shown to the
            ' user and not rethrown.
            If SW IsNot Nothing Then SW.Close()
            If FS IsNot Nothing Then FS.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmbPatientType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbPatientType.KeyPress
        ' Opens the camp picker when the pressed key's hash code equals the fixed value 851981,
        ' the same test used in DGVCampDetails_KeyPress.
        If e.KeyChar.GetHashCode = 851981 Then
            GRBCampDetails.Visible = True
            GRBCampDetails.BringToFront()
            DTPCampDate.Focus()
            CampDetails()
        End If
    End Sub
    Private Sub CmbPatientType_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPatientType.LostFocus
        If CmbPatientType.Text.Trim = "CAMP" Then
            ' For camp patients the picker opens only while no camp code is chosen yet; any other
            ' type clears the camp cells so no camp code remains on a non-camp registration.
            If DGVCampReferralValue.Rows(0).Cells("ColCampCode").Value = "" Then
                GRBCampDetails.Visible = True
                GRBCampDetails.BringToFront()
                DTPCampDate.Focus()
                CampDetails()
            End If
        Else
            DGVCampReferralValue.Rows(0).Cells("ColCampCode").Value = ""
            DGVCampReferralValue.Rows(0).Cells("ColCampName").Value = ""
            DGVCampReferralValue.Rows(0).Cells("ColCampDate").Value = ""
            GRBCampDetails.Visible = False
        End If
    End Sub
    Public Sub CampDetails()
        ' Allowed camp dates run from BeforCampDays days before ServerDate up to ServerDate. With
        ' BeforCampDays = 7 and today the 15th, dates from the 8th to the 15th pass and others
        ' stop here without querying.
        If DTPCampDate.Value.Date > ServerDate.Date Then
            MessageBox.Show("Camp Date > Today Date not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If DTPCampDate.Value.Date < ServerDate.Date.AddDays(-BeforCampDays) Then
            MessageBox.Show("Camp Date not allowed befor to " & BeforCampDays & " days !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The date is sent as MM/dd/yyyy text; every camp held on that day is listed for
        ' selection.
        SQL = "SELECT CAMP_CODE,CAMP_NAME,CAMP_DATE,PLACE,DISTRICT,STATE FROM CAMP_MASTER WHERE CAMP_DATE='" & DTPCampDate.Value.Date.ToString("MM/dd/yyyy") & "'"
        Dim DA As New SqlDataAdapter(SQL, ConSNC)
        Dim DS As New DataSet
        DA.Fill(DS, "CampDetails")
        DGVCampDetails.DataSource = DS
        DGVCampDetails.DataMember = "CampDetails"
        DS = Nothing
        DA = Nothing
        ' Column names come from the query fields, so widths can only be set after the grid is
        ' bound.
        DGVCampDetails.Columns("CAMP_NAME").Width = 140
        DGVCampDetails.Columns("CAMP_DATE").Width = 80
        DGVCampDetails.Columns("DISTRICT").Width = 90
    End Sub
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        CampDetails()
        DGVCampDetails.Focus()
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        GRBCampDetails.Visible = False
        ' Focus returns to the patient type when no camp was chosen, so the user can pick again or
        ' change type.
        If DGVCampReferralValue.Rows(0).Cells("ColCampCode").Value = "" Then
            CmbPatientType.Focus()
        Else
            TxtPatientName.Focus()
        End If
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        SelectCamp()
    End Sub
    Public Sub SelectCamp()
        ' With no rows listed there is nothing to copy; otherwise the grid's current row is used.
        If DGVCampDetails.Rows.Count = 0 Then
            MessageBox.Show("Camp Detail not availabel !", "No Camp", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        DGVCampReferralValue.Rows(0).Cells("ColCampCode").Value = DGVCampDetails.CurrentRow.Cells("CAMP_CODE").Value.ToString().Trim
        DGVCampReferralValue.Rows(0).Cells("ColCampName").Value = DGVCampDetails.CurrentRow.Cells("CAMP_NAME").Value.ToString().Trim()
        ' Keeps the first 10 characters of the camp date's string form, the date part without the
        ' time.
        DGVCampReferralValue.Rows(0).Cells("ColCampDate").Value = DGVCampDetails.CurrentRow.Cells("CAMP_DATE").Value.ToString.Substring(0, 10)
        TxtPatientName.Focus()
        GRBCampDetails.Visible = False
    End Sub
    Private Sub DGVCampDetails_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVCampDetails.CellDoubleClick
        SelectCamp()
    End Sub
    Private Sub DGVCampDetails_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGVCampDetails.KeyPress
        If e.KeyChar.GetHashCode = 851981 Then SelectCamp()
    End Sub
    Private Sub BtnReferClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReferClose.Click
        GRBReferralDetails.Visible = False
        TxtPatientName.Focus()
    End Sub
    Private Sub BtnReferOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReferOk.Click
        ' Typed text with no matching SelectedValue is rejected, while an empty Refer To is
        ' allowed.
        If CmbReferTo.Text.Trim <> "" And CmbReferTo.SelectedValue = "" Then
            MessageBox.Show("Enter valid Refer To Value !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbReferTo.Focus()
            Exit Sub
        End If
        ' Referral values use cells 3 to 6 by index, after the camp cells that are addressed by
        ' name.
        DGVCampReferralValue.Rows(0).Cells(3).Value = TxtReferenceNo.Text.Trim()
        DGVCampReferralValue.Rows(0).Cells(4).Value = DTPReferDate.Value.ToString.Substring(0, 10)
        DGVCampReferralValue.Rows(0).Cells(5).Value = CmbReferFrom.Text
        DGVCampReferralValue.Rows(0).Cells(6).Value = CmbReferTo.Text
        GRBReferralDetails.Visible = False
        TxtPatientName.Focus()
    End Sub
    Private Sub TxtNOK_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNOK.Leave
        If TxtNOK.Text.Trim <> "" Then
            ' At least four characters are required, because the first three are looked up as an
            ' active title in NOK_TITLE_MASTER; for "ABC Name" only "ABC" is checked.
            If TxtNOK.Text.Trim.Length <= 3 Then
                MessageBox.Show(" Next of Kin Value is invalid ! ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtNOK.Focus()
                Exit Sub
            End If
            SQL = "SELECT * FROM NOK_TITLE_MASTER WHERE ACTIVE='Y' AND NOK_TITLE=@NOK_TITLE"
            Dim DA As New SqlDataAdapter(SQL, ConSNC)
            DA.SelectCommand.Parameters.AddWithValue("@NOK_TITLE", TxtNOK.Text.Trim.Substring(0, 3))
            Dim DS As New DataSet
            DA.Fill(DS, "CHECK")
            ' On a failed lookup focus is sent back, but the entered text is left for the user to
            ' correct.
            If DS.Tables(0).Rows.Count = 0 Then
                MessageBox.Show(" Next of Kin Title is invalid ! ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtNOK.Focus()
            End If
            DS = Nothing
            DA = Nothing
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TxtMessage.Clear()
        TxtMessage.Visible = False
        ' Disabling the timer makes each message disappear once per time the timer is enabled.
        Timer1.Enabled = False
    End Sub
    Private Sub BtnRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecall.Click
        Dim MRLIST As String = ""
        ' Prefills the prompt with the MR number of the last printed slip when MRInfo.txt exists;
        ' clearing the prompt or cancelling leaves the address untouched.
        If File.Exists("C:\RegPrintSetup\MRInfo.txt") Then
            Dim FS As New FileStream("C:\RegPrintSetup\MRInfo.txt", FileMode.Open, FileAccess.Read)
            Dim SR As New StreamReader(FS)
            MRLIST = SR.ReadLine
            SR.Close()
            FS.Close()
        End If
        MRLIST = InputBox("Enter MR NO. for Recall Address:", "Recall", MRLIST)
        If MRLIST = "" Then Exit Sub
        ' Apostrophes are doubled before the MR number is placed in the query; SQL is set just
        ' before DSGlobalRowsLoad and the result is read from DSGlobal.
        SQL = "SELECT DOOR,STREET_LOCALITY,TOWN_CITY,TALUK AS BLOCK FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & MRLIST.Replace("'", "''") & "'"
        DSGlobalRowsLoad(ConSNC)
        If DSGlobal.Tables(0).Rows.Count Then
            TxtDoor.Text = DSGlobal.Tables(0).Rows(0).Item("DOOR")
            TxtLocality.Text = DSGlobal.Tables(0).Rows(0).Item("STREET_LOCALITY")
            ' TOWN_CITY fills TxtTaluck, while TALUK, aliased as BLOCK, selects the block combo by
            ' value.
            TxtTaluck.Text = DSGlobal.Tables(0).Rows(0).Item("TOWN_CITY")
            CmbBlock.SelectedValue = DSGlobal.Tables(0).Rows(0).Item("BLOCK").ToString.Trim()
        End If
        MRLIST = Nothing
    End Sub
    Private Sub CmbPatientType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPatientType.SelectedIndexChanged
        If CmbPatientType.Text.Trim = "CAMP" Then
            PanelCampReferralValue.Visible = True
        Else
            PanelCampReferralValue.Visible = False
        End If
        ' Runs the LostFocus logic straight away so choosing CAMP opens the picker at once and any
        ' other type clears the stored camp values.
        CmbPatientType_LostFocus(New Object, New System.EventArgs)
    End Sub
    Private Sub RDBReferral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDBReferral.CheckedChanged
        ' Checking opens the referral box; unchecking clears cells 3 to 6 and sets panel
        ' visibility back to depend only on whether the type is CAMP.
        If RDBReferral.Checked = True Then
            GRBReferralDetails.Visible = True
            GRBReferralDetails.BringToFront()
            PanelCampReferralValue.Visible = True
            TxtReferenceNo.Focus()
        Else
            DGVCampReferralValue.Rows(0).Cells(3).Value = ""
            DGVCampReferralValue.Rows(0).Cells(4).Value = ""
            DGVCampReferralValue.Rows(0).Cells(5).Value = ""
            DGVCampReferralValue.Rows(0).Cells(6).Value = ""
            GRBReferralDetails.Visible = False
            If CmbPatientType.Text.Trim = "CAMP" Then
                PanelCampReferralValue.Visible = True
            Else
                PanelCampReferralValue.Visible = False
            End If
        End If
    End Sub
    Private Sub BtnReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReprint.Click
        Dim MRLIST As String = ""
        If File.Exists("C:\RegPrintSetup\MRInfo.txt") Then
            Dim FS As New FileStream("C:\RegPrintSetup\MRInfo.txt", FileMode.Open, FileAccess.Read)
            Dim SR As New StreamReader(FS)
            MRLIST = SR.ReadLine()
            SR.Close()
            FS.Close()
        End If
        MRLIST = InputBox("Enter Mr No. for Reprint :", "MR No.", MRLIST)
        ' An empty or cancelled prompt skips the reprint.
        If MRLIST <> "" Then RePrintRegPaper(MRLIST)
        MRLIST = Nothing
    End Sub
    Private Sub BtnLastPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLastPrint.Click
        Try
            ' Reprints the last slip by rerunning the batch file from the previous PrintRegPaper,
            ' without rebuilding the text.
            Shell("C:\RegPrintSetup\RegPaper.bat", vbHide)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
