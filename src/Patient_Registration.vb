' Declares the controls and private state of a Windows Forms form, each control WithEvents so
' handlers can bind to it through Handles clauses. The Crystal Reports imports bring report engine
' and shared types into scope by short name.
Imports System.Threading
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until something assigns a container to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TxtOrderNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite its name this is a DateTimePicker, so its Value is a Date rather than masked text.
    ''' </summary>
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmbDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTaluk As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents LblTotalCollection As System.Windows.Forms.Label
    Friend WithEvents CmbOtherCharge As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents BtnGlassPrescription As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents CmbSalesMan As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so a Tick handler can update these
    ''' controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TxtTotalTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFittedTax As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtFittedTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TxtFittedSubsidy As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TxtFrameSubsidy As System.Windows.Forms.TextBox
    Friend WithEvents TxtFrameTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtFrameTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtGlassSubsidy As System.Windows.Forms.TextBox
    Friend WithEvents TxtGlassTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtGlassTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtOtherChargeSubsidy As System.Windows.Forms.TextBox
    Friend WithEvents TxtOtherChargeTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents TxtOtherChargeTax As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotalSubsidy As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblCellNo As System.Windows.Forms.Label
    Friend WithEvents LblBooking As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label

#Region " Variables & Data Types & Functions Declaration - Start "
    ''' <summary>
    ''' Dim at class level makes this Private, and it holds Date's default of midnight, 1 January
    ''' 0001, until assigned.
    ''' </summary>
    Dim VAR_DATE As Date
    ''' <summary>
    ''' String fields start as Nothing, not an empty string, until assigned.
    ''' </summary>
    Dim PTS_GROUPCODE As String
    Dim ReceiptFileDestination As String
    ''' <summary>
    ''' DateTime is the same type as Date in Visual Basic, so this and VAR_DATE can be compared or
    ''' assigned to each other directly.
    ''' </summary>
    Dim ServerDate As DateTime
    Dim ShopOwner As String
    ''' <summary>
    ''' Short holds only whole numbers from -32,768 to 32,767, so a fractional rate such as 12.5
    ''' cannot be stored exactly.
    ''' </summary>
    Dim VAT As Short
    Dim OpticalReceiptPrinter As String
#End Region
End Class
