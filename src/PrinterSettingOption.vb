''' <summary>
''' Lists every active printing module from the database in a grid, then fills each row's port and
''' port value from a SISSettings.txt file in a chosen folder. The folder comes from My.Settings
''' when the form is shown, or from the browse button. Apply hands each row's module, port and value
''' to SaveSoftwareSetting, then stores the folder back in My.Settings.
''' </summary>
Public Class PrinterSettingOption

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

    Private Sub BtnBrowsSettingDestination_Click(sender As Object, e As EventArgs) Handles BtnBrowsSettingDestination.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TxtSettingDestination.Text = FolderBrowserDialog1.SelectedPath.ToString()
            ' The grid reloads only when the chosen folder already holds a settings file.
            If System.IO.File.Exists(System.IO.Path.Combine(TxtSettingDestination.Text, "SISSettings.txt")) Then
                LoadSettings(TxtSettingDestination.Text)
            End If
        End If
    End Sub

    Private Sub PrinterSettingOption_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LoadSettings(My.Settings.SettingsLocation.ToString())
    End Sub

    Private Sub LoadSettings(ByVal Location As String)


        SQL = "SELECT PRINTING_MODULE FROM PRINTING_MODULE_MASTER WHERE ACTIVE='Y'"
        DSGlobalRowsLoad(ConSNC)
        ' Clearing first means each load starts from the module list with blank port and value
        ' cells.
        DGVPrinterDetail.Rows.Clear()
        For Each DRs As DataRow In DSGlobal.Tables(0).Rows
            DGVPrinterDetail.Rows.Add(DRs("PRINTING_MODULE").ToString().Trim(), "", "")
        Next

        If System.IO.File.Exists(System.IO.Path.Combine(Location, "SISSettings.txt")) Then
            Try
                Dim SrSettingFile As New System.IO.FileStream(System.IO.Path.Combine(Location, "SISSettings.txt"), System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim SrReader As New System.IO.StreamReader(SrSettingFile)

                ' The file is read in groups of three lines: a module name, then its port, then
                ' its port value. A line naming no listed module is skipped on its own, so "A",
                ' "COM1", "9600" sets row A to COM1 and 9600.
                While (SrReader.EndOfStream <> True)
                    ' The shared SQL variable is reused to hold each line read.
                    SQL = SrReader.ReadLine().ToString().Trim()

                    For Each DRw As DataGridViewRow In DGVPrinterDetail.Rows

                        If SQL = DRw.Cells("ColPrintingModule").Value.ToString().Trim() Then
                            Try
                                SQL = SrReader.ReadLine().ToString().Trim()
                                DRw.Cells("ColCmbPrinterPort").Value = SQL
                            Catch ex As Exception

                            End Try

                            SQL = SrReader.ReadLine().ToString().Trim()
                            DRw.Cells("ColPrinterPortValue").Value = SQL

                            Exit For
                        End If

                    Next

                End While

                SrReader.Close()
                SrSettingFile.Close()
                SrSettingFile = Nothing
                SrReader = Nothing

            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Else
            MessageBox.Show("Settings not available !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Set even when the file is missing or fails to read, so Apply saves to this folder.
        TxtSettingDestination.Text = Location

    End Sub

    Private Sub BtnApply_Click(sender As Object, e As EventArgs) Handles BtnApply.Click
        Dim PP() As String
        For Each DRW As DataGridViewRow In DGVPrinterDetail.Rows
            ' Each row passes its port and value as a two-item array.
            PP = {DRW.Cells("ColCmbPrinterPort").Value.ToString().Trim(), DRW.Cells("ColPrinterPortValue").Value.ToString().Trim()}
            SaveSoftwareSetting(TxtSettingDestination.Text.Trim(), DRW.Cells("ColPrintingModule").Value.ToString().Trim(), PP)
        Next
        PP = Nothing

        My.Settings.SettingsLocation = TxtSettingDestination.Text.Trim()

        MessageBox.Show("Setting successfully Apply !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Dispose()

    End Sub
End Class
