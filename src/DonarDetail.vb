' Looks up donors whose stored name begins with the text typed in Sydara.Txt_FName, lists them in
' a grid, and copies the chosen record into Sydara's controls. Load runs one parameterised query
' joining the donor table to DISTRICT_MASTER to get district, state and country. A double-click,
' BtnOk or a key press in the grid each lead to GetData. GetData calls UNDO, which saves Sydara's
' current values into its fields before overwriting the controls from the selected row. GetData
' then switches Sydara's buttons to donation entry and closes this window.
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Lookup window listing donors whose name starts with the text in Sydara.Txt_FName; the chosen
''' row's details are copied back into that screen.
''' </summary>
Public Class DonarDetail
    ''' <summary>
    ''' Closing here copies nothing back, so Sydara keeps whatever it already showed.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Dispose()
    End Sub
    Private Sub DonarDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A blank name box means no query runs, so the grid stays empty and BtnOk and LblMessage
        ' keep their designer state.
        If Sydara.Txt_FName.Text.Trim = "" Then Exit Sub
        ' The column aliases, such as ADDRESS1 and DONAR_NAME, are the cell names UNDO reads, so
        ' renaming one here needs the same change there. The INNER JOIN drops any donor whose
        ' DISTRICT code has no DISTRICT_MASTER row.
        SQL = "SELECT G.NAME AS DONAR_NAME,G.NEXT_OF_KIN,G.DOB,G.VILLEGE_POST AS ADDRESS1,G.TALUK AS ADDRESS2,G.ADDRESS2 AS ADDRESS3,G.SEX,G.PHOTO,G.AGE,G.ID_NO,G.REG_DATE,D.DISTRICT,D.STATE,D.COUNTRY,G.OFFICIAL_ADDRESS,G.PINCODE,G.MOB_NO1,G.MOB_NO2,G.PHONE_NO1 AS OFFICIAL_PHONE_NO,G.PHONE_NO2 AS RESIDENCE_PHONE_NO,G.E_MAIL1 AS E_MAIL_ID,G.E_MAIL2 AS OFFICIAL_E_MAIL_ID,G.FAX_NO1 AS FAX_NO,G.FAX_NO2 AS OFFICIAL_FAX_NO,G.QUALIFICATION,G.PROFESSION,G.GROUP_TYPE,G.PAN_NO,G.FAMILY,CP_NAME,CP_CELL_NO,CP_OFFICE_NO,CP_EMAIL_ID FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.NAME LIKE @NAME"
        Dim dscmd As New SqlDataAdapter(SQL, ConSydaraBen)
        ' The appended % makes this a prefix match: typing "Ra" sends "Ra%". The text is not
        ' trimmed here, unlike the check above, so leading spaces become part of the pattern.
        dscmd.SelectCommand.Parameters.AddWithValue("@NAME", Sydara.Txt_FName.Text & "%")
        Dim ds As New DataSet
        ' SqlDataAdapter.Fill opens the connection itself if it is closed and returns it to its
        ' earlier state afterwards.
        dscmd.Fill(ds, "SYDARA_DB")
        DataGridView1.DataSource = ds.Tables(0)
        dscmd = Nothing
        ds = Nothing
        ' With no matches, OK is disabled and the message is shown. Double-click and key press
        ' still reach GetData, which guards only on CurrentRow.
        If DataGridView1.Rows.Count = 0 Then
            BtnOk.Enabled = False
            LblMessage.Visible = True
        Else
            BtnOk.Enabled = True
            LblMessage.Visible = False
        End If
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        GetData()
    End Sub
    ''' <summary>
    ''' Order matters: UNDO must run before the Sydara buttons change. Dispose comes before the
    ''' focus call so that focus lands on Sydara's date picker once this window is gone.
    ''' </summary>
    Private Sub GetData()
        ' With no selected row, Sydara is left completely unchanged.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Sydara.COMBOSETTING()
        UNDO()
        Sydara.BtnRegister_Donation.Enabled = False
        Sydara.Btn_Register.Enabled = False
        Sydara.Btn_Donation.Enabled = True
        Sydara.NAMESETTING()
        Sydara.Txt_FName.Enabled = False
        Sydara.Label48.Visible = True
        Sydara.DTP_DonDate.Visible = True
        ' The handler is called directly with placeholder sender and arguments so that its logic
        ' runs again on the newly filled address fields.
        Sydara.ChkSameAsAbove_CheckedChanged(New Object, New System.EventArgs)
        Dispose()
        Sydara.DTP_DonDate.Focus()

    End Sub
    ''' <summary>
    ''' The first block saves Sydara's current control values into its fields before the second
    ''' block overwrites them. Reversing the blocks would save the donor's values instead. For
    ''' example, ID_NO gets the old LBL_ID text, and then LBL_ID gets the row's ID_NO.
    ''' </summary>
    Private Sub UNDO()
        Sydara.ID_NO = Sydara.LBL_ID.Text
        Sydara.ADDRESS1 = Sydara.Txt_VP.Text
        Sydara.ADDRESS2 = Sydara.Txt_Taluk.Text
        Sydara.ADDRESS3 = Sydara.Txt_Address2.Text
        Sydara.AGE = Sydara.Txt_Age.Text
        Sydara.DOB = Sydara.MS_DOB.Text
        Sydara.DST = Sydara.Cmb_District.Text
        Sydara.STATE = Sydara.Lbl_State.Text
        Sydara.COUNTRY = Sydara.Lbl_Country.Text
        Sydara.PINCODE = Sydara.Txt_PinCode.Text
        Sydara.PANNO = Sydara.TxtPanCardNo.Text
        Sydara.PN1 = Sydara.Txt_PhoneNo1.Text
        Sydara.PN2 = Sydara.Txt_PhoneNo2.Text
        Sydara.MN1 = Sydara.Txt_MobNo1.Text
        Sydara.MN2 = Sydara.Txt_MobNo2.Text
        Sydara.EM1 = Sydara.Txt_Email1.Text
        Sydara.EM2 = Sydara.Txt_Email2.Text
        Sydara.FN1 = Sydara.Txt_FaxNo1.Text
        Sydara.FN2 = Sydara.Txt_FaxNo2.Text
        Sydara.QUALIFICATION = Sydara.Cmb_Qualification.Text
        Sydara.PROFESSION = Sydara.Cmb_Profession.Text
        Sydara.GROUP = Sydara.Cmb_Group.Text
        Sydara.S = Sydara.Cmb_Sex.Text
        Sydara.REG_DATE = Sydara.DTP1.Value.Date
        Sydara.FAMILY_GROUP = Sydara.CmbFamilyGroup.Text
        Sydara.DONATOR_NAME = Sydara.Txt_FName.Text
        Sydara.NEXT_OF_KIN = Sydara.Txt_NOK.Text

        Sydara.OfficialAddress = Sydara.TxtOfficialAddress.Text
        Sydara.CPName = Sydara.TxtContactPersonName.Text
        Sydara.CPCellNo = Sydara.TxtContactPersonCellNo.Text
        Sydara.CPOfficeNo = Sydara.TxtContactPersonOfficeNo.Text
        Sydara.CPEmailID = Sydara.TxtContactPersonEmailID.Text

        ' Cell names must match the query aliases. A NULL column arrives as DBNull, whose ToString
        ' is an empty string, so that control is cleared.
        Sydara.Txt_VP.Text = DataGridView1.CurrentRow.Cells("ADDRESS1").Value.ToString()
        Sydara.Txt_Taluk.Text = DataGridView1.CurrentRow.Cells("ADDRESS2").Value.ToString()
        Sydara.Txt_Address2.Text = DataGridView1.CurrentRow.Cells("ADDRESS3").Value.ToString()
        Sydara.Txt_Age.Text = DataGridView1.CurrentRow.Cells("AGE").Value.ToString()
        ' DOB here and REG_DATE further down are assigned as raw cell values, with no ToString,
        ' leaving VB to convert them to the property's type.
        Sydara.MS_DOB.Text = DataGridView1.CurrentRow.Cells("DOB").Value
        Sydara.Cmb_District.Text = DataGridView1.CurrentRow.Cells("DISTRICT").Value.ToString()
        Sydara.Txt_PinCode.Text = DataGridView1.CurrentRow.Cells("PINCODE").Value.ToString()
        Sydara.TxtPanCardNo.Text = DataGridView1.CurrentRow.Cells("PAN_NO").Value.ToString()
        Sydara.Txt_PhoneNo1.Text = DataGridView1.CurrentRow.Cells("OFFICIAL_PHONE_NO").Value.ToString()
        Sydara.Txt_PhoneNo2.Text = DataGridView1.CurrentRow.Cells("RESIDENCE_PHONE_NO").Value.ToString()
        Sydara.Txt_MobNo1.Text = DataGridView1.CurrentRow.Cells("MOB_NO1").Value.ToString()
        Sydara.Txt_MobNo2.Text = DataGridView1.CurrentRow.Cells("MOB_NO2").Value.ToString()
        Sydara.Txt_Email1.Text = DataGridView1.CurrentRow.Cells("E_MAIL_ID").Value.ToString()
        Sydara.Txt_Email2.Text = DataGridView1.CurrentRow.Cells("OFFICIAL_E_MAIL_ID").Value.ToString()
        Sydara.Txt_FaxNo1.Text = DataGridView1.CurrentRow.Cells("FAX_NO").Value.ToString()
        Sydara.Txt_FaxNo2.Text = DataGridView1.CurrentRow.Cells("OFFICIAL_FAX_NO").Value.ToString()
        Sydara.Cmb_Qualification.Text = DataGridView1.CurrentRow.Cells("QUALIFICATION").Value.ToString()
        Sydara.Cmb_Profession.Text = DataGridView1.CurrentRow.Cells("PROFESSION").Value.ToString()
        Sydara.Cmb_Group.Text = DataGridView1.CurrentRow.Cells("GROUP_TYPE").Value.ToString()
        Sydara.Cmb_Sex.Text = DataGridView1.CurrentRow.Cells("SEX").Value.ToString()
        Sydara.DTP1.Value = DataGridView1.CurrentRow.Cells("REG_DATE").Value
        Sydara.CmbFamilyGroup.Text = DataGridView1.CurrentRow.Cells("FAMILY").Value.ToString()
        Sydara.LBL_ID.Text = DataGridView1.CurrentRow.Cells("ID_NO").Value.ToString()
        ' The typed prefix is replaced by the full stored name. Txt_FName was already disabled in
        ' GetData, so it cannot be edited afterwards.
        Sydara.Txt_FName.Text = DataGridView1.CurrentRow.Cells("DONAR_NAME").Value.ToString()
        Sydara.Txt_NOK.Text = DataGridView1.CurrentRow.Cells("NEXT_OF_KIN").Value.ToString()
        Sydara.Lbl_Country.Text = DataGridView1.CurrentRow.Cells("COUNTRY").Value.ToString()
        Sydara.Lbl_State.Text = DataGridView1.CurrentRow.Cells("STATE").Value.ToString()

        Sydara.TxtOfficialAddress.Text = (DataGridView1.CurrentRow.Cells("OFFICIAL_ADDRESS").Value).ToString()
        Sydara.TxtContactPersonName.Text = (DataGridView1.CurrentRow.Cells("CP_NAME").Value).ToString()
        Sydara.TxtContactPersonCellNo.Text = (DataGridView1.CurrentRow.Cells("CP_CELL_NO").Value).ToString()
        Sydara.TxtContactPersonOfficeNo.Text = (DataGridView1.CurrentRow.Cells("CP_OFFICE_NO").Value).ToString()
        Sydara.TxtContactPersonEmailID.Text = (DataGridView1.CurrentRow.Cells("CP_EMAIL_ID").Value).ToString()

    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        GetData()
    End Sub
    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' Every key typed in the grid is reduced to its character's hash code. Only a match with
        ' the fixed constant acts like pressing OK.
        Dim KeyPressed = e.KeyChar.GetHashCode
        If KeyPressed = 2097184 Then GetData()
    End Sub

End Class
