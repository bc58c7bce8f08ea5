' Stand-in for Crystal Reports for .NET (CrystalDecisions.CrystalReports.Engine, .Shared and
' .Windows.Forms) for the ITDepartment project: the report engine and its renderer can't be had here.
' It holds only what src/ uses. ReportDocument keeps a copy of the table given by SetDataSource; a
' report class of the project (src/CrystalReports.vb) names the fields it prints and the parameters
' it shows. CrystalReportViewer is a plain control that shows, instead of the laid-out report, the
' report's name and its parameter values in a label and the table given to it in a grid (the fields
' the report names that the table has, in the report's order; every column for a plain
' ReportDocument). The viewer has no toolbar: the Show* settings, ActiveViewIndex, ToolPanelView and
' the selection formulas are kept as set and change nothing.
Imports System
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Friend ReadOnly FieldNames As String()
        Friend ReadOnly ParameterNames As String()
        Friend Table As DataTable

        Public Sub New()
            Me.New(New String() {}, New String() {})
        End Sub

        ' fields: the columns the report prints, by name; parameters: the parameters it shows.
        Protected Sub New(ByVal fields As String(), ByVal parameters As String())
            FieldNames = fields
            ParameterNames = parameters
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Table = dataTable.Copy()
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterDiscreteValue)
    End Class

    Public Class ParameterField
        Public Property Name As String = ""
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits System.Collections.ObjectModel.Collection(Of ParameterField)
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly Grid As New DataGridView
        Private ReadOnly Info As New Label
        Private _reportSource As Object
        Private _parameterFieldInfo As CrystalDecisions.Shared.ParameterFields

        Public Property ActiveViewIndex As Integer = -1
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowLogo As Boolean = True
        Public Property ShowParameterPanelButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType

        Public Sub New()
            Info.Dock = DockStyle.Top
            Info.AutoSize = True
            Info.Padding = New Padding(4)
            Grid.Dock = DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.RowHeadersVisible = False
            Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Controls.Add(Grid)
            Controls.Add(Info)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        Public Property ParameterFieldInfo As CrystalDecisions.Shared.ParameterFields
            Get
                Return _parameterFieldInfo
            End Get
            Set(ByVal value As CrystalDecisions.Shared.ParameterFields)
                _parameterFieldInfo = value
                ShowReport()
            End Set
        End Property

        Private Sub ShowReport()
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(_reportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            Grid.DataSource = Nothing
            Info.Text = ""
            If rpt Is Nothing Then Return
            Dim t As DataTable = rpt.Table
            If t IsNot Nothing AndAlso rpt.FieldNames.Length > 0 Then
                t = t.DefaultView.ToTable(False, rpt.FieldNames.Where(Function(f) t.Columns.Contains(f)).ToArray())
            End If
            Grid.DataSource = t
            Dim names As String() = rpt.ParameterNames
            If names.Length = 0 AndAlso _parameterFieldInfo IsNot Nothing Then
                names = _parameterFieldInfo.Select(Function(p) p.Name).ToArray()
            End If
            Info.Text = rpt.GetType().Name & String.Concat(names.Select(Function(n) "    " & n & ": " & ParameterText(n)))
        End Sub

        ' The current values of the named parameter, or "(no value)" where none is given.
        Private Function ParameterText(ByVal name As String) As String
            If _parameterFieldInfo IsNot Nothing Then
                For Each p As CrystalDecisions.Shared.ParameterField In _parameterFieldInfo
                    If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso p.CurrentValues.Count > 0 Then
                        Return String.Join(", ", p.CurrentValues.Select(Function(v) If(TypeOf v.Value Is Date, CDate(v.Value).ToShortDateString(), Convert.ToString(v.Value))))
                    End If
                Next
            End If
            Return "(no value)"
        End Function
    End Class

End Namespace
