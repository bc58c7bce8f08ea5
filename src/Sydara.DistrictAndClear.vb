' Form logic for entering a person's details: it checks the identity-number format, looks up
' district codes, state and country, and resets the form. It also loads lookup lists and keeps the
' age and date-of-birth fields in step with each other. Each query stores its text in the shared
' SQL field and runs through a data adapter on ConSydaraBen. Cancel runs clear, which reloads the
' family list and resets every input. RETURN_DISTRICT fills the state and country labels that
' RETURN_DISTRICTCODE later reads back as filters.
Imports System.Data.SqlClient

Partial Public Class Sydara
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks the format of TxtPanCardNo, not a pin code. It returns 1 when characters 0 to 4 are
    ''' capital letters, 5 to 8 are digits and 9 is a capital letter, and 0 otherwise. For example,
    ''' "ABCDE1234F" gives 1, while lowercase "abcde1234f" gives 0. Text shorter than 10 characters
    ''' fails at once, and characters after the tenth are never checked.
    ''' </summary>
    Private Function CHECKPINCODE() As Int16
        Dim I As Int16 = 0
        If Len(TxtPanCardNo.Text) < 10 Then Return (0)
        For I = 0 To 4
            Select Case TxtPanCardNo.Text.Substring(I, 1)
                Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
                Case Else
                    Return (0)
            End Select
        Next

        For I = 5 To 8
            Select Case TxtPanCardNo.Text.Substring(I, 1)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Case Else
                    Return (0)
            End Select
        Next

        Dim L As Char
        L = TxtPanCardNo.Text.Substring(9, 1)
        Select Case L
            Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"
            Case Else
                Return (0)

        End Select

        Return (1)
    End Function

    ''' <summary>
    ''' Finds the code for the district, state and country currently shown, using the combo's text
    ''' rather than its selected value. It returns "" when no row matches, so callers must treat ""
    ''' as not found. TOP 1 means any duplicate rows resolve to whichever one the server returns
    ''' first.
    ''' </summary>
    Private Function RETURN_DISTRICTCODE() As String
        SQL = "SELECT TOP 1 DISTRICT_CODE FROM DISTRICT_MASTER WHERE DISTRICT=@DISTRICT AND STATE=@STATE AND COUNTRY=@COUNTRY"
        Dim mySqlCOMMAND As SqlClient.SqlDataAdapter = _
         New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        mySqlCOMMAND.SelectCommand.Parameters.AddWithValue("@DISTRICT", Cmb_District.Text)
        mySqlCOMMAND.SelectCommand.Parameters.AddWithValue("@STATE", Lbl_State.Text)
        mySqlCOMMAND.SelectCommand.Parameters.AddWithValue("@COUNTRY", Lbl_Country.Text)
        Dim myDATASET As New DataSet
        mySqlCOMMAND.Fill(myDATASET, "DISTRICT_MASTER")
        If myDATASET.Tables("DISTRICT_MASTER").Rows.Count = 0 Then Return ("")

        ' The value is trimmed, so padded codes come back without surrounding spaces.
        Return (Trim(myDATASET.Tables("DISTRICT_MASTER").Rows(0).Item("DISTRICT_CODE")))

    End Function
    ''' <summary>
    ''' Puts the form back into its blank state for a new entry. It re-enables inputs, restores
    ''' default choices and reloads the family-group list from the database. If the lookup query
    ''' fails, the exception reaches the caller.
    ''' </summary>
    Private Sub clear()
        Txt_FName.Enabled = True
        Txt_Address2.Clear()
        Txt_FName.Text = ""
        Txt_NOK.Clear()
        Txt_Age.Text = 0
        Txt_VP.Clear()
        Cmb_District.Text = ""
        Txt_Taluk.Clear()
        Lbl_State.Text = ""
        Lbl_Country.Text = ""
        Txt_PinCode.Clear()
        Txt_PhoneNo1.Clear()
        Txt_PhoneNo2.Clear()
        Txt_Email1.Clear()
        Txt_Email2.Clear()
        Txt_FaxNo1.Clear()
        Txt_FaxNo2.Clear()
        Txt_MobNo1.Clear()
        Txt_MobNo2.Clear()
        PHOTO_PATH = Nothing
        ' The old image is disposed before the reference is dropped, which releases the picture's
        ' resources.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing
        Lbl_Photo.Visible = True
        TxtPanCardNo.Clear()
        Load_Faimily_Group()
        qualificationAndProfession()
        TxtRecieptNo.Clear()
        TxtAmount.Clear()
        TxtRemark.Clear()
        MS_DOB.Clear()
        TxtOfficialAddress.Clear()
        TxtContactPersonCellNo.Clear()
        TxtContactPersonEmailID.Clear()
        TxtContactPersonName.Clear()
        ' This is set False here and True near the end, so the box finishes checked.
        ChkSameAsAbove.Checked = False
        TxtRequiredReceiptName.Clear()
        RDBSpecificProjectNo.Checked = True
        TxtSpecificProject.Clear()
        TxtOtherProjectInformation.Clear()
        RdbCorporate.Checked = False
        RdbCSR.Checked = False
        RdbIndividual.Checked = False
        RadioButton1.Checked = True
        TxtAproxAmount1.Clear()
        TxtAproxAmount2.Clear()
        CmbImportantDateForDonation.Text = "None"
        TxtContactPersonOfficeNo.Clear()
        BtnRegister_Donation.Enabled = True
        Btn_Register.Enabled = True
        Btn_Donation.Enabled = False
        NAME_RESETTING()
        RECOMBOSETTING()
        Label48.Visible = False
        DTP_DonDate.Visible = False
        GrpCheckInfo.Visible = False
        TxtDraftCheckNo.Clear()
        CmbVia.SelectedIndex = 0
        CmbBankName.Text = "None"
        GrbReprint.Visible = False
        RdbNo.Checked = True
        GpbReceiptNoDetails.Visible = False
        Cmb_Group.Text = "SYDARA"
        DTP1.Value = Date.Today.Date
        DataGridView1.Visible = False
        ChkSameAsAbove.Checked = True
        Label58.Visible = False
        Label59.Visible = False
        TxtAproxAmount1.Visible = False
        TxtAproxAmount2.Visible = False
        ' The approximate amounts are hidden but left at "0" rather than empty.
        TxtAproxAmount1.Text = "0"
        TxtAproxAmount2.Text = "0"
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        GroupBox7.Enabled = True
        DTP1.Enabled = True
        Txt_NOK.Enabled = True
        MS_DOB.Enabled = True
        Cmb_Sex.Enabled = True
        Txt_Age.Enabled = True
        Txt_MobNo2.Enabled = True
        Txt_Email1.Enabled = True
        TxtPanCardNo.Enabled = True
        Txt_FaxNo1.Enabled = True
        ' Focus goes to the title combo, the first input for the next entry.
        Cmb_Title.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds the donation-centre combo from the active rows only. Clearing the items first keeps
    ''' repeated calls from stacking duplicates.
    ''' </summary>
    Private Sub Load_Centre()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE ACTIVE='Y'"
        Dim mySqlCOMMAND As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        Dim myDATASET As New DataSet
        mySqlCOMMAND.Fill(myDATASET, "DONATION_CENTRE_MASTER")
        CmbDonationCentre.Items.Clear()
        For Each ROW As DataRow In myDATASET.Tables("DONATION_CENTRE_MASTER").Rows
            CmbDonationCentre.Items.Add(ROW!CENTRE)
        Next
        mySqlCOMMAND = Nothing
        myDATASET = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as Load_Centre, but for the family-group combo. It is called from clear on
    ''' every reset.
    ''' </summary>
    Private Sub Load_Faimily_Group()
        SQL = "SELECT FAMILY FROM FAMILY_GROUP_MASTER WHERE ACTIVE='Y'"
        Dim mySqlCOMMAND As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        Dim myDATASET As New DataSet
        mySqlCOMMAND.Fill(myDATASET, "FAMILY_GROUP_MASTER")
        CmbFamilyGroup.Items.Clear()
        For Each ROW As DataRow In myDATASET.Tables("FAMILY_GROUP_MASTER").Rows
            CmbFamilyGroup.Items.Add(ROW!FAMILY)
        Next
        mySqlCOMMAND = Nothing
        myDATASET = Nothing
    End Sub
    ''' <summary>
    ''' Adds each active GROUP_TYPE to Cmb_Group. The combo's existing items are not cleared
    ''' beforehand.
    ''' </summary>
    Private Sub LOAD_GROUP()
        Dim SQLCOMMAND As New SqlClient.SqlDataAdapter
        Dim SQLCOMMAND_DATASET As New DataSet
        SQL = "SELECT GROUP_TYPE,GROUP_VALUE FROM GROUP_MASTER WHERE ACTIVE='Y'"
        SQLCOMMAND = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        SQLCOMMAND.Fill(SQLCOMMAND_DATASET, "GROUP_MASTER")
        For Each R As DataRow In SQLCOMMAND_DATASET.Tables("GROUP_MASTER").Rows
            Cmb_Group.Items.Add(R!GROUP_TYPE)
        Next
    End Sub

    ''' <summary>
    ''' Hides and empties the mobile-message panel and its transaction fields.
    ''' </summary>
    Private Sub MsgClear()
        TxtTransactionID.Clear()
        TxtStatus.Clear()
        LblMobileMessage.Text = ""
        GrbMobileMessage.Visible = False
    End Sub
    ''' <summary>
    ''' Cancel resets the entry fields and the message panel, and forgets the shown record ID.
    ''' </summary>
    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        clear()
        MsgClear()
        LBL_ID.Text = ""
    End Sub

    ''' <summary>
    ''' Both leaving the combo and changing its selection refresh the state and country, so typed
    ''' and picked districts are each handled.
    ''' </summary>
    Private Sub Cmb_District_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_District.LostFocus
        RETURN_DISTRICT()
    End Sub

    Private Sub Cmb_District_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_District.SelectedIndexChanged
        RETURN_DISTRICT()
    End Sub
    ''' <summary>
    ''' Fills the state and country labels from the selected district's code. Both labels are
    ''' blanked first, so any failure leaves them empty. An empty district stops here without
    ''' querying.
    ''' </summary>
    Private Sub RETURN_DISTRICT()
        Try
            Lbl_Country.Text = ""
            Lbl_State.Text = ""
            If Trim(Cmb_District.Text) = "" Then Exit Sub
            SQL = "SELECT STATE,COUNTRY FROM DISTRICT_MASTER WHERE DISTRICT_CODE=@DISTRICT_CODE"
            Dim mysqlcommand As New DataSet
            Dim mysqladapter As SqlDataAdapter
            mysqladapter = New SqlDataAdapter(SQL, ConSydaraBen)
            ' Looks up by the combo's SelectedValue, not its text. Mono's combo box selects no item
            ' for a typed name, so the item of that name is selected. With no selected value,
            ' ToString throws and the Catch clears the district.
            If Cmb_District.SelectedValue Is Nothing Then Cmb_District.SelectedIndex = Cmb_District.FindStringExact(Cmb_District.Text)
            mysqladapter.SelectCommand.Parameters.AddWithValue("@DISTRICT_CODE", Cmb_District.SelectedValue.ToString)
            mysqladapter.Fill(mysqlcommand, "DISTRICT_MASTER")
            ' A code with no matching row throws here. The Catch then shows the message and blanks
            ' the district.
            Lbl_Country.Text = mysqlcommand.Tables("DISTRICT_MASTER").Rows(0).Item("COUNTRY")
            Lbl_State.Text = mysqlcommand.Tables("DISTRICT_MASTER").Rows(0).Item("STATE")
        Catch ex As Exception
            MsgBox(ex.Message)
            Cmb_District.Text = ""
        End Try
    End Sub


    Private Sub Txt_Age_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Age.KeyPress
        Try
            ' The fill only runs when the pressed key's hash code equals the fixed value compared
            ' here.
            If e.KeyChar.GetHashCode = 851981 Then
                ' The string is compared with 0 numerically. Text such as "abc" or "" fails to
                ' convert and goes to the Catch, which resets the age to 0.
                If Trim(Txt_Age.Text) = 0 Then Exit Sub
                ' The date of birth is set to 1 January of DTP1's year minus the age. For example,
                ' with age 30 the year is DTP1's year less 30.
                MS_DOB.Text = "01/01/" & (DTP1.Value.Year - CInt(Trim(Txt_Age.Text)))
            End If
        Catch ex As Exception
            Txt_Age.Text = 0
            Txt_Age.Focus()
        End Try
    End Sub


    Private Sub Txt_Age_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Age.LostFocus
        Try


            ' Does the same as the KeyPress branch, but on any loss of focus, so the date of birth
            ' stays in step even without the key.
            If Trim(Txt_Age.Text) = 0 Then Exit Sub
            MS_DOB.Text = "01/01/" & (DTP1.Value.Year - CInt(Trim(Txt_Age.Text)))

        Catch ex As Exception
            Txt_Age.Text = 0
            Txt_Age.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Focus passes through Txt_FName and ends on Cmb_Title.
    ''' </summary>
    Private Sub Button4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Txt_FName.Focus()
        Cmb_Title.Focus()
    End Sub

    ''' <summary>
    ''' Focus ends on TxtRecieptNo after briefly passing through Txt_VP.
    ''' </summary>
    Private Sub Btn_ImportPhoto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Txt_VP.Focus()
        TxtRecieptNo.Focus()
    End Sub


    Private Sub TxtRemark_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRemark.LostFocus
        Btn_Register.Focus()
    End Sub

    Private Sub MS_DOB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MS_DOB.KeyPress
        Try
            If e.KeyChar.GetHashCode = 851981 Then
                ' The age is the difference of the two years only, so a birthday not yet reached
                ' in DTP1's year still counts. An unparsable date is cleared and refocused.
                Txt_Age.Text = DTP1.Value.Date.Year - CDate(Trim(MS_DOB.Text)).Year
            End If
        Catch ex As Exception
            MS_DOB.Clear()
            MS_DOB.Focus()
        End Try
    End Sub

    Private Sub MS_DOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MS_DOB.LostFocus
        Try
            ' On leaving the field, a bad date sets the age to 0 instead of clearing the date.
            Txt_Age.Text = DTP1.Value.Date.Year - CDate(Trim(MS_DOB.Text)).Year
        Catch ex As Exception
            Txt_Age.Text = 0
        End Try
    End Sub

End Class
