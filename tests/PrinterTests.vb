' A report printed through the printer stand-in (stubs/Printer: CUPS with one default queue that writes each job
' to .run/printer/job-<id>.ps, started by stubs/start.sh), and the page read back from the printed file.
Imports System.IO

Public Class PrinterTests
    ''' <summary>
    ''' The project's default form instances; the tests open the MDI windows through this object,
    ''' and the report forms through their ActiveMdiChild.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    ''' <summary>
    ''' Four levels above the folder of the test assembly; GetFullPath resolves the ".." parts into
    ''' an absolute path.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(PrinterTests).Assembly.Location), "..", "..", "..", ".."))
    ''' <summary>
    ''' The run folder comes from ITDEPT_RUN when that variable is set, otherwise Root/.run; printed
    ''' jobs are read from its printer subfolder.
    ''' </summary>
    Private Shared ReadOnly Printed As String = Path.Combine(If(Environment.GetEnvironmentVariable("ITDEPT_RUN"), Path.Combine(Root, ".run")), "printer")

    ''' <summary>The text of a printed PostScript page, as Ghostscript reads it.</summary>
    Private Function PageText(ByVal file As String) As String
        ' The txtwrite device with -sOutputFile=- sends the extracted text to standard output, and
        ' -dBATCH -dNOPAUSE let gs exit without waiting for input; output can only be redirected
        ' with UseShellExecute off.
        Dim P As Process = Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=- """ & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Output is read to its end before waiting, so that gs cannot block on a full pipe while
        ' the test waits for it to exit.
        Dim Text As String = P.StandardOutput.ReadToEnd
        P.WaitForExit()
        Return Text
    End Function

    ''' <summary>Runs print, answering a print dialog with OK, and returns the job it wrote (Nothing if none came).</summary>
    Private Function PrintedJob(ByVal print As Action) As String
        ' Creating the folder first keeps GetFiles from throwing on a fresh run; the call does
        ' nothing when the folder exists.
        Directory.CreateDirectory(Printed)
        ' Jobs from earlier tests stay in the folder, so this snapshot lets only a file written by
        ' this print count.
        Dim Before As String() = Directory.GetFiles(Printed, "job-*.ps")
        ' While the Using block is open, each Form that shows gets its AcceptButton clicked; ?.
        ' skips forms without one.
        Using Answer(Of Form)(Sub(D) D.AcceptButton?.PerformClick())
            print()
        End Using
        Dim Job As String = Nothing
        ' The file may appear some time after print returns, so the folder is polled; the lambda
        ' stores its find in Job, which stays Nothing if nothing new appears.
        WaitFor(Function()
                    ' Except removes the files seen before; if several new jobs appear,
                    ' FirstOrDefault takes one of them.
                    Job = Directory.GetFiles(Printed, "job-*.ps").Except(Before).FirstOrDefault
                    Return Job IsNot Nothing
                End Function, 20)
        Return Job
    End Function

    ''' <summary>Runs preview and returns the pages its preview dialog shows.</summary>
    Private Function PreviewPages(ByVal preview As Action) As Drawing.Printing.PreviewPageInfo()
        Dim Pages As Drawing.Printing.PreviewPageInfo() = Nothing
        Using Answer(Of PrintPreviewDialog)(Sub(D)
                                                WaitFor(Function()
                                                            ' page_infos is a private field of
                                                            ' PrintPreviewControl, so it is read by reflection;
                                                            ' it stays Nothing until the preview has laid out
                                                            ' its pages, which is why it is polled.
                                                            Pages = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(D.PrintPreviewControl)
                                                            Return Pages IsNot Nothing
                                                        End Function)
                                                ' Closing the dialog lets the preview call return,
                                                ' so the Using block can end.
                                                D.Close()
                                            End Sub)
            preview()
        End Using
        Return Pages
    End Function

    <Fact>
    Public Sub CashReportPrintsItsPageThroughTheQueue()
        ' Each block deletes its rows before inserting them, so a rerun does not leave duplicates.
        ' The order falls inside the report's March range, and its ACTUAL_AMOUNT of 1250 is the
        ' figure the page must show in digits and in words.
        Exec(ConOptical, "DELETE FROM SHOP_MASTER WHERE SHOP_NAME='P19 SHOP' INSERT INTO SHOP_MASTER(SHOP_NAME,SHOP_OWNER,ACTIVE) VALUES('P19 SHOP','P19','Y') " &
             "DELETE FROM OPTICAL_SHOP WHERE OPTICALSHOP='P19 SHOP' INSERT INTO OPTICAL_SHOP(OPTICALSHOP,ORDER_DATE,ORDER_NO,DELIVERY_DATE,OD,ACTUAL_AMOUNT,TAX_AMOUNT,PREPAID_AMOUNT,D_BALANCE,O_USERCODE,D_USERCODE) " &
             "VALUES('P19 SHOP','2048-03-01',94801,'2048-03-02','DELIVERY',1250,0,250,1000,'1','1')")
        USERCODE = "1"
        Forms.OpticalMDI.Show()
        ' The menu item is not public, so it is fetched by reflection.
        Dim M As ToolStripMenuItem = GetType(OpticalMDI).GetProperty("TSMCashReport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Forms.OpticalMDI)
        ' PerformClick does nothing on a disabled item, so both the item and its parent menu are
        ' enabled first.
        M.OwnerItem.Enabled = True : M.Enabled = True
        M.PerformClick()
        ' The menu click opens the report as the MDI parent's active child.
        Dim F As OpticalCashReport = Forms.OpticalMDI.ActiveMdiChild
        Pick(F.CmbOpticalShopName, "P19 SHOP")
        F.DTP1.Value = #3/1/2048# : F.DTP2.Value = #3/31/2048#
        F.BtnExecute.PerformClick()
        Dim Page As String = PageText(PrintedJob(Sub() F.BtnPrint.PerformClick()))
        ' The date literals are month-first, but the heading prints day-first: #3/1/2048# appears
        ' as 01/03/2048.
        Assert.Contains("Optical Cash Report, during the date:01/03/2048 To: 31/03/2048", Page)
        Assert.Contains("Rs. One Thousand Two Hundred Fifty Only", Page)
        ' The patterns accept any run of spaces, so column spacing in the extracted text does not
        ' break the match.
        Assert.Matches("Optical Shop *Sale Amount", Page)
        Assert.Matches("P19 SHOP +1250", Page)
        F.Close()
    End Sub

    <Fact>
    Public Sub DischargeCardPrintsFromThePreviewWindowsPrintButton()
        ' The admission is dated GETDATE() and has status 'ADM', so it is an admission still open
        ' today.
        Exec(ConSNC, "DELETE FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='P19MR1' DELETE FROM IP_ADMISSION WHERE IPA_NO='P19A1' " &
             "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX) VALUES('P19MR1','P19 PATIENT','P19 KIN','1970-06-01','M') " &
             "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,ROOM_TYPE,ROOM_NO,DISCHARGE_STATUS) VALUES('P19A1','P19MR1',GETDATE(),'P19 WARD','1','ADM')")
        USERCODE = "1"
        Forms.MDIEHMS.Show()
        Dim M As ToolStripMenuItem = Forms.MDIEHMS.TSMIDischargePatient
        M.OwnerItem.Enabled = True : M.Enabled = True
        M.PerformClick()
        Dim F As DischargePatient = Forms.MDIEHMS.ActiveMdiChild
        F.TxtIPANo.Text = "P19A1"
        F.BtnSearch.PerformClick()
        ' Mono's preview window has a ToolBar; its first button is the printer.
        Dim Page As String = PageText(PrintedJob(Sub()
                                             ' The preview dialog shows during the print action,
                                             ' so its handler is nested inside the OK-answering
                                             ' block that PrintedJob sets up.
                                             Using Answer(Of PrintPreviewDialog)(Sub(D)
                                                                                     Dim Bar As ToolBar = D.Controls.OfType(Of ToolBar).First
                                                                                     ' OnButtonClick is protected, so it is invoked by
                                                                                     ' reflection with the first button's event
                                                                                     ' arguments, as a click on that button would be.
                                                                                     GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bar, {New ToolBarButtonClickEventArgs(Bar.Buttons(0))})
                                                                                     D.Close()
                                                                                 End Sub)
                                                 F.BtnPrint.PerformClick()
                                             End Using
                                         End Sub))
        Assert.Contains("DISCHARGE CARD", Page)
        Assert.Contains("Name: P19 PATIENT  P19 KIN", Page)
        F.Close()
    End Sub

    <Fact>
    Public Sub SubsidyFreeReportPreviewsItsLandscapePage()
        SignIn()
        Forms.MDIEHMS.TSMSubsidyFreeReport.PerformClick()
        Dim F As SubsidyFreeReport = Forms.MDIEHMS.ActiveMdiChild
        F.BtnGenerateReport.PerformClick()
        Dim Pages As Drawing.Printing.PreviewPageInfo() = PreviewPages(Sub() F.BtnPrintPreview.PerformClick())
        ' The page is wider than it is tall, which means landscape.
        Assert.True(Pages(0).PhysicalSize.Width > Pages(0).PhysicalSize.Height)
        F.Close()
    End Sub

    ''' <summary>The Billing Cash Report of the day, as EHMSADMIN opens it from MDIEHMS and generates it.</summary>
    Private Function BillingCashReportOf(ByVal day As Date) As BillingCashReport
        SignIn()
        Forms.MDIEHMS.ToolStripMenuItem1.PerformClick()
        Dim F As BillingCashReport = Forms.MDIEHMS.ActiveMdiChild
        ' The same day at both ends of the range gives a one-day report.
        F.DTP1.Value = day : F.DTP2.Value = day
        F.BtnGenerateReport.PerformClick()
        Return F
    End Function

    <Fact>
    Public Sub BillingCashReportPreviewsItsPageAfterAPrint()
        Dim F As BillingCashReport = BillingCashReportOf(#5/1/2048#)
        ' The job returned here is not checked; this print only has to happen before the preview.
        PrintedJob(Sub() F.BtnPrint.PerformClick())
        ' The preview that follows a print must still lay out exactly one page.
        Assert.Equal(1, PreviewPages(Sub() F.BtnPrintPreview.PerformClick()).Length)
        F.Close()
    End Sub

    <Fact>
    Public Sub BillingCashReportPrintsTheNegativeNetOfADayOfRefundsInWords()
        ' One refund row, timed 15:00 on 2048-06-01, inside the one-day report of that date; the
        ' page must give the day's net as "Minus Four Hundred" in words.
        Exec(ConSNC, "DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='P19R' INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,REFUND_AMOUNT,REFUND_HEAD_CODE,DATE,CASHIER_CODE,BILL_MODE,REFUND_MODE) " &
             "VALUES('P19R','P19',1000,400,1,'2048-06-01 15:00','1','REFUND','PC001')")
        Dim F As BillingCashReport = BillingCashReportOf(#6/1/2048#)
        Assert.Contains("Rs. Minus Four Hundred Only", PageText(PrintedJob(Sub() F.BtnPrint.PerformClick())))
        F.Close()
    End Sub

    ''' <summary>The page that print writes holds the texts; then preview shows its page and print writes again.</summary>
    Private Sub PrintsThenPreviewsAndPrintsAgain(ByVal print As Action, ByVal preview As Action, ByVal ParamArray texts As String())
        Dim Page As String = PageText(PrintedJob(print))
        For Each T As String In texts
            Assert.Contains(T, Page)
        Next
        ' After printing, the preview must lay out exactly one page.
        Assert.Equal(1, PreviewPages(preview).Length)
        ' The second print must write a new job, because PrintedJob ignores files that were
        ' already there, the first job among them.
        Assert.NotNull(PrintedJob(print))
    End Sub

    ' A donation of the seed's company, centre and district on a day of its own.
    Private Sub Donation()
        ' These settings match the inserted donation's COMPANY_CODE and DONATION_CENTRE of '1', so
        ' the reports opened afterwards can find it.
        company_code = "1" : DonationCentreCode = "1" : ReceiptNoPrefixCode = "10"
        Exec(ConSydaraBen, "DELETE FROM SYDARA_DB WHERE ID_NO='P19' DELETE FROM DONATION_DB WHERE ID_NO='P19' " &
             "INSERT INTO SYDARA_DB(ID_NO,REG_DATE,NAME,DISTRICT,GROUP_TYPE,MOB_NO1) VALUES('P19','2048-04-01','P19 DONOR',1,'GENERAL','9000000001') " &
             "INSERT INTO DONATION_DB(ID_NO,DONATION_DATE,RECIEPT_NO,DONATOR_NAME,DONATE_TO,DONATION_HEAD,AMOUNT,DONATION_VIA,DONATION_CENTRE,COMPANY_CODE) " &
             "VALUES('P19','2048-04-01',94802,'P19 DONOR','GENERAL','GENERAL',750,'Cash','1','1')")
        Forms.AddressBookMDI.Show()
    End Sub

    <Fact>
    Public Sub DistrictWiseReportPrintsItsTotalThenPreviewsAndPrintsAgain()
        Donation()
        Forms.AddressBookMDI.DistrictWiseReportToolStripMenuItem.PerformClick()
        Dim F As DistrictWiseReport = Forms.AddressBookMDI.ActiveMdiChild
        ' 1 is the DISTRICT value of the donor inserted by Donation.
        F.Cmb_District.SelectedValue = 1
        F.DTP1.Value = #4/1/2048# : F.DTP2.Value = #4/1/2048#
        F.Btn_Donate.PerformClick()
        ' Button6 prints and Button4 previews; the total of 750 is the single donation's AMOUNT.
        PrintsThenPreviewsAndPrintsAgain(Sub() F.Button6.PerformClick(), Sub() F.Button4.PerformClick(), "Total  -", "Total Amount :    750")
        F.Close()
    End Sub

    <Fact>
    Public Sub HeadWiseReportPrintsItsTotalThenPreviewsAndPrintsAgain()
        Donation()
        Forms.AddressBookMDI.TSMHWR.PerformClick()
        Dim F As HeadWiseReport = Forms.AddressBookMDI.ActiveMdiChild
        F.DTP1.Value = #4/1/2048# : F.DTP2.Value = #4/1/2048#
        F.TSMExecute.PerformClick()
        PrintsThenPreviewsAndPrintsAgain(Sub() F.ToolStripButton4.PerformClick(), Sub() F.ToolStripButton3.PerformClick(), "TOTAL AMOUNT:")
        ' Landscape, picked in the page type box, previews a page wider than tall.
        F.CmbPageType.SelectedIndex = 1
        ' The preview is run again after the page type changes, and only its first page is
        ' checked.
        Dim Page As Drawing.Printing.PreviewPageInfo = PreviewPages(Sub() F.ToolStripButton3.PerformClick())(0)
        Assert.True(Page.PhysicalSize.Width > Page.PhysicalSize.Height)
        F.Close()
    End Sub
End Class
