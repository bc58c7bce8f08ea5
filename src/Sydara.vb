' Declares the controls of a Windows Forms window for donor, contact-person and donation-receipt
' data, plus the class-level fields the rest of this partial class shares. Controls are Friend
' WithEvents fields, so procedures elsewhere in the class can attach handlers with Handles
' clauses. The Dim fields are private working state, and the Public fields can be read and set by
' any code that holds the form instance.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Sydara
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a new control to one of these fields moves any Handles-bound
    ''' event handlers to that new instance and unhooks them from the old one.
    ''' </summary>
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt_Email1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtOfficialAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtContactPersonName As System.Windows.Forms.TextBox
    Friend WithEvents TxtContactPersonEmailID As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtContactPersonCellNo As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TxtContactPersonOfficeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents DTPImportantDateForDanation As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbImportantDateForDonation As System.Windows.Forms.ComboBox
    Friend WithEvents TxtRequiredReceiptName As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ChkSameAsAbove As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSpecificProject As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RDBSpecificProjectYes As System.Windows.Forms.RadioButton
    Friend WithEvents RDBSpecificProjectNo As System.Windows.Forms.RadioButton
    Friend WithEvents LblSpecificProjectName As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TxtOtherProjectInformation As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RdbCorporate As System.Windows.Forms.RadioButton
    Friend WithEvents RdbIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents RdbCSR As System.Windows.Forms.RadioButton
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TxtAproxAmount2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAproxAmount1 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Txt_FName As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GrbReprint As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A MaskedTextBox rejects keystrokes that do not fit its Mask property, so the Text read from
    ''' it follows that mask's layout.
    ''' </summary>
    Friend WithEvents TxtReceiptNoReprint As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtnReprintClose As System.Windows.Forms.Button
    Friend WithEvents BtnRePrintOk As System.Windows.Forms.Button
    Friend WithEvents DtpDonationYearReprint As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private and starts at 0 when the form is created.
    ''' </summary>
    Dim var_timer As Integer

    Dim PHOTO_PATH As String
    ''' <summary>
    ''' Double stores whole numbers exactly only up to 2^53, so integer receipt values stay exact
    ''' below that bound.
    ''' </summary>
    Dim RecieptNumber As Double
    Dim IDNumber As String
    Dim CountryCodeVar As String


    ''' <summary>
    ''' In VB.NET every name in this list takes the As String type written at its end, so Amount
    ''' through Add2 are all Strings, each Nothing until assigned.
    ''' </summary>
    Dim Amount, via, ChequeDraftNo, DonatorName, Add1, Add2 As String
    Dim DDDate As Date
    Dim Donatefor As String
    Dim DonationDate As Date

    ''' <summary>
    ''' Stays Nothing until code assigns a DataSet to it, so reading its tables before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim objDataSet As DataSet

    ''' <summary>
    ''' Public fields with no initializer, so each reads as Nothing until code inside or outside the
    ''' form sets it.
    ''' </summary>
    Public ID_NO, DONATOR_NAME, NEXT_OF_KIN As String
    Public ADDRESS1, ADDRESS2, ADDRESS3, AGE, DOB, DST, STATE, COUNTRY, PINCODE, PANNO As String
    Public PN1, PN2, MN1, MN2, EM1, EM2, FN1, FN2 As String
    Public QUALIFICATION, PROFESSION, GROUP, FAMILY_GROUP As String
    Public OfficialAddress As String
    Public CPName, CPCellNo, CPOfficeNo, CPEmailID As String
    Public S As Char
    Public REG_DATE As Date

End Class
