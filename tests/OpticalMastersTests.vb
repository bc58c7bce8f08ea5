' The master forms of the optical shop, each opened from OpticalMDI's Master menu after OMSADMIN signs in,
' on rows each test names with a tag of its own (the database is reset per run, not per test).
Public Class OpticalMastersTests
    ''' <summary>
    ''' Default form instances from My.Forms, so the OpticalMDI shown in New is the one whose menu
    ''' Open clicks and whose ActiveMdiChild it returns.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    ''' <summary>
    ''' Five upper-case hex digits cut from a new GUID, such as 3FA9C. xUnit builds a new class
    ''' instance per test, so each test gets its own tag, and keys prefixed with O or N, e.g.
    ''' O3FA9C, do not meet another test's rows.
    ''' </summary>
    Private ReadOnly Tag As String = Guid.NewGuid.ToString("N").Substring(0, 5).ToUpper

    ''' <summary>Signs in as OMSADMIN through Login (OpticalMDI's Login item shows it as a dialog), with the group Developer sets for OMS.</summary>
    Public Sub New()
        ' Set before Login is shown, so the sign-in below runs with group O already in place.
        OPERATOR_GROUP_CODE = "O"
        Forms.OpticalMDI.Show()
        Forms.Login.Show()
        ' Ctl returns Object, so these assignments are late-bound on the found combo and text box.
        Ctl(Forms.Login, "CmbUserName").SelectedItem = "OMSADMIN"
        Ctl(Forms.Login, "Txt_Password").Text = "admin"
        ' Clicking the button runs Login's own handler, so the USERCODE checked next is whatever
        ' that handler leaves.
        Ctl(Forms.Login, "Button3").PerformClick()
        ' USERCODE of 1 is the check that OMSADMIN signed in. xUnit runs this constructor before
        ' each test, so every test starts from this state or fails here.
        Assert.Equal("1", USERCODE)
    End Sub

    ''' <summary>Clicks the Master menu's item (as the sign-in left it) and returns the child it opened.</summary>
    Private Function Open(ByVal item As String) As Form
        ' The menu item is a non-public instance property of OpticalMDI, read by reflection. An
        ' item name that matches no property makes GetProperty return Nothing, so GetValue throws
        ' NullReferenceException.
        Dim M As ToolStripMenuItem = GetType(OpticalMDI).GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.OpticalMDI)
        ' Asserts that the sign-in enabled both the item and its parent menu, instead of forcing
        ' them on as the reports tests do.
        Assert.True(M.OwnerItem.Enabled And M.Enabled)
        M.PerformClick()
        ' The opened form is taken as the MDI's active child, so this works only for items whose
        ' handler shows an MDI child of OpticalMDI.
        Return Forms.OpticalMDI.ActiveMdiChild
    End Function

    ''' <summary>The form's control of that name (Friend or Private members are not reached by late binding).</summary>
    Private Function Ctl(ByVal F As Form, ByVal name As String) As Object
        ' Find with True searches nested containers too. (0) takes the first match and throws
        ' IndexOutOfRangeException when no control has the name.
        Return F.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Types the values into the grid's last row from its first cell on, with a Tab after each (an empty value only tabs on).</summary>
    Private Sub TypeRow(ByVal grid As DataGridView, ByVal ParamArray values() As String)
        ' Starts at the grid's last row, which is the new-row line when the grid allows adding, so
        ' the values fill a fresh row.
        grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells(0)
        For Each V As String In values
            ' In a single-line If both statements after Then are conditional, so an empty value,
            ' or Nothing, leaves the cell as it was and only the Tab below runs.
            If V <> "" Then grid.BeginEdit(True) : grid.EditingControl.Text = V
            ' ProcessDialogKey is protected, so it is invoked by reflection to act as a Tab press:
            ' the grid ends the edit and moves to the next cell as it would for a key the user
            ' typed.
            GetType(DataGridView).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {Keys.Tab})
        Next
    End Sub

    ''' <summary>
    ''' Column values of every real row, trimmed so that padded key columns compare equal; the
    ''' new-row line is skipped because it holds no values.
    ''' </summary>
    Private Function Listed(ByVal grid As DataGridView, ByVal col As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells(col).Value.ToString.Trim).ToArray
    End Function

    ''' <summary>
    ''' Each case names the Master menu item, the table its form lists, and the key column the row
    ''' is found by and renamed in, so one body covers all eight masters.
    ''' </summary>
    <Theory>
    <InlineData("PatientTypeMasterToolStripMenuItem", "PTS_MASTER", "PTS_TYPE")>
    <InlineData("GlassMasterToolStripMenuItem1", "GRADE_MASTER", "GRADE_TYPE")>
    <InlineData("AuthorityMasterToolStripMenuItem", "AUTHORITY_MASTER", "AUTHOR_NAME")>
    <InlineData("AxisMasterToolStripMenuItem", "AXIS_MASTER", "AXIS")>
    <InlineData("VisionMasterToolStripMenuItem", "VISION_MASTER", "VISION")>
    <InlineData("OrderCancelReasonMasterToolStripMenuItem", "CANCEL_REASON_MASTER", "REASON")>
    <InlineData("CompanyTitleMasterToolStripMenuItem", "COMPANY_MASTER", "COMPANY_NAME")>
    <InlineData("ItemTypeMasterToolStripMenuItem", "ITEM_MASTER", "ITEM_NAME")>
    Public Sub MasterRenamesTheClickedRow(ByVal item As String, ByVal table As String, ByVal key As String)
        ' The row is seeded straight into the table before the form opens, so the test depends
        ' only on the form's rename path, not its add path.
        Exec(ConOptical, "INSERT INTO " & table & "(" & key & ") VALUES('O" & Tag & "')")
        Dim F As Form = Open(item)
        Dim Grid As DataGridView = Ctl(F, "DataGridView1")
        ClickRow(Grid, key, "O" & Tag)
        Ctl(F, "TxtName").Text = "N" & Tag
        Ctl(F, "BtnUpdate").PerformClick()
        ' One query returns both counts joined by |. 0|1 means the old key is gone and exactly one
        ' row has the new one; an update that added a copy would give 1|1, and a failed one 1|0.
        Assert.Equal("0|1", Scalar(ConOptical, "SELECT CAST((SELECT COUNT(*) FROM " & table & " WHERE " & key & "='O" & Tag & "') AS VARCHAR)+'|'+CAST((SELECT COUNT(*) FROM " & table & " WHERE " & key & "='N" & Tag & "') AS VARCHAR)"))
        ' The grid is checked as well as the table, so the form must refresh its list after
        ' saving.
        Assert.Contains("N" & Tag, Listed(Grid, key))
        Assert.DoesNotContain("O" & Tag, Listed(Grid, key))
        F.Close()
    End Sub

    <Fact>
    Public Sub FittedMasterGivesTheNextCodeAndKeepsAmountTaxAndGroup()
        ' Typed as FittedMaster, so its controls are reached as members instead of through Ctl.
        Dim F As FittedMaster = Open("FittedMasterToolStripMenuItem")
        ' The expected code is one above the highest FITTED_CODE before the save, cast to INTEGER
        ' so that 10 ranks above 9; a top code of 40 gives 41.
        Dim Code As Integer = CInt(Scalar(ConOptical, "SELECT MAX(CAST(FITTED_CODE AS INTEGER)) FROM FITTED_MASTER")) + 1
        F.Txt_FittedName.Text = "T9 FITTED " & Tag : F.NudFittedAmount.Value = 150 : F.NudTaxPercentage.Value = 12
        F.TXTHSNCODE.Text = "9001" : F.Cmb_GroupCode.SelectedItem = "N"
        ' Button2 acts as the add here, since the next query expects a new row at Code; the click
        ' runs inside Answering with Yes.
        Answering(DialogResult.Yes, Sub() F.Button2.PerformClick())
        ' The CAST of the stored amounts reads back with two decimals, so 150 and 12 come back as
        ' 150.00 and 12.00. The trailing Y shows the row was saved active although Cmb_Active was
        ' never set.
        Assert.Equal("T9 FITTED " & Tag & "|150.00|12.00|N|9001|Y", Scalar(ConOptical, "SELECT FITTED_NAME+'|'+CAST(FITTED_AMOUNT AS VARCHAR)+'|'+CAST(TAX_PERCENTAGE AS VARCHAR)+'|'+GROUP_CODE+'|'+HSNCODE+'|'+ACTIVE FROM FITTED_MASTER WHERE FITTED_CODE='" & Code & "'"))
        ClickRow(F.DataGridView1, "FITTED_CODE", Code)
        ' Amount, group and active flag change in one edit, while name, tax and HSN code stay as
        ' added.
        F.NudFittedAmount.Value = 175 : F.Cmb_GroupCode.SelectedItem = "G" : F.Cmb_Active.SelectedItem = "N"
        Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
        Assert.Equal("175.00|G|N", Scalar(ConOptical, "SELECT CAST(FITTED_AMOUNT AS VARCHAR)+'|'+GROUP_CODE+'|'+ACTIVE FROM FITTED_MASTER WHERE FITTED_CODE='" & Code & "'"))
        ' The row stays listed although it is now inactive.
        Assert.Contains("T9 FITTED " & Tag, Listed(F.DataGridView1, "FITTED_NAME"))
        ' The same name again is refused.
        F.Txt_FittedName.Text = "T9 FITTED " & Tag : F.Cmb_Active.SelectedItem = "Y"
        ' The count is by name, so a second row under any new code would make it 2.
        Answering(DialogResult.Yes, Sub() F.Button2.PerformClick())
        Assert.Equal(1, CInt(Scalar(ConOptical, "SELECT COUNT(*) FROM FITTED_MASTER WHERE FITTED_NAME='T9 FITTED " & Tag & "'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub FrameMasterGivesTheNextCodeAndKeepsAmountAndTax()
        Dim F As FrameMaster = Open("FrameMasterToolStripMenuItem")
        ' COALESCE turns the NULL that MAX gives on an empty table into 0, so the first frame is
        ' expected at code 1.
        Dim Code As Integer = CInt(Scalar(ConOptical, "SELECT COALESCE(MAX(CAST(FRAME_CODE AS INTEGER)),0) FROM FRAME_MASTER")) + 1
        F.Txt_FrameName.Text = "T9 FRAME " & Tag : F.NudFrameAmount.Value = 400 : F.NudTaxPercentage.Value = 18 : F.TXTHSNCODE.Text = "9003"
        Answering(DialogResult.Yes, Sub() F.Button2.PerformClick())
        ' Unlike the fitted master there is no group field. The trailing Y shows the frame was
        ' saved active with no active flag set.
        Assert.Equal("T9 FRAME " & Tag & "|400.00|18.00|9003|Y", Scalar(ConOptical, "SELECT FRAME_NAME+'|'+CAST(FRAME_AMOUNT AS VARCHAR)+'|'+CAST(TAX_PERCENTAGE AS VARCHAR)+'|'+HSNCODE+'|'+ACTIVE FROM FRAME_MASTER WHERE FRAME_CODE='" & Code & "'"))
        ClickRow(F.DataGridView1, "FRAME_CODE", Code)
        F.NudFrameAmount.Value = 450 : F.NudTaxPercentage.Value = 5
        Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
        Assert.Equal("450.00|5.00", Scalar(ConOptical, "SELECT CAST(FRAME_AMOUNT AS VARCHAR)+'|'+CAST(TAX_PERCENTAGE AS VARCHAR) FROM FRAME_MASTER WHERE FRAME_CODE='" & Code & "'"))
        Assert.Contains("T9 FRAME " & Tag, Listed(F.DataGridView1, "FRAME_NAME"))
        F.Close()
    End Sub

    <Fact>
    Public Sub GlassMasterSavesTheTypedCodeAndEditsItsTax()
        ' Z plus two tag digits, e.g. Z3F. Only 256 such codes exist, so any row an earlier test
        ' left with this code is deleted before the add.
        Dim Code As String = "Z" & Tag.Substring(0, 2)
        Exec(ConOptical, "DELETE FROM GLASS_MASTER WHERE GLASS_CODE='" & Code & "'")
        Dim F As GlassMaster = Open("GlassMasterToolStripMenuItem")
        ' Unlike the fitted and frame masters, the code is typed here rather than taken as the
        ' next number.
        F.Txt_GlassCode.Text = Code : F.Txt_GlassName.Text = "T9 GLASS " & Tag : F.NudTaxPercentage.Value = 12 : F.TXTHSNCODE.Text = "9004" : F.Cmb_Active.SelectedItem = "Y"
        Answering(DialogResult.Yes, Sub() F.BtnAdd.PerformClick())
        Assert.Equal("T9 GLASS " & Tag & "|12.00|9004|Y", Scalar(ConOptical, "SELECT GLASS_NAME+'|'+CAST(TAX_PERCENTAGE AS VARCHAR)+'|'+HSNCODE+'|'+ACTIVE FROM GLASS_MASTER WHERE GLASS_CODE='" & Code & "'"))
        ClickRow(F.DataGridView1, "GLASS_CODE", Code)
        F.NudTaxPercentage.Value = 5
        ' Only the tax is expected to change for the clicked row.
        Answering(DialogResult.Yes, Sub() F.BtnEdit.PerformClick())
        Assert.Equal("5.00", Scalar(ConOptical, "SELECT CAST(TAX_PERCENTAGE AS VARCHAR) FROM GLASS_MASTER WHERE GLASS_CODE='" & Code & "'"))
        Assert.Contains("T9 GLASS " & Tag, Listed(F.DataGridView1, "GLASS_NAME"))
        F.Close()
    End Sub

    <Fact>
    Public Sub GlassAmountMasterListsTheTypesPowersAndSavesTheEditedAmount()
        ' Next free SNO, so the two seeded powers take Sno and Sno+1, e.g. 51 and 52 after a top
        ' of 50.
        Dim Sno As Integer = CInt(Scalar(ConOptical, "SELECT COALESCE(MAX(SNO),0) FROM SPHCYL_MASTER")) + 1
        Exec(ConOptical, "INSERT INTO GLASS_MASTER(GLASS_CODE,GLASS_NAME,TAX_PERCENTAGE,HSNCODE,ACTIVE) VALUES('A" & Tag & "','T9 AMT " & Tag & "',0,'','Y')")
        Exec(ConOptical, "INSERT INTO SPHCYL_MASTER(SNO,GLASS_TYPE,SPH_NO,SPH_UNIFOCAL_AMOUNT,ACTIVE) VALUES(" & Sno & ",'T9 AMT " & Tag & "','+1.00',100,'Y'),(" & Sno + 1 & ",'T9 AMT " & Tag & "','+1.25',110,'Y')")
        Dim F As GlassAmountMaster = Open("TSMGLASSAMOUNTMASTER")
        ' Selecting the type is expected to fill the grid with its two seeded powers, which the
        ' record count checks.
        F.CmbGlassType.SelectedItem = "T9 AMT " & Tag
        Assert.Equal("Total Records : 2", F.LblTotalRecord.Text)
        ' Rows(1) is taken to be the +1.25 row, since the check below reads 130 at Sno+1. EndEdit
        ' commits the value before saving.
        F.DataGridView1.Rows(1).Cells("SPH_UNIFOCAL_AMOUNT").Value = 130
        F.DataGridView1.EndEdit()
        Answering(DialogResult.Yes, Sub() F.BtnSave.PerformClick())
        ' 100.00|130.00 means the untouched power kept its amount and only the edited one was
        ' saved.
        Assert.Equal("100.00|130.00", Scalar(ConOptical, "SELECT CAST((SELECT SPH_UNIFOCAL_AMOUNT FROM SPHCYL_MASTER WHERE SNO=" & Sno & ") AS VARCHAR)+'|'+CAST((SELECT SPH_UNIFOCAL_AMOUNT FROM SPHCYL_MASTER WHERE SNO=" & Sno + 1 & ") AS VARCHAR)"))
        F.Close()
    End Sub

    <Fact>
    Public Sub GlassAmountMasterSavesRowsTypedIntoItsGridForGlassPrescription()
        Dim Sno As Integer = CInt(Scalar(ConOptical, "SELECT COALESCE(MAX(SNO),0) FROM SPHCYL_MASTER")) + 1
        Exec(ConOptical, "INSERT INTO GLASS_MASTER(GLASS_CODE,GLASS_NAME,TAX_PERCENTAGE,HSNCODE,ACTIVE) VALUES('N" & Tag & "','T9 NEW " & Tag & "',0,'','Y')")
        Dim F As GlassAmountMaster = Open("TSMGLASSAMOUNTMASTER")
        ' A row typed while the type has none, then one typed with the saved row shown.
        For Each Sph As String In {"-9.75", "-9.50"}
            ' Picking index 0 first makes the next selection a change in every round, so the
            ' second round reloads the grid with the row the first round saved.
            F.CmbGlassType.SelectedIndex = 0
            F.CmbGlassType.SelectedItem = "T9 NEW " & Tag
            ' Twelve values from the first cell: SNO, type and power, then the sixth value, 150,
            ' which the count below expects in SPH_UNIFOCAL_AMOUNT. The empty values only tab past
            ' cells.
            TypeRow(F.DataGridView1, CStr(Sno), "T9 NEW " & Tag, Sph, "", "", "150", "", "", "", "", "", "Y")
            Answering(DialogResult.Yes, Sub() F.BtnSave.PerformClick())
            ' The second round's typed row takes the next SNO.
            Sno += 1
        Next
        ' Both typed powers must be saved for the type with amount 150.
        Assert.Equal(2, CInt(Scalar(ConOptical, "SELECT COUNT(*) FROM SPHCYL_MASTER WHERE GLASS_TYPE='T9 NEW " & Tag & "' AND SPH_NO IN ('-9.75','-9.50') AND SPH_UNIFOCAL_AMOUNT=150")))
        F.Close()
        ' GlassPrescription is opened only after its printer section has a PRINTER value at the
        ' settings location.
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[GLASS PRESCRIPTION PRINTER]", {"PRINTER", "T9PRN"})
        Dim P As GlassPrescription = Open("TSMGlassPrescription")
        ' The powers saved through the amount master must be offered among CmbDRESph's items.
        Assert.Contains("-9.75", P.CmbDRESph.Items.Cast(Of String))
        Assert.Contains("-9.50", P.CmbDRESph.Items.Cast(Of String))
        P.Close()
    End Sub
End Class
