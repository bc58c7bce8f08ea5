' Prepares the donation-entry form when it opens by filling its combo boxes and labels from SQL
' Server tables through the shared SQL string and the ConSydaraBen connection, and keeps the
' company name, read into Label1, scrolling across the screen. Each loader fills a throwaway
' DataSet and then copies rows into a control or binds the control to a table. Sydara_Load fixes
' the order, so lists are filled before any default item is selected in them.
Imports System.Data.SqlClient
Partial Public Class Sydara
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        ' Each tick moves the label 2 pixels; after 500 ticks it has moved 1000 pixels and then
        ' jumps to -300 so it re-enters from the left edge.
        Label1.Left += 2
        var_timer += 1
        If var_timer = 500 Then
            Label1.Left = -300
            var_timer = 0
        End If
    End Sub
    Private Sub Sydara_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        LOAD_COMBOBOX()
        DistrictLoad()
        Load_Centre()
        Load_Faimily_Group()
        ' SelectedItem only takes effect if "SYDARA" is already among the items, so the group list
        ' must be loaded first.
        Cmb_Group.SelectedItem = "SYDARA"


        GetDonationCentreName()
        LOAD_DONATIONHEAD()
        LOAD_DONATEFOR()
        qualificationAndProfession()
        GETCOMPANYNAME()


        ArrDonationViaLoad()
        DonationViaLoad()
        ' Index 0 is the first entry copied from Arr_Donation_VIA, so this line needs at least one
        ' entry or it throws.
        CmbVia.SelectedIndex = 0



        ' The two SELECTs run as one batch and return two result sets, which Fill stores as two
        ' tables read below by position: 0 holds the date remarks and 1 holds the names.
        SQL = "SELECT DATE_REMARK FROM IMPORTANT_DONATION_DATE_REMARK WHERE ACTIVE='Y' " & _
                "SELECT ID_NO,NAME FROM SYDARA_DB WHERE NAME<>'' ORDER BY NAME"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        ' Allows 300 seconds because the second query reads every named row of SYDARA_DB.
        da.SelectCommand.CommandTimeout = 300
        da.Fill(ds, "RECORD")

        CmbImportantDateForDonation.DataSource = ds.Tables(0)
        CmbImportantDateForDonation.DisplayMember = "DATE_REMARK"

        Txt_FName.DataSource = ds.Tables(1)
        Txt_FName.DisplayMember = "NAME"
        Txt_FName.ValueMember = "ID_NO"

        ds = Nothing
        da = Nothing


        ' Overrides the text shown from the first bound row, so the box starts with None.
        CmbImportantDateForDonation.Text = "None"


        ' Clears the first bound name so no person is preselected.
        Txt_FName.Text = ""

        If (company_code = 2) Then
            GrpSadhuBhojan.Visible = True
        Else
            GrpSadhuBhojan.Visible = False
        End If

        If My.Settings.SMSService = True Then
            LblSMSService.Text = "On"
            LblSMSService.ForeColor = Color.Green
        Else
            LblSMSService.Text = "Off"
            LblSMSService.ForeColor = Color.Red
        End If

        Cmb_Title.Focus()
    End Sub

    Public Sub DonationViaLoad()
        ' Rebuilds the array before copying it, so the entries come from a fresh fill each time
        ' this runs.
        ArrDonationViaLoad()
        For Each element As String In Arr_Donation_VIA
            CmbVia.Items.Add(element.ToString())
        Next
    End Sub

    Private Sub BankName()
        SQL = "SELECT BANK_NAME FROM BANK_NAME_MASTER WHERE ACTIVE='Y' ORDER BY BANK_NAME"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        da.Fill(ds, "BANK_NAME_MASTER")
        CmbBankName.Items.Clear()
        ' None goes in first, so it is item 0 ahead of the sorted bank names.
        CmbBankName.Items.Add("None")
        Dim DR As DataRow
        For Each DR In ds.Tables("BANK_NAME_MASTER").Rows
            CmbBankName.Items.Add(DR("BANK_NAME"))
        Next
        da = Nothing
        ds = Nothing
    End Sub
    Private Sub GetDonationCentreName()
        SQL = "SELECT CENTRE FROM DONATION_CENTRE_MASTER WHERE CENTRE_CODE=@CENTRE_CODE"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        da.SelectCommand.Parameters.AddWithValue("@CENTRE_CODE", CStr(DonationCentreCode))
        Dim ds As New DataSet
        da.Fill(ds, "DONATION_CENTRE_MASTER")
        ' Rows(0) throws if no centre matches the code; Trim strips surrounding spaces so the name
        ' can match an existing list item.
        CmbDonationCentre.SelectedItem = Trim(ds.Tables("DONATION_CENTRE_MASTER").Rows(0).Item("CENTRE"))
        da = Nothing
        ds = Nothing
    End Sub
    Private Sub GETCOMPANYNAME()
        SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE=@COMPANY_CODE"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        da.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", CStr(company_code))
        Dim ds As New DataSet
        da.Fill(ds, "COMPANY_NAME_MASTER")
        ' Sets the text that Timer1 scrolls; like the centre lookup, this throws if no company row
        ' matches.
        Label1.Text = Trim(ds.Tables("COMPANY_NAME_MASTER").Rows(0).Item("COMPANY_NAME"))
        da = Nothing
        ds = Nothing
    End Sub

    Private Sub LOAD_DONATIONHEAD()
        SQL = "SELECT DONATION_HEAD FROM DONATION_HEAD_MASTER WHERE ACTIVE='Y'"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        da.Fill(ds, "DONATION_HEAD_MASTER")
        ' Clearing first stops repeated calls from duplicating entries; with no ORDER BY, the
        ' server decides the order.
        CmbDonationHead.Items.Clear()
        Dim DR As DataRow
        For Each DR In ds.Tables("DONATION_HEAD_MASTER").Rows
            CmbDonationHead.Items.Add(DR("DONATION_HEAD"))
        Next
        da = Nothing
        ds = Nothing
    End Sub

    Private Sub LOAD_DONATEFOR()
        SQL = "SELECT DONATE_TO FROM DONATE_TO_MASTER WHERE ACTIVE='Y'"
        Dim da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim ds As New DataSet
        da.Fill(ds, "DONATE_TO_MASTER")
        CmbDonateFor.Items.Clear()
        Dim DR As DataRow
        For Each DR In ds.Tables("DONATE_TO_MASTER").Rows
            CmbDonateFor.Items.Add(DR("DONATE_TO"))
        Next
        da = Nothing
        ds = Nothing
    End Sub

End Class
