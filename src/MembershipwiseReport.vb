' Shows, in a maximized form, a grid listing each member's joined name, membership number, group
' type, cell number and email, for all groups or for a single group. The Shown handler fills the
' category combo. The Process handler reads that combo's text and selected value to build the
' query and bind the result.
Imports System
Imports System.Drawing
Imports System.Data.SqlClient
Public Class MembershipwiseReport

    Private Sub MembershipwiseReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.WindowState = FormWindowState.Maximized
        ' The UNION ALL adds a row with code 0 and text --ALL--, so the combo offers an unfiltered
        ' choice beside the active groups.
        SQL = "SELECT GROUP_CODE,GROUP_TYPE FROM GROUP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 0,'--ALL--' ORDER BY GROUP_TYPE"
        Dim DadSydaraBen = New SqlDataAdapter(SQL, ConSydaraBen)
        Dim DsSydaraBen = New DataSet
        DadSydaraBen.Fill(DsSydaraBen, "RECORDS")
        CmbMembershipCategory.DataSource = DsSydaraBen.Tables(0)
        CmbMembershipCategory.DisplayMember = "GROUP_TYPE"
        CmbMembershipCategory.ValueMember = "GROUP_CODE"
        DsSydaraBen = Nothing
        DadSydaraBen = Nothing

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        Me.Close()

    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click

        ' Each part is wrapped in ISNULL, so a NULL part does not blank the whole joined name.
        SQL = "SELECT ISNULL(M.MEMBER_NAME_TITLE,'')+' '+ISNULL(M.MEMBER_NAME,'')+' '+ISNULL(M.MEMBER_SURNAME,'') AS MEMBER_NAME,M.MEMBERSHIP_NO,G.GROUP_TYPE AS MEMBERSHIP,M.CELL_NO,M.EMAIL_ID FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE G.GROUP_CODE=M.MEMBERSHIP_CATEGORY_CODE"
        ' The filter is chosen on the shown text, not the value, so the --ALL-- row adds no
        ' condition. The test below must match this one, so that the parameter exists exactly when
        ' the query names it.
        If CmbMembershipCategory.Text <> "--ALL--" Then
            SQL = SQL & " AND M.MEMBERSHIP_CATEGORY_CODE=@CategoryCode"
        End If
        SQL = SQL & " ORDER BY MEMBER_NAME"

        LblMessage.Text = "Membership Detail Processing ..."
        LblMessage.ForeColor = System.Drawing.Color.Red
        ' Refresh repaints the label now, because Fill runs on the UI thread and would otherwise
        ' hold back the message.
        LblMessage.Refresh()

        Dim DadTayore = New SqlDataAdapter(SQL, ConSydaraBen)
        If CmbMembershipCategory.Text <> "--ALL--" Then
            DadTayore.SelectCommand.Parameters.AddWithValue("@CategoryCode", CmbMembershipCategory.SelectedValue.ToString.Trim)
        End If
        Dim DsTayore = New DataSet
        DadTayore.Fill(DsTayore, "REPORT")
        DataGridView1.DataSource = DsTayore.Tables("REPORT")

        LblMessage.Text = "Total no. of Members is : " & DsTayore.Tables("REPORT").Rows.Count
        LblMessage.ForeColor = System.Drawing.Color.Blue

        DsTayore = Nothing
        DadTayore = Nothing

        ' Indexes follow the SELECT order: 0 name, 1 membership number, 2 membership type, 4
        ' email. Column 3, the cell number, keeps its default width.
        DataGridView1.Columns(0).Width = 280
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 140
        DataGridView1.Columns(4).Width = 220

    End Sub

End Class
