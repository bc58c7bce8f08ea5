' Holds the form's shared state: SQL data adapters paired with datasets or a table for charge
' heads, charge lists, surgery descriptions and room details, strings for slip file paths and
' numbers, and public fields other code can read or set. The constructor builds the designer
' controls, and Dispose releases them.
Imports System.Data.SqlClient

Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    Private I As Integer = 0
    Private ADPChargeHead As New SqlDataAdapter
    Private ADPChargeList As New SqlDataAdapter
    Private ADPRoomTypeSurgeryDescription As New SqlDataAdapter
    Private ADPSurgeryDescription As New SqlDataAdapter
    Private ADPRoomDetail As New SqlDataAdapter
    Private DSChargeHead As New DataSet
    Private DSChargeList As New DataSet
    Private DSRoomTypeSurgeryDescription As New DataSet
    Private DSSurgeryDescription As New DataSet
    Private DTRoomDetail As New DataTable
    Private AdmissionAndBillingFileDirectory As String = ""
    Private AdmissionSlipFileName As String = ""
    Private BillingSlipFileName As String = ""
    Private IPANo As String = ""
    Private ReceiptNo As String = ""
    Public Address1 As String = ""
    Public AmountEditedFlag As Boolean = False
    Public CorporateCode As String = ""
    ''' <summary>
    ''' The credit amounts and the fixed card charge are whole numbers, so fractions cannot be
    ''' stored, while the card percent is kept as text.
    ''' </summary>
    Public CorporateCreditAmount As Integer = 0
    Public CreditTID As String = ""
    Public CreditCardTransactionPercent As String = ""
    Public CreditCardTransactionFixCharge As Integer = 0
    Public CreditCardTransactionMode As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
