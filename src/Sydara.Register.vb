' Fills the registration form's lookup lists from active master tables, checks the entered member
' details and saves them as one new row of SYDARA_DB, with an optional photo stored as bytes.
' Every query goes through the shared ConSydaraBen connection and the form-level SQL string, and
' each method overwrites that string before running its own query. The lookups use adapters that
' open and close the connection themselves, while the register handler opens it explicitly just
' for the insert. On register, the checks run first, then the user confirms, then GET_IDNO builds
' the member ID in LBL_ID, and only after that does the insert read that label, so these steps
' must keep their order.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Sydara
    Inherits System.Windows.Forms.Form

    'LOAD PREFIX
    Private Sub LOAD_COMBOBOX()
        ' Both lookup queries fill tables of this one DataSet, each under its own table name.
        ' Items are appended to the combo boxes without clearing them first, so each call adds the
        ' rows again after any that are already present.
        Dim MyDataSet = New DataSet
        Dim Da_TITLE As SqlDataAdapter
        Dim Row As DataRow

        SQL = "SELECT PREFIX FROM NAME_PREFIX_MASTER WHERE ACTIVE='Y'"
        Da_TITLE = New SqlDataAdapter(SQL, ConSydaraBen)
        Da_TITLE.Fill(MyDataSet, "NAME_PREFIX_MASTER")
        For Each Row In MyDataSet.Tables("NAME_PREFIX_MASTER").Rows
            Cmb_Title.Items.Add(Row("PREFIX"))
        Next

        SQL = "SELECT NOK FROM NEXT_OF_KIN_MASTER WHERE ACTIVE='Y'"
        Da_TITLE = New SqlDataAdapter(SQL, ConSydaraBen)
        Da_TITLE.Fill(MyDataSet, "NEXT_OF_KIN_MASTER")
        For Each Row In MyDataSet.Tables("NEXT_OF_KIN_MASTER").Rows
            Cmb_NOK.Items.Add(Row("NOK"))
        Next

        ' The group list is filled by LOAD_GROUP as part of the same setup, and GET_IDNO later
        ' looks up the chosen group's text in GROUP_MASTER.
        LOAD_GROUP()
    End Sub

    'LOAD DISTRICT
    Public Sub DistrictLoad()
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        SQL = "SELECT DISTRICT_CODE,DISTRICT,STATE,COUNTRY FROM DISTRICT_MASTER WHERE ACTIVE='Y' ORDER BY DISTRICT"
        da = New SqlDataAdapter(SQL, ConSydaraBen)
        da.Fill(ds, "DISTRICT_MASTER")
        ' DisplayMember and ValueMember are set before DataSource, so the list shows district
        ' names while SelectedValue carries DISTRICT_CODE. Only rows with ACTIVE='Y' appear,
        ' sorted by district name.
        Cmb_District.DisplayMember = "DISTRICT"
        Cmb_District.ValueMember = "DISTRICT_CODE"
        Cmb_District.DataSource = ds.Tables("DISTRICT_MASTER")
    End Sub

    'FOR LOAD QUALIFICATION AND PROFESSION
    Private Sub qualificationAndProfession()
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim rw As DataRow
        'qaulification
        SQL = "SELECT QUALIFICATION FROM QUALIFICATION_MASTER WHERE ACTIVE='Y'"
        da = New SqlDataAdapter(SQL, ConSydaraBen)
        da.Fill(ds, "QUALIFICATION_MASTER")
        ' Unlike LOAD_COMBOBOX, both lists are cleared before they are refilled, so this method
        ' can be called again without leaving duplicate entries.
        Cmb_Qualification.Items.Clear()
        For Each rw In ds.Tables("QUALIFICATION_MASTER").Rows
            Cmb_Qualification.Items.Add(rw("QUALIFICATION"))
        Next

        'profession
        SQL = "SELECT PROFESSION FROM PROFESSION_MASTER WHERE ACTIVE='Y'"
        da = New SqlDataAdapter(SQL, ConSydaraBen)
        da.Fill(ds, "PROFESSION_MASTER")
        Cmb_Profession.Items.Clear()
        For Each rw In ds.Tables("PROFESSION_MASTER").Rows
            Cmb_Profession.Items.Add(rw("PROFESSION"))
        Next
    End Sub

    'LOAD PHOTO BROWSER
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim PHOTO As New OpenFileDialog
        With PHOTO
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Image Files (*)|*.bmp;*.gif;*.jpeg;*.jpg;*.tiff"
            .FilterIndex = 2
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The previous image is disposed before a new one is assigned. Image.FromFile
                ' keeps its file open until the image is disposed, so without this step each new
                ' pick would leave the earlier file locked.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(.FileName)
                Lbl_Photo.Visible = False
                ' Only the path is kept here, and the photo bytes are read again from this path
                ' when the record is registered, so the file must still exist at that time. If the
                ' dialog is cancelled, PHOTO_PATH keeps any earlier choice.
                PHOTO_PATH = PHOTO.FileName
            End If
        End With
        ' Stretch mode is set even when the dialog is cancelled, so the box always scales whatever
        ' image it currently holds to its own size.
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    'EXIT, CLOSE FORM
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    'GET IDNO FROM ID_NO
    Private Sub GET_IDNO()
        Dim Da_TITLE As New SqlDataAdapter
        Dim MyDataSet = New DataSet

        SQL = "SELECT GROUP_VALUE FROM GROUP_MASTER WHERE GROUP_TYPE=@GROUP_TYPE"
        Da_TITLE = New SqlDataAdapter(SQL, ConSydaraBen)
        ' The group text is passed as a parameter, so quotes or other characters in it are treated
        ' as data rather than as part of the SQL.
        Da_TITLE.SelectCommand.Parameters.AddWithValue("@GROUP_TYPE", Trim(Cmb_Group.Text))
        Da_TITLE.Fill(MyDataSet, "GROUP_MASTER")
        ' The selected group's GROUP_VALUE becomes the ID prefix. Rows(0) expects a match, and if
        ' no row is found this line throws before the counter is touched.
        LBL_ID.Text = MyDataSet.Tables("GROUP_MASTER").Rows(0)("GROUP_VALUE")

        ' The counter is read and advanced in one transaction, so two users never get the same
        ' value: the UPDATE locks the row until COMMIT, and the SELECT returns the value before it.
        SQL = "BEGIN TRAN UPDATE ID_NO SET IDNO=IDNO+1 SELECT IDNO-1 AS IDNO FROM ID_NO COMMIT TRAN"
        Da_TITLE = New SqlDataAdapter(SQL, ConSydaraBen)
        Da_TITLE.Fill(MyDataSet, "ID_NO")
        ' The prefix and the counter value are joined as text. For example, a GROUP_VALUE of 'M'
        ' with IDNO holding 41 before the update gives 'M41' and leaves IDNO at 42.
        LBL_ID.Text = Trim(LBL_ID.Text) & CInt(MyDataSet.Tables("ID_NO").Rows(0)("IDNO"))
        'MEMBER ID CODE IS ALWAYS NUMERIC

    End Sub
    'TO CHECKING DISTRICT ALREADY EXIST OR NOT
    Private Function CHECKDISTRICT() As Int16
        SQL = "SELECT * FROM DISTRICT_MASTER WHERE DISTRICT=@DISTRICT AND ACTIVE='Y'"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        da.SelectCommand.Parameters.AddWithValue("@DISTRICT", Trim(Cmb_District.Text))
        Dim ds As New DataSet
        da.Fill(ds, "DISTRICT_MASTER")
        ' Returns the number of active rows whose name equals the typed district text. The caller
        ' compares this number with False, which Visual Basic treats as 0, so zero rows rejects
        ' the district and one or more rows lets it pass.
        CHECKDISTRICT = CInt(Trim(ds.Tables("DISTRICT_MASTER").Rows.Count))
    End Function

    Private Sub Btn_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Register.Click
        ' Required fields are checked in screen order, and the first empty one stops the handler
        ' and puts focus on that field. A title of FIRM makes Sex optional.
        If Trim(Cmb_Title.Text) = "" Then
            MessageBox.Show("Please Select Name Prefix", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_Title.Focus()
            Exit Sub
        ElseIf Trim(Txt_FName.Text) = "" Then
            MessageBox.Show("Please Enter Name", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FName.Focus()
            Exit Sub
        ElseIf Trim(Cmb_Sex.Text) = "" And Trim(Cmb_Title.Text) <> "FIRM" Then
            MessageBox.Show("Please Select Sex", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_Sex.Focus()
            Exit Sub
        ElseIf Trim(Cmb_District.Text.Trim) = "" Then
            MessageBox.Show("Please Select District", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_District.Focus()
            Exit Sub
        ElseIf Trim(Cmb_Group.Text) = "" Then
            MessageBox.Show("Please Select Group", "ALERT", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_Group.Focus()
            Exit Sub
        End If
        ' The typed district must match an active DISTRICT_MASTER row by name, and this check runs
        ' before any ID is taken.
        If Trim(Cmb_District.Text) <> "" Then
            If CHECKDISTRICT() = False Then
                MessageBox.Show("District " & Cmb_District.Text & " does not exist", "Invalid District", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cmb_District.Focus()
                Exit Sub
            End If
        End If

        ' PAN is optional, and an empty box skips both checks. Otherwise, a value shorter than 10
        ' characters is refused first, and then CHECKPINCODE must not return False.
        If Trim(TxtPanCardNo.Text) = "" Then
        Else
            If Len(Trim(TxtPanCardNo.Text)) < 10 Then
                MessageBox.Show("PAN No. must be in 10 Character", "Length Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtPanCardNo.Focus()
                Exit Sub
            ElseIf CHECKPINCODE() = False Then
                MessageBox.Show("PAN No. is not valid !" & vbCrLf & "PAN No. Formate Must be as below-" & vbCrLf & "'1 to 5 letters wiil be Character,6 to 9 letters will be Numeric and last Letter will be Character'", "Invalid PAN No.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtPanCardNo.Focus()
                Exit Sub
            End If
        End If

        ' Each cell number is optional. When one is present, its first character may not be '0'
        ' and fewer than 10 characters are refused. Trimming happens before Substring, so a box
        ' holding only spaces counts as empty and never reaches Substring(0, 1).
        If Not Txt_MobNo1.Text.Trim = "" Then
            If Txt_MobNo1.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell No.1 is '0' not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo1.Focus()
                Exit Sub
            ElseIf Txt_MobNo1.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell No.1 length must be 10 digit !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo1.Focus()
                Exit Sub
            End If
        End If

        ' Uses the same rule as Cell No.1, applied here to the second cell number.
        If Not Txt_MobNo2.Text.Trim = "" Then
            If Txt_MobNo2.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell No.2 is '0' not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo2.Focus()
                Exit Sub
            ElseIf Txt_MobNo2.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell No.2 length must be 10 digit !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_MobNo2.Focus()
                Exit Sub
            End If
        End If

        ' Applies the same rule again to the contact person's cell number.
        If Not TxtContactPersonCellNo.Text.Trim = "" Then
            If TxtContactPersonCellNo.Text.Trim.Substring(0, 1) = "0" Then
                MessageBox.Show("first digit of Cell no. is '0' not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtContactPersonCellNo.Focus()
                Exit Sub
            ElseIf TxtContactPersonCellNo.Text.Trim.Length < 10 Then
                MessageBox.Show("Cell no. length must be 10 digit !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtContactPersonCellNo.Focus()
                Exit Sub
            End If
        End If

        ' Answering No stops the handler here, before GET_IDNO runs, so a cancelled registration
        ' uses up no counter value.
        If MessageBox.Show("What You Want to Register " & vbCrLf & Txt_FName.Text, "Register ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        'GET ID NO FROM ID_NO TABLE
        GET_IDNO()
        'INSERT USING ADO
        If PHOTO_PATH = "" Then
            ' The two statements differ only in the PHOTO column and its @PHOTO value, and ACTIVE
            ' is always written as 'Y'. The @PHOTO parameter is added further down under the same
            ' PHOTO_PATH test, so both tests must stay in step or the command will have a
            ' placeholder with no value.
            SQL = "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,ENTRY_DATE,TITLE,NAME,NOK_TITLE,NEXT_OF_KIN," _
            & "DOB,SEX,AGE,VILLEGE_POST,TALUK,DISTRICT,PINCODE,PHONE_NO1,PHONE_NO2,FAX_NO1,FAX_NO2,MOB_NO1,MOB_NO2,E_MAIL1,E_MAIL2,QUALIFICATION," _
            & "PROFESSION,GROUP_TYPE,ACTIVE,OPERATOR_CODE,ADDRESS2,PAN_NO,FAMILY,OFFICIAL_ADDRESS,CP_NAME,CP_CELL_NO,CP_OFFICE_NO,CP_EMAIL_ID) VALUES(" _
            & "@ID_NO," _
            & "@REG_DATE," _
            & "@ENTRY_DATE," _
            & "@TITLE," _
            & "@NAME," _
            & "@NOK_TITLE," _
            & "@NEXT_OF_KIN," _
            & "@DOB," _
            & "@SEX," _
            & "@AGE," _
            & "@VILLEGE_POST," _
            & "@TALUK," _
            & "@DISTRICT," _
            & "@PINCODE," _
            & "@PHONE_NO1," _
            & "@PHONE_NO2," _
            & "@FAX_NO1," _
            & "@FAX_NO2," _
            & "@MOB_NO1," _
            & "@MOB_NO2," _
            & "@E_MAIL1," _
            & "@E_MAIL2," _
            & "@QUALIFICATION," _
            & "@PROFESSION," _
            & "@GROUP_TYPE," _
            & "'Y'," _
            & "@OPERATOR_CODE," _
            & "@ADDRESS2," _
            & "@PAN_NO," _
            & "@FAMILY," _
            & "@OFFICIAL_ADDRESS," _
            & "@CP_NAME," _
            & "@CP_CELL_NO," _
            & "@CP_OFFICE_NO," _
            & "@CP_EMAIL_ID" _
            & ")"
        Else
            SQL = "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,ENTRY_DATE,TITLE,NAME,NOK_TITLE,NEXT_OF_KIN," _
            & "DOB,SEX,AGE,VILLEGE_POST,TALUK,DISTRICT,PINCODE,PHONE_NO1,PHONE_NO2,FAX_NO1,FAX_NO2,MOB_NO1,MOB_NO2,E_MAIL1,E_MAIL2,QUALIFICATION," _
            & "PROFESSION,GROUP_TYPE,PHOTO,ACTIVE,OPERATOR_CODE,ADDRESS2,PAN_NO,FAMILY,OFFICIAL_ADDRESS,CP_NAME,CP_CELL_NO,CP_OFFICE_NO,CP_EMAIL_ID) VALUES(" _
            & "@ID_NO," _
            & "@REG_DATE," _
            & "@ENTRY_DATE," _
            & "@TITLE," _
            & "@NAME," _
            & "@NOK_TITLE," _
            & "@NEXT_OF_KIN," _
            & "@DOB," _
            & "@SEX," _
            & "@AGE," _
            & "@VILLEGE_POST," _
            & "@TALUK," _
            & "@DISTRICT," _
            & "@PINCODE," _
            & "@PHONE_NO1," _
            & "@PHONE_NO2," _
            & "@FAX_NO1," _
            & "@FAX_NO2," _
            & "@MOB_NO1," _
            & "@MOB_NO2," _
            & "@E_MAIL1," _
            & "@E_MAIL2," _
            & "@QUALIFICATION," _
            & "@PROFESSION," _
            & "@GROUP_TYPE," _
            & "@PHOTO," _
            & "'Y'," _
            & "@OPERATOR_CODE," _
            & "@ADDRESS2," _
            & "@PAN_NO," _
            & "@FAMILY," _
            & "@OFFICIAL_ADDRESS," _
            & "@CP_NAME," _
            & "@CP_CELL_NO," _
            & "@CP_OFFICE_NO," _
            & "@CP_EMAIL_ID" _
            & ")"
        End If
        Dim CMD As New SqlCommand
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = ConSydaraBen
        ' Parameters are matched by name, so the order in which they are added does not need to
        ' follow the column list. A few are given an explicit DbType, and the rest take the type
        ' inferred from their value, which is mostly a string.
        CMD.Parameters.AddWithValue("@NAME", Trim(Txt_FName.Text)).DbType = DbType.String
        CMD.Parameters.AddWithValue("@NOK_TITLE", Trim(Cmb_NOK.Text)).DbType = DbType.String
        CMD.Parameters.AddWithValue("@NEXT_OF_KIN", Trim(Txt_NOK.Text)).DbType = DbType.String
        ' DOB is sent as the masked text exactly as typed, not as a date. REG_DATE uses only the
        ' date part of DTP1, and ENTRY_DATE is today's date.
        CMD.Parameters.AddWithValue("@DOB", MS_DOB.Text).DbType = DbType.String
        CMD.Parameters.AddWithValue("@REG_DATE", DTP1.Value.Date).DbType = DbType.Date
        CMD.Parameters.AddWithValue("@ENTRY_DATE", Date.Today.Date).DbType = DbType.Date
        ' The district is stored as its code from RETURN_DISTRICTCODE, not as the displayed name
        ' that CHECKDISTRICT matched.
        CMD.Parameters.AddWithValue("@DISTRICT", RETURN_DISTRICTCODE()).DbType = DbType.String
        ' LBL_ID holds the prefix plus counter that GET_IDNO built just before this.
        CMD.Parameters.AddWithValue("@ID_NO", LBL_ID.Text)
        CMD.Parameters.AddWithValue("@TITLE", Trim(Cmb_Title.Text))
        CMD.Parameters.AddWithValue("@SEX", Cmb_Sex.Text.ToString)
        CMD.Parameters.AddWithValue("@AGE", Txt_Age.Text.ToString)
        CMD.Parameters.AddWithValue("@VILLEGE_POST", Trim(Txt_VP.Text))
        CMD.Parameters.AddWithValue("@TALUK", Trim(Txt_Taluk.Text))
        CMD.Parameters.AddWithValue("@PINCODE", Trim(Txt_PinCode.Text))
        CMD.Parameters.AddWithValue("@PHONE_NO1", Trim(Txt_PhoneNo1.Text))
        CMD.Parameters.AddWithValue("@PHONE_NO2", Trim(Txt_PhoneNo2.Text))
        CMD.Parameters.AddWithValue("@FAX_NO1", Trim(Txt_FaxNo1.Text))
        CMD.Parameters.AddWithValue("@FAX_NO2", Trim(Txt_FaxNo2.Text))
        CMD.Parameters.AddWithValue("@MOB_NO1", Trim(Txt_MobNo1.Text))
        CMD.Parameters.AddWithValue("@MOB_NO2", Trim(Txt_MobNo2.Text))
        CMD.Parameters.AddWithValue("@E_MAIL1", Trim(Txt_Email1.Text))
        CMD.Parameters.AddWithValue("@E_MAIL2", Trim(Txt_Email2.Text))
        CMD.Parameters.AddWithValue("@QUALIFICATION", Cmb_Qualification.Text.ToString)
        CMD.Parameters.AddWithValue("@PROFESSION", Cmb_Profession.Text.ToString)
        CMD.Parameters.AddWithValue("@GROUP_TYPE", Cmb_Group.Text.ToString)
        CMD.Parameters.AddWithValue("@ADDRESS2", Trim(Txt_Address2.Text))
        CMD.Parameters.AddWithValue("@PAN_NO", Trim(TxtPanCardNo.Text))
        CMD.Parameters.AddWithValue("@FAMILY", Trim(CmbFamilyGroup.Text))
        CMD.Parameters.AddWithValue("@OFFICIAL_ADDRESS", TxtOfficialAddress.Text.Trim)
        CMD.Parameters.AddWithValue("@CP_NAME", TxtContactPersonName.Text.Trim)
        CMD.Parameters.AddWithValue("@CP_CELL_NO", TxtContactPersonCellNo.Text.Trim)
        CMD.Parameters.AddWithValue("@CP_OFFICE_NO", TxtContactPersonOfficeNo.Text.Trim)
        CMD.Parameters.AddWithValue("@CP_EMAIL_ID", TxtContactPersonEmailID.Text.Trim)
        If Not PHOTO_PATH = "" Then
            Dim FS As New FileStream(PHOTO_PATH, FileMode.Open, FileAccess.Read)
            ' The whole file is read into a byte array sized from the stream length. For an empty
            ' file, the upper bound is -1 and the array has no elements.
            Dim PHOTOBLOB(FS.Length() - 1) As Byte
            FS.Read(PHOTOBLOB, 0, FS.Length)
            FS.Close()
            CMD.Parameters.Add("@PHOTO", PHOTOBLOB)
        End If
        CMD.Parameters.AddWithValue("@OPERATOR_CODE", USERCODE).DbType = DbType.String
        ' The connection is opened only for the insert. The adapter Fill calls in GET_IDNO run
        ' before this with the connection closed.
        ConSydaraBen.Open()
        Try
            ' Only the insert and the steps after it are guarded. A failure shows a generic
            ' message and keeps the form's entries, while the ID_NO counter stays advanced, so
            ' that number goes unused.
            CMD.ExecuteNonQuery()
            MessageBox.Show(Trim(Cmb_Title.Text) & " " & Trim(Txt_FName.Text) & " Successfully Registered" & vbCrLf & "Your ID No is : " & Trim(LBL_ID.Text), "Registered", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' IDNumber receives the new ID before clear() runs.
            IDNumber = LBL_ID.Text
            clear()
        Catch ex As Exception
            MessageBox.Show("Record Saving failed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The close runs after both the success path and the failure path, because the exception
        ' is caught rather than allowed to leave the method.
        ConSydaraBen.Close()
    End Sub

#Region " New Variables added for Group Work Copy "

#End Region

End Class
