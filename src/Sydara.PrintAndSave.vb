' Handles the donation form's helper actions: input filtering on name and mobile fields, duplicate
' PAN and mobile checks, the cheque/draft/transfer panel, adding a bank, a message status lookup,
' and printing the acknowledgement letter. Printing works through shared form fields:
' BtnRePrintOk_Click fills DonatorName, Add1, Add2, Amount, via, DDDate, ChequeDraftNo, Donatefor,
' RecieptNumber and DonationDate from the database, then PrintDocument1_PrintPage draws the letter
' from those fields. BtnPrint_Click prints whatever those fields already hold, so they must be set
' before it runs. Several handlers also share the SQL field and the ConSydaraBen connection.
Imports System.IO
Imports System.Net

Partial Public Class Sydara
    Inherits System.Windows.Forms.Form

#Region "Private Varibales for Reprint"

#End Region

#Region "Public variable fro New Sydara Entry Form"

#End Region

    ''' <summary>
    ''' Removes one leading zero per key release, so "0123" becomes "123". A run of zeros loses one
    ''' per keystroke. Blank text is skipped, so Substring never runs on an empty string.
    ''' </summary>
    Private Sub Txt_MobNo1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Trim(Me.Txt_MobNo1.Text) <> "" Then
            If Me.Txt_MobNo1.Text.Substring(0, 1) = "0" Then
                Me.Txt_MobNo1.Text = Me.Txt_MobNo1.Text.Remove(0, 1)
            End If
        End If
    End Sub

    Private Sub Txt_MobNo2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Trim(Me.Txt_MobNo2.Text) <> "" Then
            If Me.Txt_MobNo2.Text.Substring(0, 1) = "0" Then
                Me.Txt_MobNo2.Text = Me.Txt_MobNo2.Text.Remove(0, 1)
            End If
        End If
    End Sub
    Private Sub Label49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label49.Click
        Me.GrbMobileMessage.Visible = False
    End Sub

    Private Sub TxtRequiredReceiptName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRequiredReceiptName.KeyPress
        ' Only letters, whitespace and backspace reach the box. Setting Handled to True drops
        ' every other character, digits and punctuation included.
        If Char.IsLetter(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Or e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub BtnMsgStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMsgStatus.Click
        Me.GrbMobileMessage.Visible = True
        Me.TxtTransactionID.Focus()
    End Sub

    Private Sub BtnStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStatus.Click
        ' A blank ID is rejected before any request is built.
        If Trim(Me.TxtTransactionID.Text) = "" Then MessageBox.Show("Blank Transaction ID not allowed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.TxtTransactionID.Focus() : Exit Sub
        Dim MyProxy As WebProxy = New WebProxy(ProxyIP, ProxyPort)
        MyProxy.Credentials = New NetworkCredential(NetUserName, NetPassword)
        Dim dSendMSG As New Object
        dSendMSG = System.Net.WebRequest.Create("http://sms.mobile-media.in/api/querystatus.php?usr=" & SMSLoginID & "&pass=" & SMSLoginPass & "&msgid=" & Me.TxtTransactionID.Text)
        ' The proxy, with its credentials, is attached only when VarProxySetting is exactly "On".
        ' Otherwise the request uses the default connection path.
        If VarProxySetting = "On" Then dSendMSG.Proxy = MyProxy
        Using Response As System.Net.WebResponse = dSendMSG.GetResponse()
        Using Reader As New System.IO.StreamReader(Response.GetResponseStream)
        Dim TransactionStatus As String

        ' Only the first line of the response is shown. Any further lines are ignored.
        TransactionStatus = Reader.ReadLine()
        Me.TxtStatus.Text = TransactionStatus
        End Using
        End Using
    End Sub
    Private Sub CmbVia_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbVia.Leave
        ' Any choice other than the first item moves focus to the instrument number box, because
        ' those choices open the cheque/draft panel.
        If Me.CmbVia.SelectedIndex <> 0 Then
            Me.TxtDraftCheckNo.Focus()
        End If
    End Sub

    Private Sub CmbBankName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBankName.Leave
        Me.CmbDonationHead.Focus()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click


        If Me.PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.PrinterSettings = Me.PrintDialog1.PrinterSettings
            ' A new PrinterPageController is assigned before each print. Printing happens only if
            ' the dialog returns OK.
            Me.PrintDocument1.PrintController = New PrinterPageController
            Me.PrintDocument1.Print()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Coordinates are in the printer's default page units. Left-column text starts at x=220
        ' and address lines at x=250. Each line moves Ystart down, so the order of the DrawString
        ' calls sets the layout.
        Dim xstart As Integer
        xstart = 220

        Dim Ystart As Integer
        Ystart = 350

        Dim MyFont As New System.Drawing.Font("Arial", 12, FontStyle.Regular)

        ' The date is built as month name, space, day, comma and year, with no space after the
        ' comma.
        e.Graphics.DrawString(MonthName(Date.Today.Month, False) & " " & Date.Today.Day & "," & Date.Today.Year, MyFont, Brushes.Black, 650, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString("To", MyFont, Brushes.Black, xstart, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString(DonatorName, MyFont, Brushes.Black, 250, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString(Add1 & ",", MyFont, Brushes.Black, 250, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString(Add2, MyFont, Brushes.Black, 250, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString("Dear Sir,", MyFont, Brushes.Black, xstart, Ystart)

        ' The extra 40 leaves a gap after the salutation. Tracing from 350, the acknowledgement
        ' line lands at 515.
        Ystart = Ystart + 40

        e.Graphics.DrawString("We acknowledge with the receipt of your kind donation of Rs. " & Amount, MyFont, Brushes.Black, xstart, Ystart)
        Ystart = Ystart + 25
        ' Only "Cash", "Cheque" and "Draft" draw a payment line. Any other value of via leaves
        ' that line blank, but Ystart still advances below.
        If via = "Cash" Then
            e.Graphics.DrawString("Vide" & "   " & "Cash", MyFont, Brushes.Black, xstart, Ystart)
        ElseIf via = "Cheque" Then
            e.Graphics.DrawString("Vide" & "      " & via & " ," & "Cheque No." & "  " & ChequeDraftNo & "    " & "Dated " & " " & DDDate, MyFont, Brushes.Black, xstart, Ystart)
        ElseIf via = "Draft" Then
            e.Graphics.DrawString("Vide" & "      " & via & " ," & "Draft No." & "  " & ChequeDraftNo & "    " & "Dated " & " " & DDDate, MyFont, Brushes.Black, xstart, Ystart)
        End If


        Ystart = Ystart + 25

        e.Graphics.DrawString("To Our Trust towards" & "  " & Donatefor & "  " & "purpose.", MyFont, Brushes.Black, xstart, Ystart)

        Ystart = Ystart + 25
        e.Graphics.DrawString("Relevant Receipt No." & "   " & ReceiptNoPrefixTitle & RecieptNumber & "   " & "Dated" & " " & DonationDate, MyFont, Brushes.Black, xstart, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString("of the same is enclosed herewith which please find in order.", MyFont, Brushes.Black, xstart, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString("we extend our grateful thanks for your generous donation & ", MyFont, Brushes.Black, xstart, Ystart)

        Ystart = Ystart + 25

        e.Graphics.DrawString("hope the same in future too.", MyFont, Brushes.Black, xstart, Ystart)

        ' From here the trace runs: Thanking at 715, Yours faithfully at 745, company line at 770
        ' and the closing notice at 845.
        Ystart = Ystart + 50

        e.Graphics.DrawString("Thanking you,", MyFont, Brushes.Black, xstart, Ystart)

        Ystart = Ystart + 30

        e.Graphics.DrawString("Yours faithfully", MyFont, Brushes.Black, 500, Ystart)

        Ystart = Ystart + 25

        ' The company name is looked up on every printed page. Rows(0) needs a matching
        ' company_code row and throws if the table comes back empty.
        SQL = "select company_name from company_name_master where company_code=@CompanyCode"


        Dim cmd1 As New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        cmd1.SelectCommand.Parameters.AddWithValue("@CompanyCode", company_code)

        Dim ds1 As New DataSet

        cmd1.Fill(ds1, "company_name_master")


        e.Graphics.DrawString("For " & Trim(ds1.Tables("company_name_master").Rows(0).Item("company_name").ToString), MyFont, Brushes.Black, 420, Ystart)
        cmd1 = Nothing
        ds1 = Nothing

        Ystart = Ystart + 25

        e.Graphics.DrawString("Chitrakoot", MyFont, Brushes.Black, 500, Ystart)

        Ystart = Ystart + 50

        e.Graphics.DrawString("This receipt is electronically generated and no need of Signature.", MyFont, Brushes.Black, 250, Ystart)
    End Sub

    Private Sub BtnReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReprint.Click

        Me.GrbReprint.Visible = True
        Me.TxtReceiptNoReprint.Focus()
    End Sub

    Private Sub BtnReprintClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReprintClose.Click
        Me.GrbReprint.Visible = False
    End Sub

    Private Sub BtnRePrintOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRePrintOk.Click
        If Trim(Me.TxtReceiptNoReprint.Text) = "" Then MessageBox.Show("Blank Receipt No. not allowed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

        ' Only records with a NULL STATUS are matched, for the chosen receipt number, donation
        ' year, centre and company. The year comes from DtpDonationYearReprint.
        SQL = "SELECT D.DONATOR_NAME,G.VILLEGE_POST,DIS.DISTRICT,DIS.STATE,DIS.COUNTRY,D.AMOUNT,D.DONATION_VIA" & _
              ",D.CHEQUE_DRAFT_DATE,D.CHEQUE_DRAFT_NO,D.DONATE_TO,D.DONATION_DATE FROM DONATION_DB D INNER JOIN SYDARA_DB G ON G.ID_NO=D.ID_NO" & _
              " INNER JOIN DISTRICT_MASTER DIS ON DIS.DISTRICT_CODE=G.DISTRICT" & _
              " WHERE STATUS IS NULL AND RECIEPT_NO=@ReceiptNo AND YEAR(DONATION_DATE)='" & Me.DtpDonationYearReprint.Value.Year & _
              "' AND DONATION_CENTRE=@DonationCentre AND COMPANY_CODE=@CompanyCode"

        Dim cmd1 As SqlClient.SqlDataAdapter

        cmd1 = New SqlClient.SqlDataAdapter(SQL, ConSydaraBen)
        ' The stored receipt number carries ReceiptNoPrefixCode. RecieptNumber below keeps only
        ' the typed part, and the letter prints it after ReceiptNoPrefixTitle.
        cmd1.SelectCommand.Parameters.AddWithValue("@ReceiptNo", ReceiptNoPrefixCode & Trim(Me.TxtReceiptNoReprint.Text))
        cmd1.SelectCommand.Parameters.AddWithValue("@DonationCentre", DonationCentreCode)
        cmd1.SelectCommand.Parameters.AddWithValue("@CompanyCode", company_code)

        Dim ds1 As DataSet
        ds1 = New DataSet
        cmd1.Fill(ds1, "DONATION_DB")

        ' If no row is found, the method stops before any shared print field is changed.
        If ds1.Tables("DONATION_DB").Rows.Count = 0 Then MessageBox.Show("Record Not found !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

        RecieptNumber = Trim(Me.TxtReceiptNoReprint.Text)

        Amount = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("AMOUNT").ToString)


        via = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("DONATION_VIA").ToString)

        ' For cash, or an empty method, the cheque/draft date is set to a fixed placeholder. The
        ' database value is read only for other methods.
        If via = "Cash" Or via = "" Then  'Cash
            DDDate = "1/1/1900"
        Else
            DDDate = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("CHEQUE_DRAFT_DATE"))
        End If


        Donatefor = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("DONATE_TO").ToString)

        DonationDate = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("DONATION_DATE"))
        ChequeDraftNo = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("CHEQUE_DRAFT_NO").ToString)
        DonatorName = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("DONATOR_NAME").ToString)
        Add1 = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("VILLEGE_POST").ToString)
        ' The second address line joins district, state and country with commas and no spaces.
        Add2 = Trim(ds1.Tables("DONATION_DB").Rows(0).Item("DISTRICT").ToString) & "," & Trim(ds1.Tables("DONATION_DB").Rows(0).Item("STATE").ToString) & "," & Trim(ds1.Tables("DONATION_DB").Rows(0).Item("COUNTRY").ToString)

        cmd1 = Nothing
        ds1 = Nothing

        ' The print path is the same as in BtnPrint_Click, now using the fields just loaded.
        If Me.PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.PrinterSettings = Me.PrintDialog1.PrinterSettings
            Me.PrintDocument1.PrintController = New PrinterPageController
            Me.PrintDocument1.Print()
        End If
    End Sub

    Private Sub BtnAddBankName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddBankName.Click
        Dim NewBank As String
        NewBank = Trim(InputBox("Enter Bank Name :", "Add Bank", ""))

        ' A cancelled or blank input box adds nothing.
        If NewBank = "" Then Exit Sub

        ' The new code is MAX(BANK_CODE)+1, computed inside the same batch as the insert and
        ' stored as VARCHAR(3). The name is upper-cased, so "abc bank" is saved as "ABC BANK", and
        ' it is marked active with 'Y'.
        SQL = "DECLARE @BANKCODE VARCHAR(3)" & _
               " BEGIN " & _
               " SET @BANKCODE=(SELECT MAX(BANK_CODE)+1 FROM BANK_NAME_MASTER)" & _
               " INSERT INTO BANK_NAME_MASTER(BANK_CODE,BANK_NAME,ACTIVE)" & _
               " VALUES(@BANKCODE,@BankName,'Y') End"


        Dim cmd As New SqlClient.SqlCommand

        With cmd
            .Connection = ConSydaraBen
            .CommandText = SQL
            .CommandType = CommandType.Text
            .Parameters.AddWithValue("@BankName", UCase(NewBank))
        End With

        ' The connection is opened outside the Try. Errors from the insert or refresh are caught
        ' and shown, so execution always reaches Close.
        ConSydaraBen.Open()


        Try
            cmd.ExecuteNonQuery()
            ' BankName is called again so the new bank can be picked. It is the same routine
            ' CmbVia_SelectedValueChanged uses.
            Call BankName()
            MessageBox.Show("Bank Name Successfully Added", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.CmbBankName.Text = "None"
        Catch ex As Exception
            MessageBox.Show("Record Saving failed ! " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        ConSydaraBen.Close()

        cmd = Nothing

    End Sub

    Private Sub ChkTransferDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTransferDate.CheckedChanged
        If Me.ChkTransferDate.Checked = True Then
            Me.DTPCheckDate.Enabled = True
            ' When the picker still holds the placeholder year, meaning no date has been chosen,
            ' it is moved to today.
            If Me.DTPCheckDate.Value.Date.Year = 1900 Then
                Me.DTPCheckDate.Value = Date.Today
            End If
        Else
            Me.DTPCheckDate.Enabled = False
            ' When unchecked, the picker is disabled and reset to the placeholder, which the year
            ' check above recognises.
            Me.DTPCheckDate.Value = "01/01/1900"
        End If

    End Sub

    Private Sub CmbVia_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbVia.SelectedValueChanged
        If Me.CmbVia.SelectedIndex <> 0 Then
            ' The bank list is loaded only while it has at most one item, so later method changes
            ' do not reload it.
            If Me.CmbBankName.Items.Count <= 1 Then
                Call BankName()
            End If

            Me.CmbBankName.Text = "None"

            Me.GrpCheckInfo.Visible = True
        Else
            Me.GrpCheckInfo.Visible = False
        End If

        ' Index 1 is cheque, 2 is draft and 3 is online transfer. For cheque and draft the date
        ' checkbox is hidden but forced checked, which raises ChkTransferDate_CheckedChanged and
        ' enables the picker. For transfer the checkbox is shown so the user decides.
        If Me.CmbVia.SelectedIndex = 1 Then
            Me.GrpCheckInfo.Text = "Cheque Info:"
            Me.LblViaDate.Text = "Cheque Date:"
            Me.LblViaNo.Text = "Cheque No:"
            Me.ChkTransferDate.Visible = False
            Me.ChkTransferDate.Checked = True
            Me.DTPCheckDate.Enabled = True
            If Me.DTPCheckDate.Value.Date.Year = 1900 Then
                Me.DTPCheckDate.Value = Date.Today
            End If
        ElseIf Me.CmbVia.SelectedIndex = 2 Then
            Me.GrpCheckInfo.Text = "Draft Info:"
            Me.LblViaDate.Text = "Draft Date:"
            Me.LblViaNo.Text = "Draft No:"
            Me.ChkTransferDate.Visible = False
            Me.ChkTransferDate.Checked = True
            Me.DTPCheckDate.Enabled = True
            If Me.DTPCheckDate.Value.Date.Year = 1900 Then
                Me.DTPCheckDate.Value = Date.Today
            End If
        ElseIf Me.CmbVia.SelectedIndex = 3 Then
            Me.GrpCheckInfo.Text = "Online Transfer Info:"
            Me.LblViaDate.Text = "Transfer Date:"
            Me.LblViaNo.Text = "UTR No:"
            Me.ChkTransferDate.Visible = True
        End If
    End Sub


    Private Sub LblHideGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblHideGrid.Click


        Me.GpbReceiptNoDetails.Visible = False

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub RDBSpecificProjectYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDBSpecificProjectYes.CheckedChanged
        If Me.RDBSpecificProjectYes.Checked = True Then
            Me.TxtSpecificProject.Visible = True

            Me.LblSpecificProjectName.Visible = True
        Else
            Me.TxtSpecificProject.Visible = False
            Me.TxtSpecificProject.Clear()

            Me.LblSpecificProjectName.Visible = False
        End If
    End Sub

    Private Sub Txt_FName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_FName.Enter
        ' The box grows to a height of 200 while focused and shrinks back to 23 on Leave.
        Me.Txt_FName.Size = New Size(286, 200)
    End Sub
    Private Sub Txt_FName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_FName.Leave
        Me.Txt_FName.Size = New Size(286, 23)
        ' The name is upper-cased on leaving. Calling ChkSameAsAbove_CheckedChanged directly then
        ' copies it to the receipt name if that box is checked.
        Me.Txt_FName.Text = Me.Txt_FName.Text.ToUpper

        ChkSameAsAbove_CheckedChanged(New System.Object, New System.EventArgs)
    End Sub
    Private Sub Txt_FName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_FName.SelectedIndexChanged
        Txt_FName_KeyUp()
    End Sub


    Public Sub ChkSameAsAbove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSameAsAbove.CheckedChanged
        If Me.ChkSameAsAbove.Checked = True Then
            Me.TxtRequiredReceiptName.Text = Me.Txt_FName.Text
        End If
    End Sub

    Private Sub Txt_FName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_FName.KeyPress
        ' Uses the same filter as the receipt name box. The hash check below runs whether or not
        ' the key was suppressed.
        If Char.IsLetter(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Or e.KeyChar = Convert.ToChar(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar.GetHashCode = 851981 Then
            DonarDetail.ShowDialog()
        End If

    End Sub

    Private Sub RdbIndividual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbIndividual.CheckedChanged
        CheckedChange()


    End Sub
    Public Sub CheckedChange()
        ' If any of the three donor-type buttons is checked, the approximate amount fields are
        ' shown. Otherwise they are hidden and reset to "0", so a hidden field never keeps an old
        ' value.
        If Me.RdbCorporate.Checked = True Or Me.RdbCSR.Checked = True Or Me.RdbIndividual.Checked = True Then
            Me.Label58.Visible = True
            Me.Label59.Visible = True
            Me.TxtAproxAmount1.Visible = True
            Me.TxtAproxAmount2.Visible = True
        Else
            Me.Label58.Visible = False
            Me.Label59.Visible = False
            Me.TxtAproxAmount1.Visible = False
            Me.TxtAproxAmount2.Visible = False

            Me.TxtAproxAmount1.Text = "0"
            Me.TxtAproxAmount2.Text = "0"
        End If
    End Sub

    Private Sub RdbCorporate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbCorporate.CheckedChanged
        CheckedChange()

    End Sub

    Private Sub RdbCSR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbCSR.CheckedChanged
        CheckedChange()

    End Sub

    ''' <summary>
    ''' RadioButton1 also re-runs the visibility check, so changing it updates the amount fields
    ''' too.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        CheckedChange()

    End Sub

    Private Sub TxtPanCardNo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPanCardNo.Leave
        If Me.TxtPanCardNo.Text.Trim <> "" Then
            ' Single quotes are doubled before being placed in the literal. ReturnQueryValue
            ' receives only the connection, so SQL is assigned first.
            SQL = "SELECT TOP 1 NAME FROM SYDARA_DB WHERE PAN_NO='" & Me.TxtPanCardNo.Text.Trim.Replace("'", "''") & "'"

            Dim GuruName As String

            GuruName = ReturnQueryValue(ConSydaraBen)

            ' A match only warns the user. The field keeps its value and leaving is not blocked.
            If GuruName <> "" Then MessageBox.Show("This Pan No. is already exist in the Name of " & GuruName, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)

            GuruName = Nothing
        End If
    End Sub
    Private Sub Txt_MobNo1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_MobNo1.Leave
        If Me.Txt_MobNo1.Text.Trim <> "" Then
            ' The number is matched against both mobile columns, so it counts as a duplicate
            ' whichever slot another record stores it in.
            SQL = "SELECT TOP 1 NAME FROM SYDARA_DB WHERE MOB_NO1='" & Me.Txt_MobNo1.Text.Trim.Replace("'", "''") & "' OR MOB_NO2='" & Me.Txt_MobNo1.Text.Trim.Replace("'", "''") & "'"

            Dim GuruName As String

            GuruName = ReturnQueryValue(ConSydaraBen)

            If GuruName <> "" Then MessageBox.Show("This Cell No. is already exist in the Name of " & GuruName, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)

            GuruName = Nothing
        End If
    End Sub
    Private Sub Txt_MobNo2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_MobNo2.Leave
        If Me.Txt_MobNo2.Text.Trim <> "" Then
            ' Applies the same two-column duplicate check to the second mobile field.
            SQL = "SELECT TOP 1 NAME FROM SYDARA_DB WHERE MOB_NO1='" & Me.Txt_MobNo2.Text.Trim.Replace("'", "''") & "' OR MOB_NO2='" & Me.Txt_MobNo2.Text.Trim.Replace("'", "''") & "'"

            Dim GuruName As String

            GuruName = ReturnQueryValue(ConSydaraBen)

            If GuruName <> "" Then MessageBox.Show("This Cell No. is already exist in the Name of " & GuruName, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)

            GuruName = Nothing
        End If
    End Sub
End Class
