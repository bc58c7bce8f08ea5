' Lets a user look up uncancelled donations by receipt number or receipt range, limited to the
' current donation centre and company, browse the matches and cancel one. On load, the dropdowns
' are filled from master tables. A search fills a DataView, binds every detail control to it
' through one CurrencyManager and shows the same rows in a grid. The navigation buttons and grid
' events move that manager's position so the detail controls follow. Cancelling marks the shown
' donation as cancelled, and because searches select only rows whose STATUS is null, it drops out
' of later searches.
Imports ITDepartment.Module1
Imports System.Data.SqlClient
Partial Public Class OptionForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' View over the table the last search filled. Every detail control's binding points at it, and
    ''' each search replaces it with a new view.
    ''' </summary>
    Dim DV As DataView
    ''' <summary>
    ''' Position keeper shared by all detail controls, taken from BindingContext for DV. Moving it
    ''' changes which result row every bound control shows.
    ''' </summary>
    Dim CURR As CurrencyManager
    ''' <summary>
    ''' The detail controls below are filled by DATABINDING from the search result's columns. The
    ''' grid is bound separately, so its selection reaches them only through the handlers that set
    ''' CURR.Position.
    ''' </summary>
    Friend WithEvents DtpDonationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtRemark As System.Windows.Forms.TextBox
    Friend WithEvents CmbDonationCentre As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDonatefor As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shows the full stored RECIEPT_NO of the current row, and the cancel handler reads it as the
    ''' receipt to cancel. MtxtNewReceiptNo is bound to the same column.
    ''' </summary>
    Friend WithEvents TxtReciept_NO As System.Windows.Forms.TextBox
    Friend WithEvents CmbCompanyName As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDonationHead As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TxtIDNO As System.Windows.Forms.TextBox
    Friend WithEvents DtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtNOK As System.Windows.Forms.TextBox
    Friend WithEvents MS_DOB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CmbSex As System.Windows.Forms.ComboBox
    Friend WithEvents MS_Age As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents CmbDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents MS_Pincode As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Txt_MobNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_MobNo1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPhoneNo2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPhoneNo1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPANNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Search inputs for the receipt range. They are never bound, so they keep their text across
    ''' searches, and ReceiptNoPrefixCode is put in front of their text before it is converted to a
    ''' number.
    ''' </summary>
    Friend WithEvents TxtRecieptNo1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtRecieptNo2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtFax2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFax1 As System.Windows.Forms.TextBox
    Friend WithEvents LblTotalDonator As System.Windows.Forms.Label
    Friend WithEvents LblStateCountry As System.Windows.Forms.Label
    Friend WithEvents TxtFamily As System.Windows.Forms.ComboBox
    Friend WithEvents TxtGroup As System.Windows.Forms.ComboBox
    Friend WithEvents TxtProfession As System.Windows.Forms.ComboBox
    Friend WithEvents TxtQualification As System.Windows.Forms.ComboBox
    Friend WithEvents CmbBankName As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCheckDraftNo As System.Windows.Forms.TextBox
    Friend WithEvents DTPDraftDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbVia As System.Windows.Forms.ComboBox
    Friend WithEvents MtxtNewReceiptNo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TxtOfficialAddress As System.Windows.Forms.TextBox
    Friend WithEvents TxtCPName As System.Windows.Forms.TextBox
    Friend WithEvents TxtCPCellNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtCPOfficeNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtCPEmailID As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs the receipt search. It picks one of three queries by which boxes are filled, adds
    ''' parameters only for the filled boxes, then rebinds the detail controls and grid to the new
    ''' result.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        ' With both boxes empty there is nothing to match, so the handler stops before building
        ' any SQL.
        If Trim(Me.TxtRecieptNo1.Text) = "" And Trim(Me.TxtRecieptNo2.Text) = "" Then
            MessageBox.Show("Please Enter Reciept No", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.TxtRecieptNo1.Focus()
            Exit Sub
        ElseIf Trim(Me.TxtRecieptNo1.Text) <> "" And Trim(Me.TxtRecieptNo2.Text) <> "" Then
            ' The column aliases here (DONATE_FOR, DON_CENTRE, ADDRESS1 to ADDRESS3) must match
            ' the names DATABINDING and the grid column widths use. STATUS IS NULL leaves out
            ' donations the cancel handler has marked.
            SQL = "SELECT G.ID_NO,D.RECIEPT_NO,G.NAME,D.DONATION_HEAD,D.DONATE_TO AS DONATE_FOR,D.REMARK,D.AMOUNT,D.DONATION_VIA,D.CHEQUE_DRAFT_NO,D.CHEQUE_DRAFT_DATE,D.BANK_NAME,DC.CENTRE AS DON_CENTRE,C.COMPANY_NAME,G.REG_DATE,D.DONATION_DATE,G.NEXT_OF_KIN,G.DOB,G.SEX,G.AGE,G.VILLEGE_POST AS ADDRESS1,G.TALUK AS ADDRESS2,G.ADDRESS2 AS ADDRESS3,DST.DISTRICT,G.PAN_NO,G.PINCODE,G.PHONE_NO1,G.PHONE_NO2,G.FAX_NO1,G.FAX_NO2,G.MOB_NO1,G.MOB_NO2,G.E_MAIL1,G.E_MAIL2,G.QUALIFICATION,G.PROFESSION,G.GROUP_TYPE,G.FAMILY,G.OFFICIAL_ADDRESS,G.CP_NAME,G.CP_CELL_NO,G.CP_OFFICE_NO,G.CP_EMAIL_ID FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DST ON G.DISTRICT=DST.DISTRICT_CODE INNER JOIN DONATION_CENTRE_MASTER DC ON D.DONATION_CENTRE=DC.CENTRE_CODE INNER JOIN COMPANY_NAME_MASTER C ON C.COMPANY_CODE=D.COMPANY_CODE WHERE D.RECIEPT_NO BETWEEN @RECIEPT_NO1 AND @RECIEPT_NO2 AND D.STATUS IS NULL AND D.DONATION_CENTRE='" & DonationCentreCode & "' AND D.COMPANY_CODE='" & company_code & "' ORDER BY D.RECIEPT_NO"
        ElseIf Trim(Me.TxtRecieptNo1.Text) <> "" And Trim(Me.TxtRecieptNo2.Text) = "" Then
            SQL = "SELECT G.ID_NO,D.RECIEPT_NO,G.NAME,D.DONATION_HEAD,D.DONATE_TO AS DONATE_FOR,D.REMARK,D.AMOUNT,D.DONATION_VIA,D.CHEQUE_DRAFT_NO,D.CHEQUE_DRAFT_DATE,D.BANK_NAME,DC.CENTRE AS DON_CENTRE,C.COMPANY_NAME,G.REG_DATE,D.DONATION_DATE,G.NEXT_OF_KIN,G.DOB,G.SEX,G.AGE,G.VILLEGE_POST AS ADDRESS1,G.TALUK AS ADDRESS2,G.ADDRESS2 AS ADDRESS3,DST.DISTRICT,G.PAN_NO,G.PINCODE,G.PHONE_NO1,G.PHONE_NO2,G.FAX_NO1,G.FAX_NO2,G.MOB_NO1,G.MOB_NO2,G.E_MAIL1,G.E_MAIL2,G.QUALIFICATION,G.PROFESSION,G.GROUP_TYPE,G.FAMILY,G.OFFICIAL_ADDRESS,G.CP_NAME,G.CP_CELL_NO,G.CP_OFFICE_NO,G.CP_EMAIL_ID FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DST ON G.DISTRICT=DST.DISTRICT_CODE INNER JOIN DONATION_CENTRE_MASTER DC ON D.DONATION_CENTRE=DC.CENTRE_CODE INNER JOIN COMPANY_NAME_MASTER C ON C.COMPANY_CODE=D.COMPANY_CODE WHERE D.RECIEPT_NO=@RECIEPT_NO1 AND D.STATUS IS NULL AND D.DONATION_CENTRE='" & DonationCentreCode & "' AND D.COMPANY_CODE='" & company_code & "' ORDER BY D.RECIEPT_NO"
        ElseIf Trim(Me.TxtRecieptNo1.Text) = "" And Trim(Me.TxtRecieptNo2.Text) <> "" Then
            SQL = "SELECT G.ID_NO,D.RECIEPT_NO,G.NAME,D.DONATION_HEAD,D.DONATE_TO AS DONATE_FOR,D.REMARK,D.AMOUNT,D.DONATION_VIA,D.CHEQUE_DRAFT_NO,D.CHEQUE_DRAFT_DATE,D.BANK_NAME,DC.CENTRE AS DON_CENTRE,C.COMPANY_NAME,G.REG_DATE,D.DONATION_DATE,G.NEXT_OF_KIN,G.DOB,G.SEX,G.AGE,G.VILLEGE_POST AS ADDRESS1,G.TALUK AS ADDRESS2,G.ADDRESS2 AS ADDRESS3,DST.DISTRICT,G.PAN_NO,G.PINCODE,G.PHONE_NO1,G.PHONE_NO2,G.FAX_NO1,G.FAX_NO2,G.MOB_NO1,G.MOB_NO2,G.E_MAIL1,G.E_MAIL2,G.QUALIFICATION,G.PROFESSION,G.GROUP_TYPE,G.FAMILY,G.OFFICIAL_ADDRESS,G.CP_NAME,G.CP_CELL_NO,G.CP_OFFICE_NO,G.CP_EMAIL_ID FROM SYDARA_DB G INNER JOIN DONATION_DB D ON G.ID_NO=D.ID_NO INNER JOIN DISTRICT_MASTER DST ON G.DISTRICT=DST.DISTRICT_CODE INNER JOIN DONATION_CENTRE_MASTER DC ON D.DONATION_CENTRE=DC.CENTRE_CODE INNER JOIN COMPANY_NAME_MASTER C ON C.COMPANY_CODE=D.COMPANY_CODE WHERE D.RECIEPT_NO=@RECIEPT_NO2 AND D.STATUS IS NULL AND D.DONATION_CENTRE='" & DonationCentreCode & "' AND D.COMPANY_CODE='" & company_code & "' ORDER BY D.RECIEPT_NO"
        End If
        ' SqlDataAdapter.Fill opens a closed connection itself and closes it again, so the search
        ' does not call Open on ConSydaraBen.
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        If Trim(Me.TxtRecieptNo1.Text) <> "" Then
            ' The prefix and box text are joined as strings before conversion. For example, prefix
            ' "7" and box text "0042" give "70042", which becomes 70042. Text that is not numeric
            ' makes CDec throw.
            DA.SelectCommand.Parameters.AddWithValue("@RECIEPT_NO1", CDec(ReceiptNoPrefixCode & Trim(Me.TxtRecieptNo1.Text)))
        End If
        If Trim(Me.TxtRecieptNo2.Text) <> "" Then
            DA.SelectCommand.Parameters.AddWithValue("@RECIEPT_NO2", CDec(ReceiptNoPrefixCode & Trim(Me.TxtRecieptNo2.Text)))
        End If
        Dim DS As New DataSet
        ' The table name "SYDARA_DB" is used again for the view, the grid's DataMember and the row
        ' count, so all four must agree.
        DA.Fill(DS, "SYDARA_DB")
        DV = New DataView(DS.Tables("SYDARA_DB"))
        ' Because a new DataView is made on each search, BindingContext returns a new manager
        ' whose position starts at the first row.
        CURR = Me.BindingContext(DV)
        ' Adding a second binding for the same property of a control raises an ArgumentException,
        ' so the old bindings must be removed before DATABINDING adds new ones.
        databindingclear()
        DATABINDING()
        ' The grid binds through the DataSet and a member name, which gives it its own
        ' CurrencyManager apart from CURR. This is why the grid handlers copy the row index into
        ' CURR.
        Me.DataGridView1.DataSource = DS
        Me.DataGridView1.DataMember = "SYDARA_DB"
        Me.LblTotalDonator.Text = CStr(DS.Tables("SYDARA_DB").Rows.Count)
        DA = Nothing
        DS = Nothing
        ' The widths are set after DataSource because the grid generates its columns then. Each
        ' name must be a column of the SELECT.
        Me.DataGridView1.Columns("NAME").Width = 350
        Me.DataGridView1.Columns("DONATION_HEAD").Width = 150
        Me.DataGridView1.Columns("DONATE_FOR").Width = 200
        ' Replaces a PAN value made only of spaces with an empty box. The navigation and grid
        ' handlers repeat this after each move.
        If Trim(Me.TxtPANNo.Text) = "" Then
            Me.TxtPANNo.Clear()
        End If
        SetUnsortableDGV()
        ' With no rows, the bindings have no current row to push. cleartextbox empties the fields
        ' instead, so text from an earlier result does not stay on screen.
        If CInt(Trim(Me.LblTotalDonator.Text)) = 0 Then
            cleartextbox()
        End If
    End Sub

    ''' <summary>
    ''' Binds each detail control to a column of DV. Since all of them use the same DV object, they
    ''' share CURR and move together when its position changes.
    ''' </summary>
    Private Sub DATABINDING()
        Me.TxtIDNO.DataBindings.Add("TEXT", DV, "ID_NO")
        Me.TxtReciept_NO.DataBindings.Add("TEXT", DV, "RECIEPT_NO")
        Me.MtxtNewReceiptNo.DataBindings.Add("TEXT", DV, "RECIEPT_NO")
        Me.DtpDonationDate.DataBindings.Add("TEXT", DV, "DONATION_DATE")
        Me.TxtName.DataBindings.Add("TEXT", DV, "NAME")
        Me.CmbDonatefor.DataBindings.Add("TEXT", DV, "DONATE_FOR")
        Me.CmbDonationHead.DataBindings.Add("TEXT", DV, "DONATION_HEAD")
        Me.TxtRemark.DataBindings.Add("TEXT", DV, "REMARK")
        Me.TxtAmount.DataBindings.Add("TEXT", DV, "AMOUNT")
        Me.CmbDonationCentre.DataBindings.Add("TEXT", DV, "DON_CENTRE")
        Me.CmbCompanyName.DataBindings.Add("TEXT", DV, "COMPANY_NAME")
        ' DtpRegDate binds Value, which takes the DateTime column directly. The other date pickers
        ' bind Text, which works with the string form of the value.
        Me.DtpRegDate.DataBindings.Add("VALUE", DV, "REG_DATE")
        Me.TxtNOK.DataBindings.Add("TEXT", DV, "NEXT_OF_KIN")
        Me.MS_DOB.DataBindings.Add("TEXT", DV, "DOB")
        Me.CmbSex.DataBindings.Add("TEXT", DV, "SEX")
        Me.MS_Age.DataBindings.Add("TEXT", DV, "AGE")
        Me.TxtAddress1.DataBindings.Add("TEXT", DV, "ADDRESS1")
        Me.TxtAddress2.DataBindings.Add("TEXT", DV, "ADDRESS2")
        Me.TxtAddress3.DataBindings.Add("TEXT", DV, "ADDRESS3")
        ' CmbDistrict already has the district table as its DataSource from Load_DISTRICT. Binding
        ' Text to the district name selects the matching list entry.
        Me.CmbDistrict.DataBindings.Add("TEXT", DV, "DISTRICT")
        Me.MS_Pincode.DataBindings.Add("TEXT", DV, "PINCODE")
        Me.Txt_MobNo1.DataBindings.Add("TEXT", DV, "MOB_NO1")
        Me.Txt_MobNo2.DataBindings.Add("TEXT", DV, "MOB_NO2")
        Me.TxtPhoneNo1.DataBindings.Add("TEXT", DV, "PHONE_NO1")
        Me.TxtPhoneNo2.DataBindings.Add("TEXT", DV, "PHONE_NO2")
        Me.TxtEmail1.DataBindings.Add("TEXT", DV, "E_MAIL1")
        Me.TxtEmail2.DataBindings.Add("TEXT", DV, "E_MAIL2")
        Me.TxtQualification.DataBindings.Add("TEXT", DV, "QUALIFICATION")
        Me.TxtProfession.DataBindings.Add("TEXT", DV, "PROFESSION")
        Me.TxtGroup.DataBindings.Add("TEXT", DV, "GROUP_TYPE")
        Me.TxtPANNo.DataBindings.Add("TEXT", DV, "PAN_NO")
        Me.TxtFamily.DataBindings.Add("TEXT", DV, "FAMILY")
        Me.TxtFax1.DataBindings.Add("TEXT", DV, "FAX_NO1")
        Me.TxtFax2.DataBindings.Add("TEXT", DV, "FAX_NO2")
        Me.TxtCheckDraftNo.DataBindings.Add("TEXT", DV, "CHEQUE_DRAFT_NO")
        Me.CmbBankName.DataBindings.Add("TEXT", DV, "BANK_NAME")
        Me.CmbVia.DataBindings.Add("TEXT", DV, "DONATION_VIA")
        Me.TxtOfficialAddress.DataBindings.Add("TEXT", DV, "OFFICIAL_ADDRESS")
        Me.TxtCPName.DataBindings.Add("TEXT", DV, "CP_NAME")
        Me.TxtCPCellNo.DataBindings.Add("TEXT", DV, "CP_CELL_NO")
        Me.TxtCPEmailID.DataBindings.Add("TEXT", DV, "CP_EMAIL_ID")
        Me.TxtCPOfficeNo.DataBindings.Add("TEXT", DV, "CP_OFFICE_NO")
        Me.DTPDraftDate.DataBindings.Add("TEXT", DV, "CHEQUE_DRAFT_DATE")
    End Sub

    ''' <summary>
    ''' Removes the bindings DATABINDING adds. Both methods must cover the same controls: a control
    ''' added only to DATABINDING would fail on the second search.
    ''' </summary>
    Private Sub databindingclear()
        Me.TxtIDNO.DataBindings.Clear()
        Me.TxtReciept_NO.DataBindings.Clear()
        Me.DtpDonationDate.DataBindings.Clear()
        Me.TxtName.DataBindings.Clear()
        Me.CmbDonatefor.DataBindings.Clear()
        Me.CmbDonationHead.DataBindings.Clear()
        Me.TxtRemark.DataBindings.Clear()
        Me.TxtAmount.DataBindings.Clear()
        Me.CmbDonationCentre.DataBindings.Clear()
        Me.CmbCompanyName.DataBindings.Clear()
        Me.DtpRegDate.DataBindings.Clear()
        Me.TxtNOK.DataBindings.Clear()
        Me.MS_DOB.DataBindings.Clear()
        Me.CmbSex.DataBindings.Clear()
        Me.MS_Age.DataBindings.Clear()
        Me.TxtAddress1.DataBindings.Clear()
        Me.TxtAddress2.DataBindings.Clear()
        Me.TxtAddress3.DataBindings.Clear()
        Me.CmbDistrict.DataBindings.Clear()
        Me.MS_Pincode.DataBindings.Clear()
        Me.Txt_MobNo1.DataBindings.Clear()
        Me.Txt_MobNo2.DataBindings.Clear()
        Me.TxtPhoneNo1.DataBindings.Clear()
        Me.TxtPhoneNo2.DataBindings.Clear()
        Me.TxtEmail1.DataBindings.Clear()
        Me.TxtEmail2.DataBindings.Clear()
        Me.TxtQualification.DataBindings.Clear()
        Me.TxtProfession.DataBindings.Clear()
        Me.TxtGroup.DataBindings.Clear()
        Me.TxtPANNo.DataBindings.Clear()
        Me.TxtFamily.DataBindings.Clear()
        Me.TxtFax1.DataBindings.Clear()
        Me.TxtFax2.DataBindings.Clear()
        Me.TxtCheckDraftNo.DataBindings.Clear()
        Me.CmbBankName.DataBindings.Clear()
        Me.CmbVia.DataBindings.Clear()
        Me.DTPDraftDate.DataBindings.Clear()
        Me.MtxtNewReceiptNo.DataBindings.Clear()
        Me.TxtOfficialAddress.DataBindings.Clear()
        Me.TxtCPName.DataBindings.Clear()
        Me.TxtCPCellNo.DataBindings.Clear()
        Me.TxtCPEmailID.DataBindings.Clear()
        Me.TxtCPOfficeNo.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Fills the donation head dropdown. Items only offer choices, and because the combo's Text is
    ''' bound, a stored value missing from the list still shows. Clearing first keeps a reload from
    ''' duplicating entries.
    ''' </summary>
    Private Sub LOAD_DONATIONHEAD()
        SQL = "SELECT DONATION_HEAD FROM DONATION_HEAD_MASTER"
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        DA.Fill(DS, "DONATION_HEAD_MASTER")
        Me.CmbDonationHead.Items.Clear()
        For Each DR As DataRow In DS.Tables("DONATION_HEAD_MASTER").Rows
            Me.CmbDonationHead.Items.Add(DR("DONATION_HEAD"))
        Next
        DA = Nothing
        DS = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as LOAD_DONATIONHEAD, using the DONATE_TO master values for the "donate for"
    ''' dropdown.
    ''' </summary>
    Private Sub LOAD_DONATEFOR()
        SQL = "SELECT DONATE_TO FROM DONATE_TO_MASTER"
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        DA.Fill(DS, "DONATE_TO_MASTER")
        Me.CmbDonatefor.Items.Clear()
        For Each DR As DataRow In DS.Tables("DONATE_TO_MASTER").Rows
            Me.CmbDonatefor.Items.Add(DR("DONATE_TO"))
        Next
        DA = Nothing
        DS = Nothing
    End Sub

    ''' <summary>
    ''' Lists every company name as a choice. The search itself filters on company_code, not on this
    ''' combo.
    ''' </summary>
    Private Sub GETCOMPANYNAME()
        SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER"
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        DA.Fill(DS, "COMPANY_NAME_MASTER")
        Me.CmbCompanyName.Items.Clear()
        For Each DR As DataRow In DS.Tables("COMPANY_NAME_MASTER").Rows
            Me.CmbCompanyName.Items.Add(DR("COMPANY_NAME"))
        Next
        DA = Nothing
        DS = Nothing
    End Sub

    ''' <summary>
    ''' Lists every centre name as a choice. The search itself filters on DonationCentreCode, not on
    ''' this combo.
    ''' </summary>
    Private Sub Load_Centre()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER"
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        DA.Fill(DS, "DONATION_CENTRE_MASTER")
        Me.CmbDonationCentre.Items.Clear()
        For Each DR As DataRow In DS.Tables("DONATION_CENTRE_MASTER").Rows
            Me.CmbDonationCentre.Items.Add(DR("CENTRE"))
        Next
        DA = Nothing
        DS = Nothing
    End Sub

    Private Sub Load_DISTRICT()
        ' Both columns are needed, one to display and one as the value, and ORDER BY gives an
        ' alphabetical list.
        SQL = "SELECT DISTRICT,DISTRICT_CODE FROM DISTRICT_MASTER ORDER BY DISTRICT"
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        DA = New SqlDataAdapter(SQL, ConSydaraBen)
        DA.Fill(DS, "DISTRICT_MASTER")
        ' The table itself is the data source: Mono's ComboBox lists a DataSet's tables rather than
        ' following a "TABLE.COLUMN" member, so SelectedValue would not be the district code.
        Me.CmbDistrict.DisplayMember = "DISTRICT"
        ' Display and value members are set before DataSource so that, when the table is attached,
        ' the combo already knows which columns to use.
        Me.CmbDistrict.ValueMember = "DISTRICT_CODE"
        Me.CmbDistrict.DataSource = DS.Tables("DISTRICT_MASTER")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' CURR is set only by the search, so these buttons do nothing until a search has run.
        ' CurrencyManager keeps the position in range, so Next on the last row stays there.
        If CURR Is Nothing Then Exit Sub
        CURR.Position += 1
        ' Binding writes the new row's PAN into the box when the position changes, so the
        ' whitespace check runs after the move.
        If Trim(Me.TxtPANNo.Text) = "" Then
            Me.TxtPANNo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Moves to the previous row. On the first row, position 0 stays 0.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If CURR Is Nothing Then Exit Sub
        CURR.Position -= 1
        If Trim(Me.TxtPANNo.Text) = "" Then
            Me.TxtPANNo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Moves to the first row of the current result.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If CURR Is Nothing Then Exit Sub
        CURR.Position = 0
        If Trim(Me.TxtPANNo.Text) = "" Then
            Me.TxtPANNo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Count - 1 is the last row's index. For example, with five rows the position becomes 4.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If CURR Is Nothing Then Exit Sub
        CURR.Position = CURR.Count - 1
        If Trim(Me.TxtPANNo.Text) = "" Then
            Me.TxtPANNo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked grid row's index into CURR, because the grid and the detail controls use
    ''' separate currency managers.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A grid with a row count of 1 never changes CURR from a click.
        If Me.DataGridView1.RowCount = 1 Then
            Exit Sub
        End If
        CURR.Position = Me.DataGridView1.CurrentRow.Index
        If Trim(Me.TxtPANNo.Text) = "" Then
            Me.TxtPANNo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Cancels the donation shown in the detail controls after checks and a confirmation. It
    ''' updates only a row that is still uncancelled and belongs to the current company and centre.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        ' The ID and receipt boxes are empty when no search has run or the last result had no
        ' rows.
        If Trim(Me.TxtIDNO.Text) = "" Then
            MessageBox.Show("Saving Failed Blank ID No. Not Allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Trim(Me.TxtReciept_NO.Text) = "" Then
            MessageBox.Show("Blank Reciept No. not allowed", "Reciept No. Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If MessageBox.Show("You are Sure for Canceling Donation ?", "Cancel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            ' TxtReciept_NO holds the stored number, which already carries the prefix, so no
            ' prefix is added here. The row must also have a donation date in the same year as the
            ' picker. Once STATUS is set, a repeat cancel matches zero rows.
            SQL = "UPDATE DONATION_DB SET STATUS='CANCEL' WHERE RECIEPT_NO=" & CInt(Trim(Me.TxtReciept_NO.Text)) & " AND ID_NO=@ID_NO AND STATUS IS NULL AND COMPANY_CODE='" & company_code & "' AND DONATION_CENTRE='" & DonationCentreCode & "' AND YEAR(DONATION_DATE)=" & Me.DtpDonationDate.Value.Date.Year
            Dim CMD As New SqlCommand
            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            CMD.Connection = ConSydaraBen
            ' The ID is passed as a parameter, and its trimmed text must equal the stored ID_NO.
            CMD.Parameters.AddWithValue("@ID_NO", Trim(Me.TxtIDNO.Text))
            ' ExecuteNonQuery needs an open connection, unlike Fill. Open is called before the
            ' Try, so an error while opening is not caught here.
            ConSydaraBen.Open()
            Try
                ' The count of changed rows decides the message. Zero means no uncancelled row
                ' matched all the conditions.
                If CMD.ExecuteNonQuery() > 0 Then
                    MessageBox.Show("Donation Successfyll Canceled", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Donation Canceling Failed ,Record not found !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                ' Any error during the update shows the same message as a row that was not found.
                MessageBox.Show("Donation Canceling Failed ,Record not found !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' Closing here runs after both the success and failure paths, and the shared
            ' connection is left closed for later commands.
            ConSydaraBen.Close()
            ' The result is not reloaded, so the grid still lists the cancelled row until the next
            ' search.
            cleartextbox()
        End If
    End Sub

    ''' <summary>
    ''' Fills every dropdown before the user can search, so the bound combo boxes already have their
    ''' choices when values arrive.
    ''' </summary>
    Private Sub OptionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LOAD_DONATIONHEAD()
        GETCOMPANYNAME()
        Load_Centre()
        LOAD_DONATEFOR()
        Load_DISTRICT()
        Load_Faimily_Group()
        LOAD_GROUP()
        DonationViaLoad()
        qualificationAndProfession()
        BankName()
        Me.LblStateCountry.Text = ""
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' "None" is inserted as the first choice, followed only by banks whose ACTIVE flag is 'Y'.
    ''' </summary>
    Private Sub BankName()
        SQL = "SELECT BANK_NAME FROM BANK_NAME_MASTER WHERE ACTIVE='Y'"
        Dim DA As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DS As New DataSet
        DA.Fill(DS, "BANK_NAME_MASTER")
        Me.CmbBankName.Items.Clear()
        Me.CmbBankName.Items.Add("None")
        For Each DR As DataRow In DS.Tables("BANK_NAME_MASTER").Rows
            Me.CmbBankName.Items.Add(DR("BANK_NAME"))
        Next
        DA = Nothing
        DS = Nothing
    End Sub

    ''' <summary>
    ''' Calls ArrDonationViaLoad first, then adds each entry of Arr_Donation_VIA, trimmed, to
    ''' CmbVia.
    ''' </summary>
    Public Sub DonationViaLoad()
        ArrDonationViaLoad()
        For Each Via As String In Arr_Donation_VIA
            Me.CmbVia.Items.Add(Trim(Via))
        Next
    End Sub

    ''' <summary>
    ''' Keeps CURR in step while keys move through the grid. The empty Catch ignores any error here,
    ''' for example before a search when CURR is Nothing.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        Try
            CURR.Position = Me.DataGridView1.CurrentRow.Index
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp runs after the key has been handled, so CURR ends on the row the grid moved to.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        Try
            CURR.Position = Me.DataGridView1.CurrentRow.Index
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Empties the fields bound to the search result; the receipt search boxes keep their text.
    ''' </summary>
    Private Sub cleartextbox()
        ' Me.Controls holds only the form's direct children, so controls placed inside a container
        ' are not visited.
        For Each C As Control In Me.Controls
            ' Only controls that have bindings and take text are emptied. Date pickers and the
            ' unbound receipt search boxes keep their values.
            If C.DataBindings.Count <> 0 And (TypeOf C Is TextBoxBase Or TypeOf C Is ComboBox) Then C.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' A grid click moves CURR to the clicked row's index, which holds only while the grid keeps
    ''' the query's order, so its columns cannot be sorted.
    ''' </summary>
    Private Sub SetUnsortableDGV()
        ' The grid gets its columns again each time a search sets DataSource, so the search calls
        ' this afterwards to apply it to the current columns.
        For Each Col As DataGridViewColumn In Me.DataGridView1.Columns
            Col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
End Class
