' Declares the designer-generated half of a Windows Forms form. It holds the WithEvents control
' fields, plus form-level state for fees, address and unit data, site, location and category
' codes, printing, and SMS settings. The constructor builds the controls through
' InitializeComponent. Dispose frees the designer's component container before the base form tears
' itself down.
Imports System.Data.SqlClient
Imports System.Net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CmbReferFrom As System.Windows.Forms.ComboBox
    Friend WithEvents CmbReferTo As System.Windows.Forms.ComboBox
    Friend WithEvents BtnReferClose As System.Windows.Forms.Button
    Friend WithEvents BtnReferOk As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RDBReferral As System.Windows.Forms.RadioButton
    Friend WithEvents RDBNormal As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RDBMale As System.Windows.Forms.RadioButton
    Friend WithEvents BtnLastPrint As System.Windows.Forms.Button
    Friend WithEvents ColCampCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCampName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCampDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRefNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRefDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRefFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRefTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtVillage As System.Windows.Forms.TextBox
    Friend WithEvents LblVillage As System.Windows.Forms.Label
    Friend WithEvents TxtIdNo As System.Windows.Forms.TextBox
    Friend WithEvents LblIDNo As System.Windows.Forms.Label
    Friend WithEvents CmbIDProof As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ChkAadharStatus As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Int16 holds at most 32767, so assigning a larger fee value overflows at run time.
    ''' </summary>
    Dim GeneralFees As Int16
    Dim PrivateFees As Int16
    Dim DeluxeFees As Int16

    ''' <summary>
    ''' The adapter and dataset are created by field initializers, which run before the constructor
    ''' body, so each form instance gets its own.
    ''' </summary>
    Dim ADPAddress As New SqlDataAdapter
    Dim DSAddress As New DataSet

    Dim DSUnitControlMaster As New DataSet

    Dim SiteCode As String
    Dim LocationCode As String
    Dim CategoryCode As String

    Dim PrintedHead As String
    Dim PrintedValue As String
    Dim ReceiptNo As String

    Dim SMSService As Boolean
    ''' <summary>
    ''' A new WebProxy starts with no address, so it points nowhere until one is assigned.
    ''' </summary>
    Dim proxy As New System.Net.WebProxy
    Dim SMS As String
    Dim SMSPrefix As String

    ''' <summary>
    ''' These are Public, so code outside the form can read or assign them directly.
    ''' </summary>
    Public VillageCode As String
    Public ProjectCode As String
    Public MotivatorName As String
    Public MotivatorMobile As String

    Dim BeforCampDays As String
    Dim RegistrationPrinterSetting As String

    ''' <summary>
    ''' InitializeComponent must run here before the controls are used, since it is what creates and
    ''' wires them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when components.Dispose throws.
        Try
            ' A disposing value of False means the finalizer path, where managed objects are left
            ' alone; components is Nothing when no container-owned component was added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
