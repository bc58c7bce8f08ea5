' Holds the registration form's working state (glass, discount and HSN code values, a glass-amount
' table and a master DataSet) and handles designer setup and disposal.
Imports System.Data.SqlClient
Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim ONO As Integer = 0
    ''' <summary>
    ''' Both glass-number fields start as the literal text "NULL", not Nothing.
    ''' </summary>
    Dim STRGLASSNOLE As String = "NULL"
    Dim STRGLASSNORE As String = "NULL"
    Dim INT_SERNO As Integer = 1
    Dim DiscountAmount As Double = 0.0
    Dim GLASSLE_AMOUNT As Double = 0.0
    Dim GLASSRE_AMOUNT As Double = 0.0
    Dim STORESTATUS As Integer = 0

    Dim DiscountPercentage As Integer = 0

    Dim LEFTEYEGLASSAMOUNT As Double = 0.0
    Dim RIGHTEYEGLASSAMOUNT As Double = 0.0

    Dim HSNCodeFitted As String = ""
    Dim HSNCodeFrame As String = ""
    Dim HSNCodeGlass As String = ""


    Dim HSNCodeoOtherCharge As String = ""

    Dim DTGlassAmount As New DataTable

    Dim DSMaster As New DataSet


    Dim var_timer As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and only when the designer
        ' created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
