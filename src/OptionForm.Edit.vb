' Edits an existing SYDARA_DB record in place. BtnEdit turns on BtnSaveEdit and the field
' controls. BtnSaveEdit asks for a Yes/No confirmation, writes every field back with one
' parameterized UPDATE keyed on TxtIDNO, then clears and locks the form again. Enable sets each
' field's Enabled state from BtnSaveEdit.Enabled, so the button states must be set before it runs.
' The loader methods fill the qualification, profession, family and group dropdowns from active
' master rows, and the CmbVia handlers check the donation mode and toggle the cheque/draft fields.
Imports System.Data.SqlClient

Partial Public Class OptionForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSaveEdit As System.Windows.Forms.Button

#Region " EDIT BUTTON - - UPDATE SQL DATABASE AND TEXT FILE"
    Private Sub BtnSaveEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveEdit.Click
        ' Answering No returns before anything is built, so neither the form nor the database
        ' changes.
        If MessageBox.Show("You are Sure to Update Record", "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        SQL = "UPDATE SYDARA_DB SET REG_DATE=@REG_DATE,NAME=@NAME,NEXT_OF_KIN=@NEXT_OF_KIN,DOB=@DOB,SEX=@SEX,AGE=@AGE,VILLEGE_POST=@VILLEGE_POST,TALUK=@TALUK,ADDRESS2=@ADDRESS2,DISTRICT=@DISTRICT,PINCODE=@PINCODE,PHONE_NO1=@PHONE_NO1,PHONE_NO2=@PHONE_NO2,E_MAIL1=@E_MAIL1,E_MAIL2=@E_MAIL2,MOB_NO1=@MOB_NO1,MOB_NO2=@MOB_NO2,FAX_NO1=@FAX_NO1,FAX_NO2=@FAX_NO2,QUALIFICATION=@QUALIFICATION,PROFESSION=@PROFESSION,GROUP_TYPE=@GROUP_TYPE,PAN_NO=@PAN_NO,FAMILY=@FAMILY,OFFICIAL_ADDRESS=@OFFICIAL_ADDRESS,CP_NAME=@CP_NAME,CP_CELL_NO=@CP_CELL_NO,CP_OFFICE_NO=@CP_OFFICE_NO,CP_EMAIL_ID=@CP_EMAIL_ID WHERE ID_NO=@ID_NO"
        ' SelectedValue is read rather than Text, so the stored district is the combo's value
        ' member. If nothing is selected, SelectedValue is Nothing and ToString throws before the
        ' command exists.
        Dim district As String = Trim(CmbDistrict.SelectedValue.ToString)
        Dim insertcmd As New SqlCommand
        insertcmd.Connection = ConSydaraBen
        insertcmd.CommandText = SQL
        insertcmd.CommandType = CommandType.Text
        ' Only the date part is sent and the parameter is typed as Date, so the picker's time of
        ' day is dropped. DOB and AGE, by contrast, go in as the trimmed masked-box text.
        insertcmd.Parameters.AddWithValue("@REG_DATE", DtpRegDate.Value.Date).DbType = DbType.Date
        insertcmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        insertcmd.Parameters.AddWithValue("@NEXT_OF_KIN", Trim(TxtNOK.Text))
        insertcmd.Parameters.AddWithValue("@DOB", Trim(MS_DOB.Text))
        insertcmd.Parameters.AddWithValue("@SEX", Trim(CmbSex.Text))
        insertcmd.Parameters.AddWithValue("@AGE", Trim(MS_Age.Text))
        insertcmd.Parameters.AddWithValue("@VILLEGE_POST", Trim(TxtAddress1.Text))
        insertcmd.Parameters.AddWithValue("@TALUK", Trim(TxtAddress2.Text))
        insertcmd.Parameters.AddWithValue("@ADDRESS2", Trim(TxtAddress3.Text))
        insertcmd.Parameters.AddWithValue("@DISTRICT", district)
        insertcmd.Parameters.AddWithValue("@PINCODE", Trim(MS_Pincode.Text))
        insertcmd.Parameters.AddWithValue("@PHONE_NO1", Trim(TxtPhoneNo1.Text))
        insertcmd.Parameters.AddWithValue("@PHONE_NO2", Trim(TxtPhoneNo2.Text))
        insertcmd.Parameters.AddWithValue("@E_MAIL1", Trim(TxtEmail1.Text))
        insertcmd.Parameters.AddWithValue("@E_MAIL2", Trim(TxtEmail2.Text))
        insertcmd.Parameters.AddWithValue("@MOB_NO1", Trim(Txt_MobNo1.Text))
        insertcmd.Parameters.AddWithValue("@MOB_NO2", Trim(Txt_MobNo2.Text))
        insertcmd.Parameters.AddWithValue("@FAX_NO1", Trim(TxtFax1.Text))
        insertcmd.Parameters.AddWithValue("@FAX_NO2", Trim(TxtFax2.Text))
        insertcmd.Parameters.AddWithValue("@QUALIFICATION", Trim(TxtQualification.Text))
        insertcmd.Parameters.AddWithValue("@PROFESSION", Trim(TxtProfession.Text))
        insertcmd.Parameters.AddWithValue("@GROUP_TYPE", Trim(TxtGroup.Text))
        insertcmd.Parameters.AddWithValue("@PAN_NO", Trim(TxtPANNo.Text))
        insertcmd.Parameters.AddWithValue("@FAMILY", Trim(TxtFamily.Text))
        insertcmd.Parameters.AddWithValue("@OFFICIAL_ADDRESS", TxtOfficialAddress.Text.Trim)
        insertcmd.Parameters.AddWithValue("@CP_NAME", TxtCPName.Text.Trim)
        insertcmd.Parameters.AddWithValue("@CP_CELL_NO", TxtCPCellNo.Text.Trim)
        insertcmd.Parameters.AddWithValue("@CP_OFFICE_NO", TxtCPOfficeNo.Text.Trim)
        insertcmd.Parameters.AddWithValue("@CP_EMAIL_ID", TxtCPEmailID.Text.Trim)
        ' ID_NO, taken from TxtIDNO, is the only condition in the WHERE clause, so it alone
        ' decides which row the UPDATE changes.
        insertcmd.Parameters.AddWithValue("@ID_NO", Trim(TxtIDNO.Text))
        ' The connection is opened just around the execute and closed in Finally, so a failing
        ' UPDATE still leaves ConSydaraBen closed. The exception then propagates and skips the
        ' success message and form reset below.
        ConSydaraBen.Open()
        Try
            insertcmd.ExecuteNonQuery()
        Finally
            ConSydaraBen.Close()
        End Try
        insertcmd = Nothing
        MessageBox.Show("Record Updated Successfully", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        cleartextbox()
        ' Save is disabled before Enable runs, so Enable reads False and locks every field again
        ' after cleartextbox.
        BtnSaveEdit.Enabled = False
        BtnEdit.Enabled = True
        Call Enable()
    End Sub
#End Region

    ''' <summary>
    ''' Enable unlocks the donor's fields and allows Save; Save locks them again.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        ' Save must be enabled before calling Enable, because Enable copies BtnSaveEdit.Enabled
        ' onto each field.
        BtnSaveEdit.Enabled = True
        BtnEdit.Enabled = False
        Call Enable()
    End Sub

    ''' <summary>
    ''' The fields that BtnSaveEdit writes to SYDARA_DB can be edited only while Save is allowed.
    ''' </summary>
    Private Sub Enable()
        ' This array lists the controls whose values the UPDATE writes. A column added to the
        ' UPDATE needs its control added here too, or that control stays locked during edits.
        For Each C As Control In New Control() {DtpRegDate, TxtName, TxtNOK, MS_DOB, CmbSex, MS_Age, TxtAddress1, TxtAddress2, TxtAddress3, CmbDistrict, MS_Pincode, TxtPhoneNo1, TxtPhoneNo2, Txt_MobNo1, Txt_MobNo2, TxtEmail1, TxtEmail2, TxtFax1, TxtFax2, TxtQualification, TxtProfession, TxtGroup, TxtPANNo, TxtFamily, TxtOfficialAddress, TxtCPName, TxtCPCellNo, TxtCPOfficeNo, TxtCPEmailID}
            C.Enabled = BtnSaveEdit.Enabled
        Next
    End Sub

#Region " FUNCTION TO DROPDOWN QUALIFICATION AND PROFESSION"
    Private Sub qualificationAndProfession()
        Dim adp As SqlDataAdapter
        ' One DataSet holds both tables under different names, so the second Fill adds a separate
        ' PROFESSION_MASTER table instead of mixing rows into the first.
        Dim ds As New DataSet
        SQL = "SELECT QUALIFICATION FROM QUALIFICATION_MASTER WHERE ACTIVE='Y'"
        adp = New SqlDataAdapter(SQL, ConSydaraBen)
        adp.Fill(ds, "QUALIFICATION_MASTER")
        TxtQualification.Items.Clear()
        ' The leading blank item lets the user pick no qualification. Real values therefore start
        ' at index 1.
        TxtQualification.Items.Add("")
        For Each row As DataRow In ds.Tables("QUALIFICATION_MASTER").Rows
            TxtQualification.Items.Add(row("QUALIFICATION"))
        Next

        SQL = "SELECT PROFESSION FROM PROFESSION_MASTER WHERE ACTIVE='Y'"
        adp = New SqlDataAdapter(SQL, ConSydaraBen)
        adp.Fill(ds, "PROFESSION_MASTER")
        TxtProfession.Items.Clear()
        TxtProfession.Items.Add("")
        For Each row As DataRow In ds.Tables("PROFESSION_MASTER").Rows
            TxtProfession.Items.Add(row("PROFESSION"))
        Next
    End Sub
#End Region

#Region " CALL FAMILY AND GROUP DROP DOWN"
    Private Sub Load_Faimily_Group()
        SQL = "SELECT FAMILY FROM FAMILY_GROUP_MASTER WHERE ACTIVE='Y'"
        Dim adp As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        adp.Fill(ds, "FAMILY_GROUP_MASTER")
        TxtFamily.Items.Clear()
        TxtFamily.Items.Add("")
        For Each row As DataRow In ds.Tables("FAMILY_GROUP_MASTER").Rows
            TxtFamily.Items.Add(row("FAMILY"))
        Next
        adp = Nothing
        ds = Nothing
    End Sub
#End Region

#Region "DROP DOWN FOR GROUP_NAME AND VALUE"
    Private Sub LOAD_GROUP()
        Dim adp As New SqlDataAdapter
        Dim ds As New DataSet
        ' Both columns are fetched, but only GROUP_TYPE is added to the dropdown.
        SQL = "SELECT GROUP_TYPE,GROUP_VALUE FROM GROUP_MASTER WHERE ACTIVE='Y'"
        adp = New SqlDataAdapter(SQL, ConSydaraBen)
        adp.Fill(ds, "GROUP_MASTER")
        TxtGroup.Items.Clear()
        TxtGroup.Items.Add("")
        For Each row As DataRow In ds.Tables("GROUP_MASTER").Rows
            TxtGroup.Items.Add(row("GROUP_TYPE"))
        Next
    End Sub
#End Region

#Region " COMOBO DONATION GUEST. FUNCTION CMBVIA. FUCUS LEAVE"
    Private Sub CmbVia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbVia.Leave
        ' The blank case shows its error and exits without clearing or refocusing, so the empty
        ' text stays and the user can leave the control.
        If Trim(CmbVia.Text) = "" Then
            MessageBox.Show("Blank Donation Via Not Allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The match is exact and case-sensitive against the item strings. For example, "cash"
        ' fails when the item is "Cash" and falls through to the invalid-value error.
        For Each Value As String In CmbVia.Items
            If Value.ToString = CmbVia.Text Then Exit Sub
        Next
        MessageBox.Show("Invalid Donation Via Value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Clearing the text raises TextChanged, which enables the cheque fields again because ""
        ' is not "Cash".
        CmbVia.Text = ""
        CmbVia.Focus()
    End Sub
#End Region

#Region " COMOBO DONATION GUEST. FUNCTION CMBVIA. TEXTCHANGED"
    Private Sub CmbVia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbVia.TextChanged

        ' Only the trimmed text exactly equal to "Cash" disables the draft date, bank and cheque
        ' number, with the bank set to "None". Any other text, including blank, enables them.
        If (Trim(CmbVia.Text) = "Cash") Then
            TxtCheckDraftNo.Clear()
            CmbBankName.Text = "None"
            DTPDraftDate.Enabled = False
            CmbBankName.Enabled = False
            TxtCheckDraftNo.Enabled = False
        Else
            DTPDraftDate.Enabled = True
            CmbBankName.Enabled = True
            TxtCheckDraftNo.Enabled = True

        End If
    End Sub
#End Region

#Region " COMOBO DONATION GUEST. FUNCTION CMBVIA. SELECTED INDEX"
    ''' <summary>
    ''' Choosing an item also changes CmbVia's Text, so the Cash/non-Cash switching happens in
    ''' TextChanged and this handler has nothing to do.
    ''' </summary>
    Private Sub CmbVia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbVia.SelectedIndexChanged

    End Sub
#End Region
End Class
