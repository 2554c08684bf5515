''' <summary>
''' Invoice definitions, the invoices they write and the archive, as a user does them.
''' </summary>
Public Class InvoiceTests

    ''' <summary>
    ''' Acme (at $85) with project Audit run by Bob Ray; items on either side of the end of
    ''' November, each with a note of its own beside the project's, and one on another project.
    ''' </summary>
    Private Shared Function MakeAuditWork() As ConsultPro.ConsultPro
        ' Builds the shared fixture: company details, client Acme billed at 85 an hour, consultant
        ' Bob Ray, projects Audit and Other, and five billing items whose dates sit just inside
        ' and just outside a 11/25/2026 to 12/5/2026 window.
        Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
        main.txtCompanyName.Text = "Lee Consulting"
        main.txtCity.Text = "Boston"
        ' The company name saved here is what the invoice later shows as "Lee Consulting", so this
        ' save must come before any report is run.
        Ui.Answering(DialogResult.OK, Sub() main.btnSave.PerformClick())
        RecordTests.SaveClient(main, "Acme", "85")
        RecordTests.SaveConsultant(main, "Bob", "Ray")
        main.txtProjectNotes.Text = "project note"
        RecordTests.SaveProject(main, "Audit", "Acme", "Bob Ray")
        ' Other has no consultant and exists only so the Elsewhere item can prove that items of
        ' another project of the same client are left out.
        RecordTests.SaveProject(main, "Other", "Acme", Nothing)
        RecordTests.SaveItem(main, "Too early", "Audit", "1", "11/24/2026", "")
        RecordTests.SaveItem(main, "Review", "Audit", "2", "11/30/2026", "review note")
        RecordTests.SaveItem(main, "Draft", "Audit", "1.5", "12/1/2026", "draft note")
        RecordTests.SaveItem(main, "Too late", "Audit", "1", "12/6/2026", "")
        RecordTests.SaveItem(main, "Elsewhere", "Other", "4", "12/2/2026", "")
        Return main
    End Function

    ''' <summary>
    ''' Fills in the report tab the way a user would, by typing the name and picking client and then
    ''' project, since the project list depends on the chosen client.
    ''' </summary>
    Friend Shared Sub Define(ByVal main As ConsultPro.ConsultPro, ByVal name As String, ByVal client As String, ByVal project As String)
        main.Setup.SelectedTab = main.TabPage7
        main.txtReportName.Text = name
        Ui.Pick(main.cboReportingClients, client)
        Ui.Pick(main.cboReportingProject, project)
    End Sub

    Friend Shared Function Generate(ByVal main As ConsultPro.ConsultPro) As String
        Dim said As List(Of String) = Nothing
        ' The list collects the message box texts raised by the run, so the single expected text
        ' shows that validation passed and no error message appeared.
        Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnRunReport.PerformClick()))
        Assert.Equal("Your Invoice has been created.", said.Single())
        ' The file name is the report name, a dash and the date and time with slashes and colons
        ' removed, so the wildcard matches it and Single requires exactly one such file.
        Return Directory.GetFiles(".", main.txtReportName.Text & "-*.html").Single()
    End Function

    ''' <summary>The text of the file last handed on to be opened.</summary>
    Private Shared Function Opened() As String
        ' The open call returns without waiting, so this polls up to 50 times at 100 ms, about
        ' five seconds, for the opened file to appear.
        For wait As Integer = 1 To 50
            If File.Exists("opened.html") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim text As String = File.ReadAllText("opened.html")
        ' Deleting it means the next call sees only a file opened after this point.
        File.Delete("opened.html")
        Return text
    End Function

    <Fact>
    Public Sub InvoiceDefinitionIsSavedLoadedChangedAndDeleted()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   RecordTests.SaveClient(main, "Acme", "85")
                   RecordTests.SaveProject(main, "Audit", "Acme", Nothing)
                   Define(main, "Monthly", "Acme", "Audit")
                   main.cboDateRange.SelectedItem = "Last Month"
                   main.chkMarkInvoiced.Checked = True
                   Dim said As List(Of String) = Nothing
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnSaveReport.PerformClick()))
                   Assert.Equal("The report has been saved.", said.Single())
                   ' The assertion shows that saving reloads the tab and leaves the name box
                   ' empty.
                   Assert.Equal("", main.txtReportName.Text)

                   Ui.Pick(main.cboSavedReports, "Monthly")
                   Assert.Equal("Monthly", main.txtReportName.Text)
                   Assert.Equal("Acme", main.cboReportingClients.Text)
                   Assert.Equal("Audit", main.cboReportingProject.Text)
                   Assert.Equal("Last Month", main.cboDateRange.Text)
                   Assert.True(main.chkMarkInvoiced.Checked)
                   Assert.False(main.chkMarkPaid.Checked)

                   main.chkMarkPaid.Checked = True
                   Ui.Answering(DialogResult.OK, Sub() main.btnSaveReport.PerformClick())
                   ' Two entries, "<new>" and Monthly, show that saving a loaded report updates it
                   ' rather than adding a second copy.
                   Assert.Equal(2, main.cboSavedReports.Items.Count)
                   Ui.Pick(main.cboSavedReports, "Monthly")
                   Assert.True(main.chkMarkPaid.Checked)
                   Assert.Equal("Audit", main.cboReportingProject.Text)

                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnDeleteReport.PerformClick()))
                   Assert.Equal("The Report has been deleted.", said.Single())
                   ' After the delete only the blank "<new>" entry is left.
                   Assert.Equal({"<new>"}, Ui.Items(main.cboSavedReports))
               End Sub)
    End Sub

    <Fact>
    Public Sub DateRangesSetTheInvoiceDates()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   main.Setup.SelectedTab = main.TabPage7
                   Dim first As New Date(Today.Year, Today.Month, 1)
                   main.cboDateRange.SelectedItem = "This Month"
                   ' "This Month" runs from the first of the month to today.
                   Assert.Equal({first, Today}, {main.dtReportStart.Value.Date, main.dtReportEnd.Value.Date})
                   main.cboDateRange.SelectedItem = "Last Month"
                   ' "Last Month" ends the day before this month's first, so a first of 3/1 gives
                   ' 2/1 to the last day of February.
                   Assert.Equal({first.AddMonths(-1), first.AddDays(-1)}, {main.dtReportStart.Value.Date, main.dtReportEnd.Value.Date})
                   For Each range As String In {"All Not Previously Invoiced", "All"}
                       main.cboDateRange.SelectedItem = range
                       ' Both ranges go back 120 months from this month's first and end today; the
                       ' handler sets them the same way.
                       Assert.Equal({first.AddMonths(-120), Today}, {main.dtReportStart.Value.Date, main.dtReportEnd.Value.Date})
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub GenerateInvoiceWritesTheItemsOfTheDatesAndMarksThem()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = MakeAuditWork()
                   Define(main, "Acme Audit", "Acme", "Audit")
                   main.dtReportStart.Value = #11/25/2026#
                   main.dtReportEnd.Value = #12/5/2026#
                   main.chkMarkInvoiced.Checked = True
                   Dim invoice As String = Generate(main)

                   Dim html As String = File.ReadAllText(invoice)
                   Assert.Contains("Lee Consulting", html)
                   Assert.Contains("Your contact is:</i></b><br/>&nbsp;Bob Ray", html)
                   Assert.Contains("Review", html)
                   Assert.Contains("11/30/2026", html)
                   Assert.Contains("review note", html)
                   ' Review is 2 hours at 85, giving $170.00, and Draft is 1.5 hours at 85, giving
                   ' $127.50.
                   Assert.Contains("$170.00", html)
                   Assert.Contains("$127.50", html)
                   Assert.Contains("Draft", html)
                   Assert.Matches("'>\s*1\.5\s*</span>", html)
                   Assert.Contains("draft note", html)
                   ' Only each item's own note is printed, never the project's note.
                   Assert.DoesNotContain("project note", html)
                   ' Too early (11/24) and Too late (12/6) fall outside the chosen dates, and
                   ' Elsewhere belongs to the Other project.
                   Assert.DoesNotContain("Too early", html)
                   Assert.DoesNotContain("Too late", html)
                   Assert.DoesNotContain("Elsewhere", html)
                   Assert.Matches("Total Hours[^$]*>\s*3.5\s*<", html)
                   ' Hours add to 2 + 1.5 = 3.5, and fees to 170 + 127.50 = 297.50.
                   Assert.Matches("(?s)Fees for this billing period:.*\$\s*297\.50", html)

                   ' The archive lists the invoice under its file name without ".html".
                   Assert.Equal({Path.GetFileNameWithoutExtension(invoice)}, Ui.Items(main.cboInvoice))
                   Assert.Equal(html, Opened())

                   Ui.Pick(main.cboBilledItem, "Review")
                   ' With Mark Invoiced checked, items inside the range are flagged as billed,
                   ' while Paid stays off because Mark Paid was not checked.
                   Assert.True(main.chkBilled.Checked)
                   Assert.False(main.chkPaid.Checked)
                   Ui.Pick(main.cboBilledItem, "Too late")
                   ' Items outside the range keep their billed flag off.
                   Assert.False(main.chkBilled.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub ArchiveViewOpensTheChosenInvoice()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = MakeAuditWork()
                   Define(main, "Acme Audit", "Acme", "Audit")
                   Dim invoice As String = Generate(main)
                   ' Consumes the file opened by the run itself, so the next check sees only the
                   ' one opened from the archive.
                   Opened()

                   main.Setup.SelectedTab = main.TabPage8
                   main.cboInvoice.SelectedIndex = 0
                   main.btnInvoiceView.PerformClick()
                   Assert.Equal(File.ReadAllText(invoice), Opened())
               End Sub)
    End Sub
End Class
