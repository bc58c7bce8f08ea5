' Tests of the SQL Server stand-in (stubs/SqlServer) through System.Data.SqlClient, against the running stand-in
' (stubs/SqlServer/start.sh); connection string from ITDEPT_SQL, else the CAS database on 127.0.0.1,1433.
Imports System.Data
Imports System.Data.SqlClient
Imports Xunit

Public Class SqlServerTests
    ''' <summary>
    ''' With only two arguments, If returns the variable unless it is Nothing, so an unset
    ''' ITDEPT_SQL falls back to the local CAS database.
    ''' </summary>
    Private Shared ReadOnly ConnectionString As String =
        If(Environment.GetEnvironmentVariable("ITDEPT_SQL"), "Data Source=127.0.0.1,1433;Initial Catalog=CAS;User ID=sa;Password=x")

    ' Opens a connection on a new table: drops it if a former run left it, then creates it.
    Private Shared Function OpenWith(table As String, columns As String) As SqlConnection
        ' The caller owns the returned open connection and closes it with Using.
        Dim con As New SqlConnection(ConnectionString)
        con.Open()
        Try
            ' Dropping a table that does not exist raises a SqlException, which is ignored; any
            ' other exception still propagates.
            Call New SqlCommand("DROP TABLE " & table, con).ExecuteNonQuery()
        Catch ex As SqlException
        End Try
        Call New SqlCommand("CREATE TABLE " & table & " (" & columns & ")", con).ExecuteNonQuery()
        Return con
    End Function

    ''' <summary>
    ''' Returns the rows affected; when tr is Nothing the command runs outside any transaction.
    ''' </summary>
    Private Shared Function Exec(con As SqlConnection, sql As String, Optional tr As SqlTransaction = Nothing) As Integer
        Return New SqlCommand(sql, con, tr).ExecuteNonQuery()
    End Function

    <Fact>
    Public Sub ParameterisedSelectFindsTheRow()
        Using con = OpenWith("TDS_PARAM", "CODE INT, NAME VARCHAR(20)")
            ' Two statements in one batch with no separator.
            Exec(con, "INSERT INTO TDS_PARAM VALUES (1,'ONE') INSERT INTO TDS_PARAM VALUES (2,'TWO')")
            Dim cmd As New SqlCommand("SELECT NAME FROM TDS_PARAM WHERE CODE=@CODE", con)
            cmd.Parameters.AddWithValue("@CODE", 2)
            ' ExecuteScalar returns the first column of the first row, "TWO" for code 2.
            Assert.Equal("TWO", cmd.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub BatchGivesOneTablePerSelect()
        Using con = OpenWith("TDS_MULTI", "CODE INT")
            Exec(con, "INSERT INTO TDS_MULTI VALUES (5) INSERT INTO TDS_MULTI VALUES (7)")
            Dim ds As New DataSet()
            ' Two SELECTs in one batch fill two tables in order.
            Call New SqlDataAdapter("SELECT CODE FROM TDS_MULTI ORDER BY CODE SELECT COUNT(*) AS N FROM TDS_MULTI", con).Fill(ds)
            Assert.Equal(2, ds.Tables.Count)
            ' The ORDER BY puts 7 in the second row.
            Assert.Equal(7, CInt(ds.Tables(0).Rows(1)("CODE")))
            Assert.Equal(2, CInt(ds.Tables(1).Rows(0)("N")))
        End Using
    End Sub

    <Fact>
    Public Sub DeclareIfSetBatchNumbersRows()
        Using con = OpenWith("TDS_NEXT", "REC_NO INT")
            ' An empty table gives 1 and otherwise MAX+1, so two runs return 1 and then 2.
            Dim sql = "DECLARE @NO INT IF (SELECT COUNT(*) FROM TDS_NEXT)=0 SET @NO=1 ELSE SET @NO=(SELECT MAX(REC_NO)+1 FROM TDS_NEXT) " &
                      "INSERT INTO TDS_NEXT(REC_NO) VALUES(@NO) SELECT @NO AS REC_NO"
            Assert.Equal(1, CInt(New SqlCommand(sql, con).ExecuteScalar()))
            Assert.Equal(2, CInt(New SqlCommand(sql, con).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub DmlReturnsRowCounts()
        Using con = OpenWith("TDS_COUNT", "CODE INT, FLAG VARCHAR(1)")
            ' The count is summed over the batch's three inserts.
            Assert.Equal(3, Exec(con, "INSERT INTO TDS_COUNT VALUES (1,'N') INSERT INTO TDS_COUNT VALUES (2,'N') INSERT INTO TDS_COUNT VALUES (3,'N')"))
            ' Codes 2 and 3 match CODE>1.
            Assert.Equal(2, Exec(con, "UPDATE TDS_COUNT SET FLAG='Y' WHERE CODE>1"))
            ' Only code 1 is still 'N'.
            Assert.Equal(1, Exec(con, "DELETE FROM TDS_COUNT WHERE FLAG='N'"))
        End Using
    End Sub

    <Fact>
    Public Sub RolledBackTransactionLeavesNoRow()
        Using con = OpenWith("TDS_TRAN", "CODE INT")
            Dim tr = con.BeginTransaction()
            Exec(con, "INSERT INTO TDS_TRAN VALUES (1)", tr)
            tr.Rollback()
            ' After the rollback the count runs outside the transaction and sees no rows.
            Assert.Equal(0, CInt(New SqlCommand("SELECT COUNT(*) FROM TDS_TRAN", con).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub MissingTableGivesSqlServerError()
        Using con As New SqlConnection(ConnectionString)
            con.Open()
            Dim ex = Assert.Throws(Of SqlException)(Sub() Exec(con, "SELECT * FROM TDS_NO_SUCH_TABLE"))
            ' 208 is SQL Server's error number for an invalid object name.
            Assert.Equal(208, ex.Number)
            Assert.Contains("TDS_NO_SUCH_TABLE", ex.Message, StringComparison.OrdinalIgnoreCase)
        End Using
    End Sub

    <Fact>
    Public Sub ConvertStyleAndTopOne()
        Using con = OpenWith("TDS_DATES", "D DATETIME")
            Dim cmd As New SqlCommand("INSERT INTO TDS_DATES VALUES (@D1) INSERT INTO TDS_DATES VALUES (@D2)", con)
            cmd.Parameters.AddWithValue("@D1", New DateTime(2024, 1, 5))
            cmd.Parameters.AddWithValue("@D2", New DateTime(2023, 12, 31))
            cmd.ExecuteNonQuery()
            ' Style 103 formats as dd/mm/yyyy, and the descending TOP 1 picks 2024-01-05, giving
            ' "05/01/2024".
            Assert.Equal("05/01/2024", New SqlCommand("SELECT TOP 1 CONVERT(VARCHAR(10),D,103) AS DT FROM TDS_DATES ORDER BY D DESC", con).ExecuteScalar())
        End Using
    End Sub
End Class
