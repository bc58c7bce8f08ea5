' Lists active charge types in a grid, with one rate column per active room type, filterable by
' charge head and by admission or OPD nature. Load fills the charge head combo and caches the room
' type column names in DSRoomType. Shown maximises the form and runs the report once, after Load
' has filled that cache. Both the report query and the column alignment read the same cached list.
Imports System.Data.SqlClient
Public Class ChargeList
    Dim ADPRoomType As New SqlClient.SqlDataAdapter
    Dim DSRoomType As New DataSet

    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        BtnGenerateReport_Click(New Object, New EventArgs)
    End Sub
    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The UNION adds an '--ALL--' row with an empty code. The report checks the displayed
        ' text, not this code, to skip the head filter.
        SQL = "SELECT CODE,CHARGE_HEAD FROM CHARGE_HEAD_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '','--ALL--' ORDER BY CHARGE_HEAD"
        Dim ADPChargeHead As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DSChargeHead As New DataSet
        ADPChargeHead.Fill(DSChargeHead, "RECORD")
        CmbChargeHead.DataSource = DSChargeHead.Tables(0)
        CmbChargeHead.DisplayMember = "CHARGE_HEAD"
        CmbChargeHead.ValueMember = "CODE"
        DSChargeHead = Nothing
        ADPChargeHead = Nothing

        ' Each returned value is later used as a column name of CHARGE_TYPE_MASTER.
        SQL = "SELECT COLUMN_NAME FROM ROOM_TYPE_AND_SURGERY_DESCRIPTION_MASTER WHERE COLUMN_TYPE='ROOM' AND ACTIVE='Y'"
        ADPRoomType = New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ADPRoomType.Fill(DSRoomType, "RECORD")
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub BtnGenerateReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        LblProcess.Visible = True
        LblProcess.Refresh()

        SQL = "SELECT H.CHARGE_HEAD,C.CHARGE_TYPE,"
        Dim drRoomType As DataRow
        ' With room types A and B, this yields "SELECT H.CHARGE_HEAD,C.CHARGE_TYPE,A,B," before
        ' C.DESCRIPTION_AVAILABLE is appended.
        For Each drRoomType In DSRoomType.Tables(0).Rows
            SQL &= drRoomType.Item("COLUMN_NAME") & ","
        Next
        SQL = SQL & "C.DESCRIPTION_AVAILABLE " & _
            "FROM CHARGE_TYPE_MASTER C,CHARGE_HEAD_MASTER H " & _
            "WHERE C.CHARGE_HEAD_CODE=H.CODE AND C.ACTIVE='Y' "
        ' If neither option is checked, no nature filter is added.
        If RdbAdmission.Checked = True Then
            SQL = SQL & "AND C.CHARGE_NATURE='MOD4' "
        ElseIf RdbOPD.Checked = True Then
            SQL = SQL & "AND C.CHARGE_NATURE='MOD2' "
        End If
        If Not CmbChargeHead.Text = "--ALL--" Then SQL &= "AND C.CHARGE_HEAD_CODE=@CHARGE_HEAD_CODE "
        SQL = SQL & "ORDER BY H.CHARGE_HEAD,C.CHARGE_TYPE"

        Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ' A Nothing SelectedValue is sent as an empty string.
        If Not CmbChargeHead.Text = "--ALL--" Then ADP.SelectCommand.Parameters.AddWithValue("@CHARGE_HEAD_CODE", If(CmbChargeHead.SelectedValue, ""))
        Dim DS As New DataSet
        ADP.Fill(DS, "RECORD")
        DataGridView1.DataSource = DS.Tables(0)
        DS = Nothing
        ADP = Nothing

        Dim drST As DataRow
        For Each drST In DSRoomType.Tables(0).Rows
            ' Grid columns are generated from the query, so each room type name also names a grid
            ' column.
            With DataGridView1.Columns(drST.Item("COLUMN_NAME"))
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Next

        LblProcess.Visible = False
    End Sub
End Class
