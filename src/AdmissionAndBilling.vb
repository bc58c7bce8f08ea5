' Declares part of the admission and billing form: designer-managed labels, text box, combo boxes,
' check box and panel for room details and ID proof, plus form-level state for charges, printers,
' an admission record and a two-mode payment split. Later parts of the class are expected to fill
' these fields.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents LblPackage As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LblToiletType As System.Windows.Forms.Label
    Friend WithEvents LblPatientType As System.Windows.Forms.Label
    Friend WithEvents LblFloor As System.Windows.Forms.Label
    Friend WithEvents LblRoomNo As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LblCloseRoomDetail As System.Windows.Forms.Label
    Friend WithEvents TxtIDNo As System.Windows.Forms.TextBox
    Friend WithEvents LblIDNo As System.Windows.Forms.Label
    Friend WithEvents CmbIDProof As System.Windows.Forms.ComboBox
    Friend WithEvents LblIDProof As System.Windows.Forms.Label
    Friend WithEvents PnlIDProof As System.Windows.Forms.Panel
    Friend WithEvents ChkWithoutAadhar As System.Windows.Forms.CheckBox
    Friend WithEvents CmbAadharAuthority As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' Public fields can be read or set from outside the form; the Dim fields are private to the
    ''' class.
    ''' </summary>
    Public AadharRequired As Boolean
    Dim ChargeTypeCode As String
    Dim ChargeTypeText As String
    Dim ChargeNature As String
    Public CounselCaseNo As Integer
    ''' <summary>
    ''' NoOfDays is a String, so arithmetic on it needs a conversion first.
    ''' </summary>
    Dim NoOfDays As String
    Public TotalCreditAmount As Integer
    Public TransactionCharge As Integer
    Dim CataractQualityProject As Boolean
    Dim AdmittedFor As Boolean
    Dim RoomHoldMinutes As Integer
    Dim AdmissionPaperPrinter As String
    Dim BillingReceiptPrinter As String
    Dim AdmRecNo As String
    Dim AdmissionChargeCode As String
    Dim AdmissionChargeModuleCode As String
    ''' <summary>
    ''' Payment can be split across two modes, each with its own Integer amount, so amounts carry no
    ''' fractional part.
    ''' </summary>
    Public FirstPaymode As String
    Public SecondPaymode As String
    Public FirstModeAmount As Integer
    Public SecondModeAmount As Integer
End Class
