' Prints a donation-head report from one of two forms' grids, chosen by the shared FormName value.
' Each PrintPage call assigns SQL, then draws the result of ReturnQueryValue as a heading,
' followed by the subtitle, any selected Donation Head and Donate For filters, the column headers
' and then grid rows until Y reaches PageSize. When a page fills, HasMorePages is set and R is
' kept, so the next call resumes at the following row. After the last page, or on any error, R, X
' and Y are reset so the next print job starts from the first row. QueryPageSettings passes each
' page to TurnLandscapePaperInPreview before that page prints.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing


''' <summary>
''' Prints the HeadWiseReport grid when FormName is "HeadWiseReport", and ReportHeadWise's when it is
''' "ReportHeadWise". R, X and Y are fields so the row position carries from one PrintPage call to
''' the next.
''' </summary>
Public Class PrintMaster
    ''' <summary>
    ''' Index of the next grid row to print; it is reset to 0 only after the final page or an error.
    ''' </summary>
    Dim R As Integer = 0
    Dim Y As Integer = 25
    Dim X As Integer = 250
    Dim TextFont As New Font("Calibri", 10, FontStyle.Regular)
    Dim HeadingFont As New Font("Calibri", 12, FontStyle.Bold)
    ''' <summary>
    ''' Lowest Y at which rows stop on a page; the default 1050 also picks the narrower heading
    ''' position below.
    ''' </summary>
    Public PageSize As Integer = 1050
    Public SubTitle As String = ""

    ''' <summary>
    ''' Runs before every page, so TurnLandscapePaperInPreview sees each page's settings, not just
    ''' the first page's.
    ''' </summary>
    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        TurnLandscapePaperInPreview(PrintDocument1, e)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The grid and filters printed: ReportHeadWise's when it prints, else HeadWiseReport's.
        Dim Grid As DataGridView = If(FormName = "ReportHeadWise", ReportHeadWise.DataGridView1, HeadWiseReport.DataGridView1)
        Dim Head As ComboBox = If(FormName = "ReportHeadWise", ReportHeadWise.CmbDonationHead, HeadWiseReport.CmbDonationHead)
        Dim DonateFor As ComboBox = If(FormName = "ReportHeadWise", ReportHeadWise.CmbDonatefor, HeadWiseReport.CmbDonatefor)
        Try
            SQL = "SELECT COMPANY_NAME FROM COMPANY_NAME_MASTER WHERE COMPANY_CODE='" & company_code & "'"
            ' Any PageSize other than 1050 moves the heading 150 units right, so with X at 250 it
            ' is drawn at 400.
            If PageSize = 1050 Then
                e.Graphics.DrawString(Space(5) + ReturnQueryValue(ConSelteVia), HeadingFont, Brushes.Black, X, Y)
            Else
                e.Graphics.DrawString(Space(5) + ReturnQueryValue(ConSelteVia), HeadingFont, Brushes.Black, X + 150, Y)
            End If

            Y += 25
            e.Graphics.DrawString(SubTitle, HeadingFont, Brushes.Black, 10, Y)
            Y += 20
            X += 25

            'Data head name
            Dim SerchString As String = ""
            If FormName = "HeadWiseReport" Or FormName = "ReportHeadWise" Then
                If Head.Text.Trim <> "" Then
                    SerchString = "Donation Head :" + Head.Text.Trim
                End If
                If DonateFor.Text.Trim <> "" Then
                    SerchString = SerchString + " Donate For :" + DonateFor.Text.Trim
                End If
                ' The filter line and its 30-unit gap appear only when at least one filter has
                ' text; with both filled the line reads "Donation Head :<head> Donate For :<for>".
                If DonateFor.Text.Trim <> "" Or Head.Text.Trim <> "" Then
                    e.Graphics.DrawString(SerchString, HeadingFont, Brushes.Black, 10, Y)
                    Y += 30
                    X -= 225
                End If
            End If

            SerchString = Nothing

            Dim i As Integer = 0

            'Printing row heading
            If FormName = "HeadWiseReport" Or FormName = "ReportHeadWise" Then
                X = Grid.RowHeadersWidth
                For i = 0 To Grid.Columns.Count - 1
                    e.Graphics.DrawString(Grid.Columns(i).HeaderText, TextFont, Brushes.Black, X, Y)
                    X += Grid.Columns(i).Width
                Next
            End If

            Y += 10
            e.Graphics.DrawString("-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", TextFont, Brushes.Black, 10, Y)
            Y += 20

            If FormName = "HeadWiseReport" Or FormName = "ReportHeadWise" Then
                ' R carries over from the previous page, so each page continues where the last one
                ' stopped.
                While R <= Grid.Rows.Count - 1
                    X = Grid.RowHeadersWidth

                    Dim j As Integer = 0
                    While j <= Grid.Columns.Count - 1
                        If Grid.Columns(j).Name = "AMOUNT" Then
                            Dim k As Integer = 0
                            Dim a As Int16 = 0
                            Dim s As String = ""
                            ' Right-aligns amounts within ten characters by drawing white
                            ' underscores as padding and shifting 5 units per character; for
                            ' "250", k is 7 and the value is drawn 35 units right. A value of ten
                            ' or more characters makes the loop run zero times, so there is no
                            ' shift.
                            k = 10 - Len(Trim(Grid.Rows(R).Cells(j).Value & ""))
                            Dim one As Int16 = k - 1
                            For a = 0 To one
                                s = s + "_"
                            Next
                            e.Graphics.DrawString(s, TextFont, Brushes.White, X, Y)
                            X += Len(s) * 5
                            e.Graphics.DrawString(Grid.Rows(R).Cells(j).Value & "", TextFont, Brushes.Black, X, Y)

                            ' Restores the column's left edge so the width step below lands on the
                            ' next column.
                            X -= Len(s) * 5
                        Else
                            e.Graphics.DrawString(Grid.Rows(R).Cells(j).Value & "", TextFont, Brushes.Black, X, Y)
                        End If
                        X += Grid.Columns(j).Width

                        j += 1
                    End While
                    Y += 20
                    R += 1
                    ' Checked after R advances, so the row that crossed the limit is already
                    ' printed and the next page starts after it.
                    If Y >= PageSize Then
                        Exit While
                    End If
                End While
            End If
            ' The report finishes only if at least 100 units remain below the rows; otherwise
            ' another page is requested.
            If Y + 100 < PageSize Then
                e.Graphics.DrawString("-------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", TextFont, Brushes.Black, 10, Y - 30)
                Y -= 15
                X = 0
                If FormName = "HeadWiseReport" Or FormName = "ReportHeadWise" Then
                    For i = 0 To Grid.Columns.Count - 2
                        X += Grid.Columns(i).Width
                    Next
                End If

            Else
                ' X and Y restart for the new page while R is kept.
                e.HasMorePages = True
                Y = 20
                X = 250
                Exit Sub
            End If

            ' Last page done, so everything resets for the next print job.
            Y = 20
            X = 250
            R = 0

        Catch ex As Exception
            ' After an error the job also resets, so printing again starts at the first row.
            Y = 20
            X = 250
            R = 0
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
