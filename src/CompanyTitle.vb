Imports System.Data.SqlClient
''' <summary>
''' Chooses the company, donation centre and receipt number prefix that the donation module works
''' under (company_code, DonationCentreCode, ReceiptNoPrefixCode). Developer opens it before
''' AddressBookMDI; AddressBookMDI's Connection menu opens it again as a child to switch.
''' </summary>
Public Class CompanyTitle

    Private Sub CompanyTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCombo(CmbCompany, "SELECT COMPANY_CODE,COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE ACTIVE='Y' ORDER BY COMPANY_NAME", "COMPANY_NAME", "COMPANY_CODE", "")
        LoadCombo(CmbCentre, "SELECT CENTRE_CODE,CENTRE FROM DONATION_CENTRE_MASTER WHERE ACTIVE='Y' ORDER BY CENTRE", "CENTRE", "CENTRE_CODE", "")
        ' Opened again from the MDI, the current choice is shown first.
        If company_code & "" <> "" Then CmbCompany.SelectedValue = company_code
        If DonationCentreCode & "" <> "" Then CmbCentre.SelectedValue = DonationCentreCode
        If ReceiptNoPrefixCode & "" <> "" Then CmbPrefix.SelectedValue = ReceiptNoPrefixCode
    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource, so SelectedValue is the code from
    ''' the first SelectedIndexChanged on.
    ''' </summary>
    Private Sub LoadCombo(ByVal Cmb As ComboBox, ByVal Query As String, ByVal Display As String, ByVal Value As String, ByVal Centre As String)
        Dim Da As New SqlDataAdapter(Query, ConSydaraBen)
        Da.SelectCommand.Parameters.AddWithValue("@CENTRE_CODE", Centre)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Cmb.DisplayMember = Display
        Cmb.ValueMember = Value
        Cmb.DataSource = Dt
    End Sub

    ''' <summary>
    ''' Each centre has its own receipt number prefixes (RECEIPT_NO_PREFIX_MASTER), so the list
    ''' follows the centre. The code comes as text, as ReceiptNoPrefixCode holds it.
    ''' </summary>
    Private Sub CmbCentre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCentre.SelectedIndexChanged
        LoadCombo(CmbPrefix, "SELECT CAST(RECEIPT_NO_PREFIX_CODE AS VARCHAR(10)) AS RECEIPT_NO_PREFIX_CODE,RECEIPT_NO_PREFIX_TITLE FROM RECEIPT_NO_PREFIX_MASTER WHERE ACTIVE='Y' AND DONATION_CENTRE_CODE=@CENTRE_CODE ORDER BY RECEIPT_NO_PREFIX_TITLE", "RECEIPT_NO_PREFIX_TITLE", "RECEIPT_NO_PREFIX_CODE", CmbCentre.SelectedValue & "")
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If CmbCompany.SelectedValue Is Nothing Or CmbCentre.SelectedValue Is Nothing Or CmbPrefix.SelectedValue Is Nothing Then
            MessageBox.Show("Please select Company, Donation Centre and Receipt No. Prefix", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        company_code = Trim(CmbCompany.SelectedValue)
        DonationCentreCode = Trim(CmbCentre.SelectedValue)
        ReceiptNoPrefixCode = Trim(CmbPrefix.SelectedValue)
        ReceiptNoPrefixTitle = Trim(CmbPrefix.Text)
        ' Opened from the MDI, its caption takes the new names at once rather than at its next
        ' refresh.
        If Me.MdiParent IsNot Nothing Then AddressBookMDI.TITLE()
        AddressBookMDI.Show()
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Developer, the start form, stays hidden behind this form, so closing it ends the program.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Developer.Close()
    End Sub
End Class
