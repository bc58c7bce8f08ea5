Imports System.Data.SqlClient
''' <summary>
''' Corrects the registration detail of a patient in PATIENT_REGISTRATION_MASTER: name, next of
''' kin, date of birth, sex, address and contact (the mobile number is kept in POLICE_STATION, as
''' NewPtsRegistration saves it).
''' </summary>
Public Class UpdatePtsRegistration
    ''' <summary>
    ''' Holds the MR number of the last successful search. The update writes to this record, not to
    ''' whatever TxtMRNo holds when Update is clicked.
    ''' </summary>
    Dim MrNo As String = ""

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        ' The detail group is locked before searching, so a failed search leaves Update disabled
        ' and no save can reach the previous patient's MrNo.
        GroupBox2.Enabled = False
        BtnUpdate.Enabled = False
        Dim Da As New SqlDataAdapter("SELECT PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,STREET_LOCALITY,TOWN_CITY,PINCODE,POLICE_STATION,PHONE,EMAIL_ID " & _
                                     "FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO=@MR_NO", ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@MR_NO", TxtMRNo.Text.Trim)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Da = Nothing
        If Dt.Rows.Count = 0 Then
            MessageBox.Show("Record not found, invalid MR No. !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMRNo.Focus()
            Exit Sub
        End If
        Dim DR As DataRow = Dt.Rows(0)
        MrNo = TxtMRNo.Text.Trim
        TxtPatientName.Text = DR("PATIENT_NAME").ToString.Trim
        TxtNOK.Text = DR("NEXT_OF_KIN").ToString.Trim
        ' A null date of birth leaves the picker on whatever date it already showed, and that date
        ' is saved back on update.
        If Not IsDBNull(DR("DATE_OF_BIRTH")) Then DTPDOB.Value = CDate(DR("DATE_OF_BIRTH")).Date
        ' Any SEX other than 'F', blank included, shows as Male, and the update then stores 'M'.
        RDBMale.Checked = DR("SEX").ToString.Trim <> "F"
        RDBFemale.Checked = DR("SEX").ToString.Trim = "F"
        TxtDoor.Text = DR("DOOR").ToString.Trim
        TxtLocality.Text = DR("STREET_LOCALITY").ToString.Trim
        TxtTownCity.Text = DR("TOWN_CITY").ToString.Trim
        TxtPinCode.Text = DR("PINCODE").ToString.Trim
        TxtMobileNo.Text = DR("POLICE_STATION").ToString.Trim
        TxtPhoneNo.Text = DR("PHONE").ToString.Trim
        TxtEmailID.Text = DR("EMAIL_ID").ToString.Trim
        GroupBox2.Enabled = True
        BtnUpdate.Enabled = True
        TxtPatientName.Focus()
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' A blank name is the only check before saving; every other field may be empty.
        If TxtPatientName.Text.Trim = "" Then
            MessageBox.Show("Blank Patient Name is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPatientName.Focus()
            Exit Sub
        End If
        If MessageBox.Show("You are sure to Update Registration of " & MrNo & " ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Every listed column is overwritten from the boxes, so a cleared box is saved as an empty
        ' string. The mobile box goes back into POLICE_STATION, where the search read it.
        Dim Cmd As New SqlCommand("UPDATE PATIENT_REGISTRATION_MASTER SET PATIENT_NAME=@PATIENT_NAME,NEXT_OF_KIN=@NEXT_OF_KIN,DATE_OF_BIRTH=@DATE_OF_BIRTH,SEX=@SEX," & _
                                  "DOOR=@DOOR,STREET_LOCALITY=@STREET_LOCALITY,TOWN_CITY=@TOWN_CITY,PINCODE=@PINCODE,POLICE_STATION=@MOBILE_NO,PHONE=@PHONE," & _
                                  "EMAIL_ID=@EMAIL_ID WHERE MR_NO=@MR_NO", ConSNC)
        Cmd.Parameters.AddWithValue("@PATIENT_NAME", TxtPatientName.Text.Trim)
        Cmd.Parameters.AddWithValue("@NEXT_OF_KIN", TxtNOK.Text.Trim)
        Cmd.Parameters.AddWithValue("@DATE_OF_BIRTH", DTPDOB.Value.Date)
        Cmd.Parameters.AddWithValue("@SEX", If(RDBMale.Checked, "M", "F"))
        Cmd.Parameters.AddWithValue("@DOOR", TxtDoor.Text.Trim)
        Cmd.Parameters.AddWithValue("@STREET_LOCALITY", TxtLocality.Text.Trim)
        Cmd.Parameters.AddWithValue("@TOWN_CITY", TxtTownCity.Text.Trim)
        Cmd.Parameters.AddWithValue("@PINCODE", TxtPinCode.Text.Trim)
        Cmd.Parameters.AddWithValue("@MOBILE_NO", TxtMobileNo.Text.Trim)
        Cmd.Parameters.AddWithValue("@PHONE", TxtPhoneNo.Text.Trim)
        Cmd.Parameters.AddWithValue("@EMAIL_ID", TxtEmailID.Text.Trim)
        Cmd.Parameters.AddWithValue("@MR_NO", MrNo)
        ' The adapter in the search opens and closes ConSNC by itself, but a bare command needs
        ' the connection opened explicitly and closed afterwards.
        ConSNC.Open()
        Cmd.ExecuteNonQuery()
        ConSNC.Close()
        MessageBox.Show("Registration of " & MrNo & " Successfully Updated !", "Update !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The form is locked again after a save, so a fresh search is needed before the next
        ' update.
        GroupBox2.Enabled = False
        BtnUpdate.Enabled = False
        TxtMRNo.Focus()
    End Sub

End Class
