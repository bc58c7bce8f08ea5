' Records donations made by registered people and cancels them by receipt number. On load, the
' form fills the lookup combo boxes from active master rows, shows the centre and company names
' for the session codes, and preselects MONEY as the donation kind. Choosing or entering an ID
' number runs RETURN_INFORMATION, which puts the person's record into the shared DataView DV,
' rebinds the detail labels to it and loads the photo. Btn_Donate_Click validates the inputs,
' rejects a receipt number already in use through recieptcheck, and inserts one DONATION_DB row.
' Every query writes the shared SQL string and uses ConSydaraBen, which must already be open
' because commands and readers are executed on it directly.
Imports System.Data.SqlClient
Partial Public Class Donation
    ''' <summary>
    ''' Counts Timer1 ticks since Label1 last wrapped back to the left.
    ''' </summary>
    Dim var_timer As Integer = 0
    ''' <summary>
    ''' Each tick moves Label1 two pixels right, and after 500 ticks (1000 pixels) it jumps to -300.
    ''' Starting from -300, it reaches 700 just before each reset, so the company name scrolls
    ''' across and re-enters from the left.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed

        Label1.Left += 2
        var_timer += 1

        If var_timer = 500 Then
            Label1.Left = -300
            var_timer = 0
        End If

    End Sub

    ''' <summary>
    ''' Holds the rows of the latest ID lookup. DATABINDING binds the detail controls to whatever DV
    ''' refers to, so DV must be replaced before the bindings are rebuilt.
    ''' </summary>
    Private DV As DataView

    ''' <summary>
    ''' The order matters: Load_Centre must fill CmbCentre before GetDonationCentreName selects a
    ''' name from it. The first exception stops the remaining steps and is shown in a message box.
    ''' </summary>
    Private Sub Donation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LOAD_COMBO("REMARK", "REMARK_MASTER", Cmb_RemarkTo)
            LOAD_COMBO("DONATE_TO", "DONATE_TO_MASTER", Cmb_DonateTo)
            LOAD_COMBO("DONATION_HEAD", "DONATION_HEAD_MASTER", Cmb_DonationHead)
            LOAD_COMBO("DONATION_KIND", "DONATION_KIND_MASTER", Cmb_DonationKind)
            LOAD_COMBO_ID("ID_NO", "SYDARA_DB", Cmb_IDNo)
            CLEAR_LABEL()
            GET_DISTRICT()
            Load_Centre()
            GETCOMPANYNAME()
            ' This only selects an entry if MONEY was loaded from DONATION_KIND_MASTER. A
            ' successful selection raises SelectedIndexChanged, which reveals the amount box.
            Cmb_DonationKind.SelectedItem = "MONEY"
            GetDonationCentreName()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rows(0) throws when DonationCentreCode matches no centre, and Donation_Load's Catch reports
    ''' it. The trimmed name is matched against the items that Load_Centre added.
    ''' </summary>
    Private Sub GetDonationCentreName()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE CENTRE_CODE='" & DonationCentreCode & "'"
        Dim Adp As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Ds As New DataSet
        Adp.Fill(Ds, "DONATION_CENTRE_MASTER")
        CmbCentre.SelectedItem = Trim(Ds.Tables("DONATION_CENTRE_MASTER").Rows(0).Item("CENTRE"))

        Adp = Nothing
        Ds = Nothing
    End Sub

    ''' <summary>
    ''' Both the static company label and the scrolling Label1 get the same trimmed name. A
    ''' company_code with no row makes Rows(0) throw into Donation_Load's Catch.
    ''' </summary>
    Private Sub GETCOMPANYNAME()
        SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE='" & company_code & "'"
        Dim Adp As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Ds As New DataSet
        Adp.Fill(Ds, "COMPANY_NAME_MASTER")
        LblCompanyName.Text = Trim(Ds.Tables("COMPANY_NAME_MASTER").Rows(0).Item("COMPANY_NAME"))
        Label1.Text = Trim(Ds.Tables("COMPANY_NAME_MASTER").Rows(0).Item("COMPANY_NAME"))
        Adp = Nothing
        Ds = Nothing
    End Sub

#Region " CENTER MASTER INFORMATION  "

    ''' <summary>
    ''' Clearing first lets this run again without duplicating entries. Only centres with ACTIVE='Y'
    ''' are offered.
    ''' </summary>
    Private Sub Load_Centre()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE ACTIVE='Y'"
        Dim Adp As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Ds As New DataSet
        Adp.Fill(Ds, "DONATION_CENTRE_MASTER")
        CmbCentre.Items.Clear()
        For Each row As DataRow In Ds.Tables("DONATION_CENTRE_MASTER").Rows
            CmbCentre.Items.Add(row.Item("CENTRE"))
        Next

        Adp = Nothing
        Ds = Nothing
    End Sub

#End Region

#Region " LOAD TABLE SPECIFIC COMBO BOX DATA "

    ''' <summary>
    ''' FIELD and TABLE_NAME are spliced into the SQL text as identifiers, and FIELD also names the
    ''' column read back from each row. Items are appended without clearing, so a second call
    ''' repeats them. A failure is shown and swallowed, so Donation_Load carries on with the next
    ''' combo.
    ''' </summary>
    Private Sub LOAD_COMBO(ByVal FIELD As String, ByVal TABLE_NAME As String, ByVal COMBO As ComboBox)
        Dim DS As DataSet
        Dim Adp As SqlDataAdapter
        Try
            DS = New DataSet
            SQL = "SELECT " & FIELD & " FROM " & TABLE_NAME & " WHERE ACTIVE='Y'"
            Adp = New SqlDataAdapter(SQL, ConSydaraBen)
            Adp.Fill(DS, TABLE_NAME)
            For Each row As DataRow In DS.Tables(TABLE_NAME).Rows
                COMBO.Items.Add(row.Item(FIELD))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works exactly like LOAD_COMBO. Donation_Load uses it to list the active ID numbers from
    ''' SYDARA_DB.
    ''' </summary>
    Private Sub LOAD_COMBO_ID(ByVal FIELD As String, ByVal TABLE_NAME As String, ByVal COMBO As ComboBox)
        Dim DS As DataSet
        Dim Adp As SqlDataAdapter
        Try
            DS = New DataSet
            SQL = "SELECT " & FIELD & " FROM " & TABLE_NAME & " WHERE ACTIVE='Y'"
            Adp = New SqlDataAdapter(SQL, ConSydaraBen)
            Adp.Fill(DS, TABLE_NAME)
            For Each row As DataRow In DS.Tables(TABLE_NAME).Rows
                COMBO.Items.Add(row.Item(FIELD))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub Btn_Exit_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub


    Private Sub Cmb_IDNo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_IDNo.KeyPress
        ' A lookup runs only when the typed character's hash code equals this fixed value. Every
        ' other key just edits the combo text.
        If e.KeyChar.GetHashCode = 851981 Then
            RETURN_INFORMATION()
        End If
    End Sub

    ''' <summary>
    ''' Reads the district code from Lbl_District. On a match it overwrites Lbl_District with the
    ''' district name and fills country and state. With no match, all three labels are left
    ''' unchanged.
    ''' </summary>
    Private Sub GET_DISTRICT()
        Dim DS As DataSet, ADP As SqlDataAdapter
        SQL = "SELECT DISTRICT,COUNTRY,STATE FROM DISTRICT_MASTER WHERE DISTRICT_CODE=@DISTRICT_CODE"
        ADP = New SqlDataAdapter(SQL, ConSydaraBen)
        ADP.SelectCommand.Parameters.AddWithValue("@DISTRICT_CODE", Trim(Lbl_District.Text))
        DS = New DataSet
        ADP.Fill(DS, "DISTRICT_MASTER")
        If DS.Tables("DISTRICT_MASTER").Rows.Count = 0 Then
            Exit Sub
        Else
            Lbl_Country.Text = DS.Tables("DISTRICT_MASTER").Rows(0).Item("COUNTRY")
            Lbl_District.Text = DS.Tables("DISTRICT_MASTER").Rows(0).Item("DISTRICT")
            Lbl_State.Text = DS.Tables("DISTRICT_MASTER").Rows(0).Item("STATE")
        End If

    End Sub

    ''' <summary>
    ''' Runs on every ID selection and on the trigger key, so it must leave the form showing only
    ''' the new person. The inner join drops a person whose DISTRICT has no DISTRICT_MASTER row, and
    ''' only ACTIVE='Y' rows count. Either case takes the not-registered branch, which can open the
    ''' Sydara form. Processing then continues with the empty result.
    ''' </summary>
    Friend Sub RETURN_INFORMATION()
        Try
            Txt_RecieptNo.Clear()
            Dim DS As New DataSet
            SQL = "SELECT G.NAME,G.NEXT_OF_KIN,G.DOB,G.VILLEGE_POST,G.TALUK,G.ADDRESS2,G.SEX,G.PHOTO,G.AGE,G.ID_NO,G.REG_DATE,D.DISTRICT,D.STATE,D.COUNTRY,G.PINCODE,G.MOB_NO1,G.MOB_NO2,G.PHONE_NO1,G.PHONE_NO2,G.E_MAIL1,G.E_MAIL2,G.FAX_NO1,G.FAX_NO2,G.QUALIFICATION,G.PROFESSION,G.GROUP_TYPE,G.PAN_NO,G.FAMILY FROM SYDARA_DB G INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE WHERE G.ID_NO=@ID_NO AND G.ACTIVE='Y'"
            Dim Adp As New SqlDataAdapter(SQL, ConSydaraBen)
            Adp.SelectCommand.Parameters.AddWithValue("@ID_NO", Trim(Cmb_IDNo.Text))
            Adp.Fill(DS, "SYDARA_DB")
            If DS.Tables("SYDARA_DB").Rows.Count = 0 Then
                CLEAR_LABEL()
                If MessageBox.Show("This ID is not Registered" & vbNewLine & "YOU WANT TO REGISTER ?", "QUS.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Sydara.MdiParent = AddressBookMDI
                    Sydara.Show()
                    Sydara.Cmb_Title.Focus()
                End If
            End If
            ' The view is built even when no row came back, so the bindings below attach to an
            ' empty view.
            DV = New DataView(DS.Tables("SYDARA_DB"))

            ' Old bindings must be cleared before DATABINDING runs, because adding a second
            ' binding for the same Text property throws ArgumentException.
            CLEAR_LABEL()
            CLEAR_DATABINDIN()
            DATABINDING()
            ' LBL_NAME already holds the bound name here, so a name X becomes the caption "(X)".
            Lbl_PhotoName.Text = "(" & LBL_NAME.Text & ")"

            ' The photo is read again through a reader so that its bytes can be copied with
            ' GetBytes.
            Dim cmd As New SqlCommand
            cmd.Connection = ConSydaraBen
            cmd.CommandText = "SELECT PHOTO FROM SYDARA_DB WHERE ID_NO=@ID_NO"
            cmd.Parameters.AddWithValue("@ID_NO", Trim(Cmb_IDNo.Text))
            ' Uses the shared connection. This reader must be closed before anything else runs a
            ' command on ConSydaraBen.
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            While dr.Read()
                ' A NULL photo shows the not-available label. If several rows share the ID, the
                ' last decodable image is the one displayed.
                If Not IsDBNull(dr(0)) Then
                    Try
                        Try
                            ' The first GetBytes call with a Nothing buffer returns the field
                            ' length. The array's upper bound is length-1, so a 2048-byte photo
                            ' gives ba(0 To 2047), exactly 2048 elements. A zero-length value
                            ' gives an empty array, the Bitmap constructor then throws, and the
                            ' inner Catch reports it.
                            Dim ba(CInt(dr.GetBytes(0, 0, Nothing, 0, Integer.MaxValue) - 1)) As Byte
                            dr.GetBytes(0, 0, ba, 0, ba.Length)
                            Dim ms As New System.IO.MemoryStream(ba)
                            ' The MemoryStream is left open because a GDI+ Bitmap needs its source
                            ' stream for as long as the image lives.
                            Dim bm As New Bitmap(ms)
                            PictureBox1.Image = bm
                            Lbl_PhotoNotAvailable.Visible = False
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    Catch ex As InvalidCastException
                        MsgBox(ex.Message)
                    End Try
                Else
                    Lbl_PhotoNotAvailable.Visible = True
                End If
            End While
            dr.Close()
            ' Scales whatever image was loaded to the PictureBox size.
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Blanks every detail field and drops the photo. Btn_Donate_Click treats a blank LBL_NAME as
    ''' "no person loaded". Lbl_PhotoNotAvailable is not reset here.
    ''' </summary>
    Private Sub CLEAR_LABEL()
        Lbl_Reg_Date.Text = ""
        Lbl_Age.Text = ""
        Lbl_Country.Text = ""
        Lbl_District.Text = ""

        Lbl_DOB.Text = ""
        Lbl_Email1.Text = ""
        Lbl_Email2.Text = ""
        Lbl_FaxNo1.Text = ""
        Lbl_FaxNo2.Text = ""
        Lbl_Group.Text = ""
        Lbl_MobNo1.Text = ""
        Lbl_MobNo2.Text = ""
        LBL_NAME.Text = ""
        Lbl_NOK.Text = ""
        Lbl_PhoneNo1.Text = ""
        Lbl_PhoneNo2.Text = ""
        Lbl_Pincode.Text = ""
        Lbl_Profession.Text = ""
        Lbl_Qualification.Text = ""
        Lbl_Sex.Text = ""
        Lbl_State.Text = ""
        LBL_Taluk.Text = ""
        LBL_VP.Text = ""
        Lbl_PhotoName.Text = ""
        TxtAddress2.Clear()
        LblPANNO.Text = ""
        LblFamily.Text = ""
        PictureBox1.Image = Nothing
    End Sub

    Private Sub Cmb_IDNo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_IDNo.SelectedIndexChanged
        RETURN_INFORMATION()
    End Sub

    ''' <summary>
    ''' The control list must match DATABINDING's, or a control left out here would get a duplicate
    ''' binding and throw. Lbl_PhotoName is never bound.
    ''' </summary>
    Private Sub CLEAR_DATABINDIN()
        Lbl_Reg_Date.DataBindings.Clear()
        Lbl_Age.DataBindings.Clear()
        Lbl_Country.DataBindings.Clear()
        Lbl_District.DataBindings.Clear()
        Lbl_DOB.DataBindings.Clear()
        Lbl_Email1.DataBindings.Clear()
        Lbl_Email2.DataBindings.Clear()
        Lbl_FaxNo1.DataBindings.Clear()
        Lbl_FaxNo2.DataBindings.Clear()
        Lbl_Group.DataBindings.Clear()
        Lbl_MobNo1.DataBindings.Clear()
        Lbl_MobNo2.DataBindings.Clear()
        LBL_NAME.DataBindings.Clear()
        Lbl_NOK.DataBindings.Clear()
        Lbl_PhoneNo1.DataBindings.Clear()
        Lbl_PhoneNo2.DataBindings.Clear()
        Lbl_Pincode.DataBindings.Clear()
        Lbl_Profession.DataBindings.Clear()
        Lbl_Qualification.DataBindings.Clear()
        Lbl_Sex.DataBindings.Clear()
        Lbl_State.DataBindings.Clear()
        LBL_Taluk.DataBindings.Clear()
        LBL_VP.DataBindings.Clear()
        TxtAddress2.DataBindings.Clear()
        LblPANNO.DataBindings.Clear()
        LblFamily.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Each column name must exist in DV's table, which comes from the SELECT in
    ''' RETURN_INFORMATION. Renaming a column there without changing it here breaks the binding.
    ''' </summary>
    Private Sub DATABINDING()
        Lbl_Reg_Date.DataBindings.Add("TEXT", DV, "REG_DATE")
        LBL_NAME.DataBindings.Add("TEXT", DV, "NAME")
        Lbl_NOK.DataBindings.Add("TEXT", DV, "NEXT_OF_KIN")
        Lbl_DOB.DataBindings.Add("TEXT", DV, "DOB")
        Lbl_Sex.DataBindings.Add("TEXT", DV, "SEX")
        Lbl_Age.DataBindings.Add("TEXT", DV, "AGE")
        LBL_VP.DataBindings.Add("TEXT", DV, "VILLEGE_POST")
        LBL_Taluk.DataBindings.Add("TEXT", DV, "TALUK")
        Lbl_District.DataBindings.Add("TEXT", DV, "DISTRICT")
        Lbl_State.DataBindings.Add("TEXT", DV, "STATE")
        Lbl_Country.DataBindings.Add("TEXT", DV, "COUNTRY")
        Lbl_Pincode.DataBindings.Add("TEXT", DV, "PINCODE")
        Lbl_PhoneNo1.DataBindings.Add("TEXT", DV, "PHONE_NO1")
        Lbl_PhoneNo2.DataBindings.Add("TEXT", DV, "PHONE_NO2")
        Lbl_FaxNo1.DataBindings.Add("TEXT", DV, "FAX_NO1")
        Lbl_FaxNo2.DataBindings.Add("TEXT", DV, "FAX_NO2")
        Lbl_MobNo1.DataBindings.Add("TEXT", DV, "MOB_NO1")
        Lbl_MobNo2.DataBindings.Add("TEXT", DV, "MOB_NO2")
        Lbl_Email1.DataBindings.Add("TEXT", DV, "E_MAIL1")
        Lbl_Email2.DataBindings.Add("TEXT", DV, "E_MAIL2")
        Lbl_Qualification.DataBindings.Add("TEXT", DV, "QUALIFICATION")
        Lbl_Profession.DataBindings.Add("TEXT", DV, "PROFESSION")
        Lbl_Group.DataBindings.Add("TEXT", DV, "GROUP_TYPE")
        TxtAddress2.DataBindings.Add("TEXT", DV, "ADDRESS2")
        LblPANNO.DataBindings.Add("TEXT", DV, "PAN_NO")
        LblFamily.DataBindings.Add("TEXT", DV, "FAMILY")
    End Sub

    ''' <summary>
    ''' Moves focus to the quantity or amount box every time the kind box loses focus, including
    ''' when the user clicks elsewhere.
    ''' </summary>
    Private Sub Cmb_DonationKind_LostFocus(sender As Object, e As System.EventArgs) Handles Cmb_DonationKind.LostFocus
        LABEL_DONATIONKIND()
        Txt_DonationKind.Focus()
    End Sub

    Private Sub Cmb_DonationKind_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_DonationKind.SelectedIndexChanged
        LABEL_DONATIONKIND()
    End Sub

    ''' <summary>
    ''' Builds the caption from the chosen kind, so RICE gives "Donated RICE", and shows the entry
    ''' box for that kind.
    ''' </summary>
    Private Sub LABEL_DONATIONKIND()
        Lbl_DonationKind.Text = "Donated " & Trim(Cmb_DonationKind.Text)
        Lbl_DonationKind.Visible = True
        Txt_DonationKind.Visible = True
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order, and the first one that fails focuses its control and stops. The
    ''' blank LBL_NAME check catches an ID that loaded no person, because RETURN_INFORMATION leaves
    ''' the bound labels empty in that case.
    ''' </summary>
    Private Sub Btn_Donate_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Donate.Click
        If Trim(CmbCentre.Text) = "" Then
            MessageBox.Show("Please Fill Donation Centre", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbCentre.Focus()
            Exit Sub
        End If
        If Trim(Cmb_IDNo.Text) = "" Then
            MessageBox.Show("Please Fill ID NO", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_IDNo.Focus()
            Exit Sub
        End If
        If Trim(Txt_RecieptNo.Text) = "" Then
            MessageBox.Show("Please Fill Reciept No", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_RecieptNo.Focus()
            Exit Sub
        End If

        If Trim(Cmb_DonationHead.Text) = "" Then
            MessageBox.Show("Please Select Donate Head", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_DonationHead.Focus()
            Exit Sub
        End If

        If Trim(Cmb_DonateTo.Text) = "" Then
            MessageBox.Show("Please Select Donate To Value", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_DonateTo.Focus()
            Exit Sub
        End If

        If Trim(Cmb_DonationKind.Text) = "" Then
            MessageBox.Show("Please Select Donation Kind", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_DonationKind.Focus()
            Exit Sub
        End If


        If Trim(Txt_DonationKind.Text) = "" Then
            If Trim(Cmb_DonationKind.Text) <> "MONEY" Then
                MessageBox.Show("Please Enter No. of Donated " & Trim(Cmb_DonationKind.Text), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Please Enter Donation Amount", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Txt_DonationKind.Focus()
            Exit Sub
        End If
        If Trim(LBL_NAME.Text) = "" Then
            MessageBox.Show("Donation failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_IDNo.Focus()
            Exit Sub
        End If


        Try
            ' Writing the parsed value back normalises the text, so " 12.50 " becomes "12.5". Text
            ' that CDbl cannot parse throws and is refused.
            Txt_DonationKind.Text = CDbl(Trim(Txt_DonationKind.Text))
            Txt_DonationKind.Focus()
        Catch ex As Exception
            MessageBox.Show("Please Enter Valid Amount !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' A negative amount or quantity is refused.
        If CDbl(Trim(Txt_DonationKind.Text)) < 0 Then
            MessageBox.Show("Please Enter Valid Amount !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_DonationKind.Focus()
            Exit Sub
        End If




        ' recieptcheck returns 0 when an uncancelled row with this receipt number already exists.
        If recieptcheck() = 0 Then
            MessageBox.Show("Reciept No. " & Trim(Txt_RecieptNo.Text) & " already Exist, Duplicate Reciept No. not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_RecieptNo.Focus()
            Exit Sub
        End If


        If MessageBox.Show("You Want to Save Donation", "Qus.", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim CMD As New SqlCommand
        Try
            ' The receipt number is inlined through CInt. Non-numeric text throws inside this Try
            ' and is shown in a message box, so no row is inserted. The operator and company codes
            ' are inlined as quoted strings.
            SQL = "INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,REMARK,DONATION_KIND,AMOUNT,QTY,OPERATOR_CODE,DONATION_CENTRE,COMPANY_CODE)VALUES(@ID_NO,@DONATION_DATE," & CInt(Trim(Txt_RecieptNo.Text)) & ",@DONATOR_NAME,@DONATE_TO,@DONATION_HEAD,@REMARK,@DONATION_KIND,@AMOUNT,@QTY,'" & USERCODE & "',@DONATION_CENTRE,'" & company_code & "')"
            CMD.Connection = ConSydaraBen
            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            CMD.Parameters.AddWithValue("@ID_NO", UCase(Trim(Cmb_IDNo.Text)))
            CMD.Parameters.AddWithValue("@DONATOR_NAME", Trim(LBL_NAME.Text))
            CMD.Parameters.AddWithValue("@DONATE_TO", Trim(Cmb_DonateTo.Text))
            CMD.Parameters.AddWithValue("@DONATION_HEAD", Trim(Cmb_DonationHead.Text))
            CMD.Parameters.AddWithValue("@REMARK", Trim(Cmb_RemarkTo.Text))
            CMD.Parameters.AddWithValue("@DONATION_KIND", Trim(Cmb_DonationKind.Text))
            CMD.Parameters.AddWithValue("@DONATION_DATE", DTP1.Value.Date).DbType = DbType.Date

            ' MONEY stores the amount with QTY 0. Any other kind stores AMOUNT 0 and a quantity
            ' from CInt, which rounds half to even, so "2.5" becomes 2 and "3.5" becomes 4.
            If Trim(Cmb_DonationKind.Text) = "MONEY" Then
                CMD.Parameters.AddWithValue("@AMOUNT", CDbl(Trim(Txt_DonationKind.Text))).DbType = DbType.Double
                CMD.Parameters.AddWithValue("@QTY", 0).DbType = DbType.Int64
            Else
                CMD.Parameters.AddWithValue("@AMOUNT", 0).DbType = DbType.Double
                CMD.Parameters.AddWithValue("@QTY", CInt(Trim(Txt_DonationKind.Text))).DbType = DbType.Int64
            End If
            ' The stored centre is the code looked up from the name currently shown in CmbCentre.
            Dim CENTRE As String = RETURN_CENTRE_CODE()
            CMD.Parameters.AddWithValue("@DONATION_CENTRE", CENTRE).DbType = DbType.String

            ' The form resets only when exactly one row was inserted. The head, recipient, remark
            ' and kind selections are kept for the next donation.
            If CMD.ExecuteNonQuery = 1 Then
                MessageBox.Show("DONATION SUCCESSFULL", "WELCOME", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CLEAR_LABEL()
                Cmb_IDNo.Text = ""
                Txt_RecieptNo.Clear()
                Txt_DonationKind.Clear()
                Cmb_IDNo.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns 1 when the receipt is free and 0 when it is taken. A receipt counts as taken only if
    ''' an uncancelled row with that number exists for DonationCentreCode, company_code and the year
    ''' of DTP1. A number can therefore be reused in another year or after its row is cancelled.
    ''' </summary>
    Private Function recieptcheck() As Int16
        SQL = "SELECT * FROM DONATION_DB WHERE RECIEPT_NO=@RECIEPT_NO AND STATUS IS NULL AND DONATION_CENTRE='" & DonationCentreCode & "' AND COMPANY_CODE='" & company_code & "' AND YEAR(DONATION_DATE)=" & DTP1.Value.Date.Year
        Dim Adp As New SqlDataAdapter(SQL, ConSydaraBen)
        Adp.SelectCommand.Parameters.AddWithValue("@RECIEPT_NO", Trim(Txt_RecieptNo.Text))
        Dim DS As New DataSet
        Adp.Fill(DS, "DONATION_DB")

        If DS.Tables("DONATION_DB").Rows.Count = 0 Then
            Return 1
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Maps the centre name in CmbCentre back to its code. A typed name that matches no row makes
    ''' Rows(0) throw into the caller's Catch.
    ''' </summary>
    Private Function RETURN_CENTRE_CODE() As String
        SQL = "SELECT CENTRE_CODE FROM DONATION_CENTRE_MASTER WHERE CENTRE=@CENTRE"
        Dim ADP As New SqlDataAdapter(SQL, ConSydaraBen)
        ADP.SelectCommand.Parameters.AddWithValue("@CENTRE", CmbCentre.Text)
        Dim DS As New DataSet
        ADP.Fill(DS, "DONATION_CENTRE_MASTER")
        Return Trim(DS.Tables("DONATION_CENTRE_MASTER").Rows(0).Item("CENTRE_CODE"))
    End Function

    ''' <summary>
    ''' Inserts without the centre and company columns and without any of Btn_Donate_Click's checks.
    ''' It passes the receipt number as a parameter. It has no Try, so a failing insert or
    ''' conversion propagates to the caller before the form is reset.
    ''' </summary>
    Friend Sub SAVE_DONATION()

        '''''''''''''''''''''''''''''''''''FOR INSERT RECORD INTO DATABASE
        Dim CMD As New SqlCommand
        SQL = "INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,REMARK,DONATION_KIND,AMOUNT,QTY,OPERATOR_CODE)VALUES(@ID_NO,@DONATION_DATE,@RECIEPT_NO,@DONATOR_NAME,@DONATE_TO,@DONATION_HEAD,@REMARK,@DONATION_KIND,@AMOUNT,@QTY,'" & USERCODE & "')"
        CMD.Connection = ConSydaraBen
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Parameters.AddWithValue("@ID_NO", UCase(Trim(Cmb_IDNo.Text)))
        CMD.Parameters.AddWithValue("@RECIEPT_NO", Trim(Txt_RecieptNo.Text))
        CMD.Parameters.AddWithValue("@DONATOR_NAME", Trim(LBL_NAME.Text))
        CMD.Parameters.AddWithValue("@DONATE_TO", Trim(Cmb_DonateTo.Text))
        CMD.Parameters.AddWithValue("@DONATION_HEAD", Trim(Cmb_DonationHead.Text))
        CMD.Parameters.AddWithValue("@REMARK", Trim(Cmb_RemarkTo.Text))
        CMD.Parameters.AddWithValue("@DONATION_KIND", Trim(Cmb_DonationKind.Text))
        CMD.Parameters.AddWithValue("@DONATION_DATE", DTP1.Value.Date).DbType = DbType.Date
        If Trim(Cmb_DonationKind.Text) = "MONEY" Then
            CMD.Parameters.AddWithValue("@AMOUNT", CDbl(Trim(Txt_DonationKind.Text))).DbType = DbType.Double
            CMD.Parameters.AddWithValue("@QTY", 0).DbType = DbType.Int64
        Else
            CMD.Parameters.AddWithValue("@AMOUNT", 0).DbType = DbType.Double
            CMD.Parameters.AddWithValue("@QTY", CInt(Trim(Txt_DonationKind.Text))).DbType = DbType.Int64
        End If
        CMD.ExecuteNonQuery()
        CLEAR_LABEL()
        Cmb_IDNo.Text = ""
        Txt_RecieptNo.Clear()
        Txt_DonationKind.Clear()
        Cmb_IDNo.Focus()

        ' After the reset the amount box reads "0". The form then closes, and the Sydara form
        ' opens as a child of AddressBookMDI.
        Cmb_DonationKind.Text = ""
        Cmb_DonationHead.Text = ""
        Txt_DonationKind.Text = 0
        Txt_RecieptNo.Text = ""
        Me.Close()
        Sydara.MdiParent = AddressBookMDI
        Sydara.Show()
    End Sub

    Private Sub Button1_MouseEnter(sender As Object, e As System.EventArgs) Handles Button1.MouseEnter

    End Sub

    Private Sub Panel2_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Panel2.MouseEnter

    End Sub

    Private Sub GroupBox1_MouseEnter(sender As Object, e As System.EventArgs) Handles GroupBox1.MouseEnter

    End Sub

    ''' <summary>
    ''' Moves focus straight to the ID box whenever the centre box is left.
    ''' </summary>
    Private Sub CmbCentre_LostFocus(sender As Object, e As System.EventArgs) Handles CmbCentre.LostFocus
        Cmb_IDNo.Focus()
    End Sub

    ''' <summary>
    ''' Closes this form and opens the Sydara form as a child of AddressBookMDI.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Sydara.MdiParent = AddressBookMDI
        Sydara.Show()
    End Sub

    ''' <summary>
    ''' Shows the cancel panel and disables Panel2 so that donations cannot be entered while a
    ''' cancellation is pending. Label13_Click reverses both.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        GroupBox5.Visible = True
        Panel2.Enabled = False
        TxtCancelRecieptNo.Clear()
        TxtCancelRecieptNo.Focus()
    End Sub

    Private Sub Label13_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click
        GroupBox5.Visible = False
        Panel2.Enabled = True
    End Sub

    ''' <summary>
    ''' The receipt number must be non-blank and must parse as an Integer before the confirmation
    ''' prompt.
    ''' </summary>
    Private Sub BtnCencelDonation_Click(sender As System.Object, e As System.EventArgs) Handles BtnCencelDonation.Click

        If Trim(TxtCancelRecieptNo.Text) = "" Then
            TxtCancelRecieptNo.Focus()
            MessageBox.Show("Blank Reciept No. not allowed", "Reciept No. Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CancelRecieptNo As Integer
        If Not Integer.TryParse(Trim(TxtCancelRecieptNo.Text), CancelRecieptNo) Then
            TxtCancelRecieptNo.Focus()
            MessageBox.Show("Invalid Reciept No.", "Reciept No. Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("You are Sure for Canceling Donation ?", "Cancel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Marks only a live receipt for this centre and company in the year of DTP1. After that
        ' recieptcheck ignores it. The text must parse as an integer.
        SQL = "UPDATE DONATION_DB SET STATUS='CANCEL' WHERE RECIEPT_NO=" & CancelRecieptNo & " AND DONATION_CENTRE='" & DonationCentreCode & "' AND COMPANY_CODE='" & company_code & "' AND STATUS IS NULL AND YEAR(DONATION_DATE)=" & DTP1.Value.Date.Year
        Dim CMD As New SqlCommand
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = ConSydaraBen
        ' A count other than 1 covers an unknown number, a receipt already cancelled, or one dated
        ' in a different year from DTP1's.
        If CMD.ExecuteNonQuery = 1 Then
            MessageBox.Show("Donation Successfyll Canceled", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtCancelRecieptNo.Clear()
        Else
            MessageBox.Show("Donation Canceling Failed ,Record not found !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
