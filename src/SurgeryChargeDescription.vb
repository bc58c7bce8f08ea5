''' <summary>
''' Lists active charge descriptions with their package amounts, plus a name and amount column pair
''' for each active surgery-description room type, filtered by the charge head chosen in a combo. On
''' load the form fills the combo, including a "--ALL--" entry with an empty code, and caches the
''' room-type column list in DSRoomType. The grid query is rebuilt from that cache on every
''' selection change and once more when the form is shown.
''' </summary>
Public Class SurgeryChargeDescription
    ''' <summary>
    ''' Kept at form level so the room-type column list, loaded once on Load, can be reused by every
    ''' grid refresh.
    ''' </summary>
    Dim ADPRoomType As New SqlClient.SqlDataAdapter
    Dim DSRoomType As New DataSet

    Private Sub CategorywiseAdmissionReport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        ' Forces the first grid fill, because selection events raised while Load binds the combo
        ' may run before the room-type cache exists and exit early.
        Call CmbChargeHead_SelectedIndexChanged(New Object, New System.EventArgs)
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The union adds an "--ALL--" row with an empty code, and the sort places it among the
        ' heads by its text.
        SQL = "SELECT CODE,CHARGE_HEAD FROM CHARGE_HEAD_MASTER WHERE ACTIVE='Y' " & _
                "UNION ALL " & _
                "SELECT '','--ALL--' " & _
                 "ORDER BY CHARGE_HEAD"
        Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        Dim DS As New DataSet
        ADP.Fill(DS, "RECORD")
        CmbChargeHead.DataSource = DS.Tables(0)
        CmbChargeHead.DisplayMember = "CHARGE_HEAD"
        CmbChargeHead.ValueMember = "CODE"
        DS = Nothing
        ADP = Nothing

        SQL = "SELECT COLUMN_NAME,AMOUNT_COLUMN_NAME FROM ROOM_TYPE_AND_SURGERY_DESCRIPTION_MASTER " & _
                "WHERE COLUMN_TYPE='SURGERY DESCRIPTION' AND ACTIVE='Y'"
        ADPRoomType = New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ADPRoomType.Fill(DSRoomType, "RECORD")
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub


    Private Sub CmbChargeHead_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbChargeHead.SelectedIndexChanged
        Try
            If DSRoomType.Tables.Count = 0 Then Exit Sub
            LblProcess.Visible = True
            LblProcess.Refresh()

            SQL = "SELECT H.CHARGE_HEAD,C.CHARGE_TYPE,D.PACKAGE_AMOUNT"
            For Each DRRoomType As DataRow In DSRoomType.Tables(0).Rows
                ' Column names are taken from master table rows and spliced into the select list,
                ' so two active rows add four columns.
                SQL = SQL & "," & DRRoomType.Item("COLUMN_NAME") & "," & DRRoomType.Item("AMOUNT_COLUMN_NAME")
            Next
            SQL = SQL & " FROM CHARGE_TYPE_MASTER C,CHARGE_HEAD_MASTER H,CHARGE_DESCRIPTION D " & _
                  "WHERE C.CHARGE_HEAD_CODE=H.CODE AND C.ACTIVE='Y' AND D.ACTIVE='Y' AND D.CODE=C.CODE "

            ' The filter keys on display text; for "--ALL--" the parameter is still added below
            ' but the SQL never references it.
            If CmbChargeHead.Text <> "--ALL--" Then
                SQL = SQL & "AND C.CHARGE_HEAD_CODE=@CHARGE_HEAD_CODE "
            End If
            SQL = SQL & "ORDER BY H.CHARGE_HEAD,C.CHARGE_TYPE,D.PACKAGE_AMOUNT"
            Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConSNC)
            ADP.SelectCommand.Parameters.AddWithValue("@CHARGE_HEAD_CODE", Convert.ToString(CmbChargeHead.SelectedValue))
            Dim DS As New DataSet
            ADP.Fill(DS, "RECORD")
            Me.DataGridView1.DataSource = DS.Tables(0)
            DS = Nothing
            ADP = Nothing
            For Each DRRoomType As DataRow In DSRoomType.Tables(0).Rows
                ' The lookup expects the query to have returned a column with exactly this
                ' amount-column name.
                With DataGridView1.Columns.Item(DRRoomType("AMOUNT_COLUMN_NAME")).DefaultCellStyle
                    .Alignment = DataGridViewContentAlignment.MiddleRight
                End With

            Next

            With DataGridView1.Columns.Item("PACKAGE_AMOUNT").DefaultCellStyle
                .Alignment = DataGridViewContentAlignment.MiddleRight
            End With

            LblProcess.Visible = False
        Catch ex As Exception
            ' Any failure, including an unknown column name from the master table, hides the
            ' progress label and shows the message instead of closing the form.
            LblProcess.Visible = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
