' Prints the grid on this form as a paged report, either straight to a printer picked in a dialog
' or through a preview dialog. Each PrintPage call draws the active company name, titles, date
' range and column headers, then grid rows from row R on until the vertical position reaches 1050.
' The fields R, Y and X carry state from one page call to the next. They are reset to their
' starting values after the last page or on any error, so the next print or preview starts again
' at the first row.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class FreeOpticalDetail

    ''' <summary>
    ''' Index of the next grid row to print. It persists across PrintPage calls so that each page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Dim R As Integer = 0
    ''' <summary>
    ''' Vertical drawing position on the current page; 20 is the top position that every page
    ''' restarts from.
    ''' </summary>
    Dim Y As Integer = 20
    Dim X As Integer = 325


    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    Private Sub Btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Print.Click
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()

        End If
    End Sub


    Private Sub Btn_PrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PrintPreview.Click

        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Dim dsCompany As New DataSet
            ' Only the first returned row is used. If no company is marked active, Rows(0) throws
            ' and the catch block below reports it.
            Dim daCompany As New SqlDataAdapter("SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'", ConOptical)
            daCompany.Fill(dsCompany, "COMPANY_MASTER")

            e.Graphics.DrawString(Space(5) & dsCompany.Tables("COMPANY_MASTER").Rows(0)("COMPANY_NAME"), New Font("Times new roman", 14, FontStyle.Bold), Brushes.Black, 150, Y)
            Y += 20
            X += 25 : X -= 225
            e.Graphics.DrawString(Label1.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 300, Y)
            Y += 15
            e.Graphics.DrawString(LblShopName.Text & " Optical Shop Report", New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 310, Y)
            Y += 20
            e.Graphics.DrawString("Date:  " & Dtp1.Text & "   To " & DTP2.Text, New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 50, Y)

            Dim i As Integer = 0
            ' Headers start at RowHeadersWidth and advance by each column's width, so they line up
            ' with the grid. For example, with a header width of 41 and columns of 100 and 80,
            ' headers are drawn at 41, 141 and 221.
            X = DataGridView1.RowHeadersWidth
            Y += 20
            For i = 0 To DataGridView1.Columns.Count - 1
                e.Graphics.DrawString(DataGridView1.Columns(i).HeaderText, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, X, Y)
                X += DataGridView1.Columns(i).Width
            Next

            Y += 10
            X = 10
            e.Graphics.DrawString("---------------------------------------------------------------------------------------------------------------------------------------------------------------------", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y)
            Y += 15
            Dim j As Integer
            Using cellFont As New Font("Times new roman", 8, FontStyle.Regular)
            ' Rows start at Y=120 on every page and take 25 each, so 38 rows fit before Y reaches
            ' 1050.
            While Not R > DataGridView1.Rows.Count - 1
                X = DataGridView1.RowHeadersWidth
                j = 0
                While Not j > DataGridView1.Columns.Count - 1
                    e.Graphics.DrawString(Convert.ToString(DataGridView1.Rows(R).Cells(j).Value), cellFont, Brushes.Black, X, Y)
                    X += DataGridView1.Columns(j).Width
                    j += 1
                End While
                Y += 25
                R = R + 1
                If Y >= 1050 Then
                    Exit While
                End If
            End While
            End Using

            ' If the final row itself brings Y to the limit, one more page is requested, which
            ' prints the headers, total and signature line with no rows.
            If Y >= 1050 Then
                e.HasMorePages = True
                Y = 20
                X = 325
                Exit Sub
            End If
            e.Graphics.DrawString("---------------------------------------------------------------------------------------------------------------------------------------------------------------------", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y - 35)

            e.Graphics.DrawString("Free Amount : " & lbl_amount.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 50, Y)
            Y += 40
            e.Graphics.DrawString("              Shop Manager                                               Stock Manager", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 150, Y)

            ' Resetting here lets a later print or preview of the same document start from row 0
            ' at the top of the page.
            Y = 20
            X = 325
            R = 0

        Catch ex As Exception
            Y = 20
            X = 325
            R = 0
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
