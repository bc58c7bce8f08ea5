''' <summary>
''' Shows a room status report from CURRENT_ROOM_STATUS in a grid, filtered by a room type chosen
''' from a combo box that also offers '--ALL--'. On load it reads a hold interval in minutes from a
''' front-end control parameter and fills the combo with active room types. With the available-room
''' option checked, generating the report lists each room whose status is OFC003 and whose vacating
''' time is at least the hold interval old. Otherwise it counts rooms per type into a five-column
''' summary, with a Total row when all types are chosen. Both paths use the hold interval read in
''' Load, so Load must run before a report is generated.
''' </summary>
Public Class RoomStatusReport
    ''' <summary>
    ''' Hold interval in minutes, read once on load and compared with the minutes since
    ''' VACATING_TIME in both report paths.
    ''' </summary>
    Dim RoomHoldMinutes As Integer

    Private Sub CategorywiseAdmissionReport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='RHI'"
        ' ReturnQueryValue is given only the connection, so the query text goes through the shared
        ' SQL variable set just above, and the single returned value becomes the hold interval.
        RoomHoldMinutes = ReturnQueryValue(ConSNC)

        ' UNION ALL adds the '--ALL--' entry to the active room types, and later code matches that
        ' exact text to drop the room-type filter.
        SQL = "SELECT DISTINCT ROOM_TYPE FROM ROOM_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY ROOM_TYPE"
        Dim adp As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim i As Short
        adp = New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ds = New DataSet
        adp.Fill(ds, "RECORD")
        For i = 0 To ds.Tables(0).Rows.Count - 1
            CmbRoomType.Items.Add(ds.Tables(0).Rows(i).Item("ROOM_TYPE"))
        Next

        ds = Nothing
        adp = Nothing
        ' Selects the first item in query order, so a report can be generated without the user
        ' picking a type.
        CmbRoomType.SelectedIndex = 0
    End Sub
    
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerateReport_Click(sender As Object, e As EventArgs) Handles BtnGenerateReport.Click
        Dim adp As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim i As Short

        ' The label is refreshed so it paints at once, because the query below runs on the UI
        ' thread before the label is hidden again.
        LblProcess.Visible = True
        LblProcess.Refresh()

        ' In the available-room query, a NULL VACATING_TIME gives a NULL DATEDIFF, which fails the
        ' >= test, so such rooms are left out of the list.
        If RdbAvailableRoom.Checked = True Then
            'Need to proceed Available room from this room status table
            SQL = "SELECT C.ROOM_TYPE,C.ROOM_NO,F.FLOOR_DESCRIPTION AS FLOOR ,T.TOILET_DESCRIPTION AS TOILET_TYPE,C.PATIENT_TYPE,C.PACKAGE,C.WARD_TYPE AS MALE_FEMALE FROM CURRENT_ROOM_STATUS C,FLOOR_MASTER F,TOILET_TYPE_MASTER T WHERE C.ACTIVE='Y' AND " & _
                  "C.FLOOR_CODE=F.FLOOR_CODE AND C.OCCUPY_FLAG_CODE='OFC003' AND C.TOILET_TYPE_CODE=T.TOILET_TYPE_CODE AND DATEDIFF(MINUTE,C.VACATING_TIME,GETDATE())>=" & RoomHoldMinutes & " "
            If CmbRoomType.Text.Trim <> "--ALL--" Then
                SQL = SQL & "AND C.ROOM_TYPE=@ROOM_TYPE "
            End If
            SQL = SQL & "ORDER BY C.ROOM_TYPE,C.ROOM_NO"
        Else
            ' The summary path fetches every active room with its status code and minutes since
            ' vacating, and the classification is done in memory below.
            SQL = "SELECT ROOM_TYPE,ROOM_NO,OCCUPY_FLAG_CODE,DATEDIFF(MINUTE,VACATING_TIME,GETDATE()) AS MINUTES FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' "
            If CmbRoomType.Text.Trim <> "--ALL--" Then
                SQL = SQL & "AND ROOM_TYPE=@ROOM_TYPE "
            End If
            SQL = SQL & "ORDER BY ROOM_TYPE"
        End If
        adp = New SqlClient.SqlDataAdapter(SQL, ConSNC)
        ' The parameter is added on both paths, but when '--ALL--' is chosen the query text has no
        ' @ROOM_TYPE and its value goes unused.
        adp.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
        ds = New DataSet
        adp.Fill(ds, "RECORD")

        If RdbAvailableRoom.Checked = True Then
            Me.DataGridView1.DataSource = ds.Tables(0)
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Me.LblMessage.Text = "Total available No. of Rooms : " & ds.Tables(0).Rows.Count
            Me.GroupBox3.Visible = True
        Else
            Me.GroupBox3.Visible = False
            Dim DtStatusRoom As New DataTable
            DtStatusRoom.Columns.Add("Room_Type")
            DtStatusRoom.Columns.Add("Available_Rooms")
            DtStatusRoom.Columns.Add("Hold_Rooms")
            DtStatusRoom.Columns.Add("Occupied_Rooms")
            DtStatusRoom.Columns.Add("Total_Rooms")

            Dim OccupyRoomCount As Integer = 0
            Dim TotalRoomCount As Integer = 0
            Dim HoldUpRoomCount As Integer = 0

            If CmbRoomType.Text.Trim = "--ALL--" Then
                'all roomtype
                For j As Int16 = 0 To CmbRoomType.Items.Count - 1
                    OccupyRoomCount = 0
                    TotalRoomCount = 0
                    HoldUpRoomCount = 0
                    ' Walks the combo items as the list of types, so each type gets a row, with
                    ' all zeros when it has no active room in CURRENT_ROOM_STATUS.
                    If CmbRoomType.Items(j).ToString <> "--ALL--" Then
                        Dim dtStatus As DataTable = ds.Tables(0).Clone()
                        Dim rowsStatus As DataRow() = ds.Tables(0).Select("ROOM_TYPE='" & CmbRoomType.Items(j).ToString & "'", "ROOM_TYPE")
                        For Each tRow As DataRow In rowsStatus
                            TotalRoomCount = TotalRoomCount + 1
                            ' OFC003 rooms vacated at least the hold interval ago count in the
                            ' second column and OFC002 rooms in the third. Everything else,
                            ' including OFC003 rooms still inside the hold interval, falls into
                            ' the fourth column as the remainder. Example: 10 rows, 4 past-hold
                            ' OFC003 and 2 OFC002 give (type, 4, 2, 4, 10).
                            If tRow("OCCUPY_FLAG_CODE").ToString = "OFC003" AndAlso tRow("MINUTES").ToString >= RoomHoldMinutes Then
                                OccupyRoomCount = OccupyRoomCount + 1
                            End If
                            If tRow("OCCUPY_FLAG_CODE").ToString = "OFC002" Then
                                HoldUpRoomCount = HoldUpRoomCount + 1
                            End If
                        Next
                        DtStatusRoom.Rows.Add(CmbRoomType.Items(j).ToString, OccupyRoomCount, HoldUpRoomCount, TotalRoomCount - OccupyRoomCount - HoldUpRoomCount, TotalRoomCount)

                        dtStatus = Nothing
                        rowsStatus = Nothing
                    End If
                Next

                OccupyRoomCount = 0
                TotalRoomCount = 0
                HoldUpRoomCount = 0
                ' Sums the second, third and fifth columns of the per-type rows, which are stored
                ' as text. The fourth column is recomputed as the remainder, matching the per-type
                ' rule.
                For Each row As DataRow In DtStatusRoom.Rows
                    OccupyRoomCount = OccupyRoomCount + CDbl(row.Item(1).ToString)
                    HoldUpRoomCount = HoldUpRoomCount + CDbl(row.Item(2).ToString)
                    TotalRoomCount = TotalRoomCount + CDbl(row.Item(4).ToString)
                Next
                DtStatusRoom.Rows.Add("Total :", OccupyRoomCount, HoldUpRoomCount, TotalRoomCount - HoldUpRoomCount - OccupyRoomCount, TotalRoomCount)
            Else
                'Specific roomtype
                Dim dtStatus As DataTable = ds.Tables(0).Clone()
                ' Applies the same classification as the all-types loop to the chosen type only,
                ' with the counters starting from their zero declarations.
                Dim rowsStatus As DataRow() = ds.Tables(0).Select("ROOM_TYPE='" & CmbRoomType.Text.Trim & "'", "ROOM_TYPE")
                For Each tRow As DataRow In rowsStatus
                    TotalRoomCount = TotalRoomCount + 1
                    If tRow("OCCUPY_FLAG_CODE").ToString = "OFC003" AndAlso tRow("MINUTES").ToString >= RoomHoldMinutes Then
                        OccupyRoomCount = OccupyRoomCount + 1
                    End If
                    If tRow("OCCUPY_FLAG_CODE").ToString = "OFC002" Then
                        HoldUpRoomCount = HoldUpRoomCount + 1
                    End If
                Next
                DtStatusRoom.Rows.Add(CmbRoomType.Text.Trim, OccupyRoomCount, HoldUpRoomCount, TotalRoomCount - HoldUpRoomCount - OccupyRoomCount, TotalRoomCount)

                dtStatus = Nothing
                rowsStatus = Nothing
            End If

            Me.DataGridView1.DataSource = DtStatusRoom
            DtStatusRoom = Nothing
            OccupyRoomCount = 0
            TotalRoomCount = 0

            ' Fixed widths replace autosizing here, and the summary table always has exactly the
            ' five columns indexed 0 to 4.
            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Me.DataGridView1.Columns.Item(0).Width = 200
            Me.DataGridView1.Columns.Item(1).Width = 145
            Me.DataGridView1.Columns.Item(2).Width = 145
            Me.DataGridView1.Columns.Item(3).Width = 145
            Me.DataGridView1.Columns.Item(4).Width = 145


            Me.DataGridView1.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If CmbRoomType.Text.Trim = "--ALL--" Then
                ' The Total row is added last, so the last grid row is shaded to set it apart.
                Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            End If
        End If

        ds = Nothing
        adp = Nothing
        LblProcess.Visible = False
    End Sub
End Class
