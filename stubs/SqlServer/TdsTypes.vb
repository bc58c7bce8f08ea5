' Stand-in for SQL Server for this project: the types shared by the TDS front end (Tds*.vb) and the executor (Executor.vb).

''' <summary>A parameter of an sp_executesql call, as the client sent it.</summary>
Public Class SqlParam
    Public Name As String
    Public Value As Object
    Public SqlTypeName As String
End Class

''' <summary>A column of a result set and the .NET type its values have.</summary>
Public Class ResultColumn
    Public Name As String
    Public ClrType As Type
    Public BaseTable As String    ' optional: the table the column comes from, and whether it is a key column; sent back
    Public IsKey As Boolean       ' when the client asks for key information (SET NO_BROWSETABLE ON, SqlCommandBuilder)
End Class

''' <summary>What one statement gave: a result set, or a row count (-1 when none).</summary>
Public Class StatementResult
    Public IsQuery As Boolean
    Public Columns As List(Of ResultColumn)
    Public Rows As List(Of Object())
    Public RowCount As Integer
End Class

''' <summary>An error to send to the client as SQL Server would, with its error number.</summary>
Public Class StandInSqlException
    Inherits Exception
    Public Number As Integer

    Public Sub New(message As String, Optional number As Integer = 50000)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
