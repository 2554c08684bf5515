''' <summary>
''' The rules that the jobs rest on: what each form refuses, the tax ID and money formats, the
''' client's default rate, and Fixed Rate projects.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Returns the message the form's ErrorProvider attached to the control. An empty string means
    ''' the control currently has no error.
    ''' </summary>
    Private Shared Function ErrorOf(ByVal main As ConsultPro.ConsultPro, ByVal c As Control) As String
        Return main.ErrorProvider.GetError(c)
    End Function

    <Fact>
    Public Sub EachFormRefusesToSaveWhatItsValidationRejects()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   ' On first start the company tab is selected. An empty company save sets an
                   ' error and keeps that tab in front.
                   main.btnSave.PerformClick()
                   Assert.Equal("Please provide a Company Name.", ErrorOf(main, main.txtCompanyName))
                   Assert.Same(main.TabPage5, main.Setup.SelectedTab)

                   main.Setup.SelectedTab = main.TabPage1
                   ' An empty list of message texts proves a refused save opens no message box:
                   ' problems are shown only through the ErrorProvider.
                   Assert.Empty(Ui.Answering(DialogResult.Yes, Sub() main.btnSaveClient.PerformClick()))
                   Assert.Equal("Please provide a Client Name.", ErrorOf(main, main.txtClientName))
                   RecordTests.SaveClient(main, "Acme", "")
                   ' A later valid save clears the error that the refused save left on the name
                   ' box.
                   Assert.Equal("", ErrorOf(main, main.txtClientName))

                   main.Setup.SelectedTab = main.TabPage3
                   ' Text that matches no list item is refused even though the combo is not empty.
                   ' The check is for an existing record, not for any text.
                   main.cboContactClient.Text = "Nobody"
                   Assert.Empty(Ui.Answering(DialogResult.Yes, Sub() main.btnContactSave.PerformClick()))
                   Assert.Equal("Please provide a First Name.", ErrorOf(main, main.txtFirstName))
                   Assert.Equal("Please provide a Last Name.", ErrorOf(main, main.txtLastName))
                   Assert.Equal("Please select a valid existing Client.  Clients can be entered on the Clients tab.", ErrorOf(main, main.cboContactClient))

                   main.Setup.SelectedTab = main.TabPage4
                   Assert.Empty(Ui.Answering(DialogResult.OK, Sub() main.btnSaveUser.PerformClick()))
                   Assert.Equal("Please provide a First Name.", ErrorOf(main, main.txtUserFirst))
                   Assert.Equal("Please provide a Last Name.", ErrorOf(main, main.txtUserLast))

                   main.Setup.SelectedTab = main.TabPage2
                   main.cboProjectClient.Text = "Nobody"
                   main.cboContact.Text = "Nobody"
                   main.cboProjectUser.Text = "Nobody"
                   Assert.Empty(Ui.Answering(DialogResult.Yes, Sub() main.btnSaveProject.PerformClick()))
                   Assert.Equal("Please provide a Project Name.", ErrorOf(main, main.txtProjectName))
                   Assert.Equal("Please select a valid existing Client.  Clients can be entered on the Clients tab.", ErrorOf(main, main.cboProjectClient))
                   Assert.Equal("Please select a valid existing Contact.  Contacts can be entered on the Contacts tab.", ErrorOf(main, main.cboContact))
                   Assert.Equal("Please select a valid existing Consultant.  Consultants can be entered on the Consultants tab.", ErrorOf(main, main.cboProjectUser))

                   main.Setup.SelectedTab = main.TabPage6
                   main.cboBillingUser.Text = "Nobody"
                   ' All four errors are set by one click, so validation reports every bad field
                   ' rather than stopping at the first.
                   Assert.Empty(Ui.Answering(DialogResult.Yes, Sub() main.btnBillingSave.PerformClick()))
                   Assert.Equal("Please provide a Billing Description.", ErrorOf(main, main.txtBillingDescription))
                   Assert.Equal("Please select a valid existing project. Projects can be entered on the Projects tab.", ErrorOf(main, main.cboBillingProject))
                   Assert.Equal("Please provide the number of hours to bill.", ErrorOf(main, main.txtBillingHours))
                   Assert.Equal("Please select a valid existing Consultant.  Consultants can be entered on the Consultants tab.", ErrorOf(main, main.cboBillingUser))
                   ' Hours that are present but not numeric get a different message from missing
                   ' hours. The billed-item list still holds only "<new>", so nothing was saved.
                   main.txtBillingHours.Text = "two"
                   main.btnBillingSave.PerformClick()
                   Assert.Equal("Please only enter numeric Billing Hours.", ErrorOf(main, main.txtBillingHours))
                   Assert.Equal({"<new>"}, Ui.Items(main.cboBilledItem))

                   main.Setup.SelectedTab = main.TabPage7
                   main.cboReportingClients.Text = "Nobody"
                   ' Save Report and Run Report apply the same three checks. The absence of any
                   ' .html file in the working folder shows that a refused run writes no report.
                   For Each button As Button In {main.btnSaveReport, main.btnRunReport}
                       Assert.Empty(Ui.Answering(DialogResult.OK, Sub() button.PerformClick()))
                       Assert.Equal("Please provide a Report Name.", ErrorOf(main, main.txtReportName))
                       Assert.Equal("Please select a valid existing Client.  Clients can be entered on the Clients tab.", ErrorOf(main, main.cboReportingClients))
                       Assert.Equal("Please select a valid existing Project.  Projects can be entered on the Projects tab.", ErrorOf(main, main.cboReportingProject))
                   Next
                   Assert.Equal({"<new>"}, Ui.Items(main.cboSavedReports))
                   Assert.Empty(Directory.GetFiles(".", "*.html"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TaxIdAndMoneyAreFormattedOrRefused()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   main.Setup.SelectedTab = main.TabPage1
                   ' Each pair is input and expected text. Nine bare digits gain a hyphen after
                   ' the second digit, while shorter or already-hyphenated input is left exactly
                   ' as typed.
                   For Each pair As String() In {New String() {"123456789", "12-3456789"}, New String() {"12-345", "12-345"}, New String() {"123", "123"}}
                       main.txtClientTaxID.Text = pair(0)
                       ' Calls the protected OnLostFocus, which raises LostFocus as though the
                       ' user had tabbed away. The formatting runs in that handler.
                       Ui.Raise(main.txtClientTaxID, "OnLostFocus")
                       Assert.Equal(pair(1), main.txtClientTaxID.Text)
                   Next

                   For Each money As TextBox In {main.txtDefaultRate, main.txtEstimate}
                       ' A whole number gains "$" and two decimals. Input that already has "$", a
                       ' thousands separator and one decimal is padded to two decimals, with no
                       ' message box.
                       For Each pair As String() In {New String() {"85", "$85.00"}, New String() {"$1,250.5", "$1,250.50"}}
                           money.Text = pair(0)
                           Assert.Empty(Ui.Answering(DialogResult.OK, Sub() Ui.Raise(money, "OnLostFocus")))
                           Assert.Equal(pair(1), money.Text)
                       Next
                       ' A plain decimal without "$" is refused. The box keeps the typed text and
                       ' a message names the field, which the pattern accepts for either box.
                       money.Text = "85.5"
                       Dim said As List(Of String) = Ui.Answering(DialogResult.OK, Sub() Ui.Raise(money, "OnLostFocus"))
                       Assert.Matches("^Please enter the (hourly rate|Estimate) as a number.$", said.Single())
                       Assert.Equal("85.5", money.Text)
                       ' The rejected text is emptied so that it does not stay in this box after
                       ' the loop.
                       money.Text = ""
                   Next

                   main.txtBillingHours.Text = "1.5"
                   Ui.Raise(main.txtBillingHours, "OnLostFocus")
                   ' Leaving the hours box pads a number to two decimals: 1.5 becomes "1.50".
                   Assert.Equal("1.50", main.txtBillingHours.Text)
                   main.txtBillingHours.Text = "lots"
                   ' This wording differs from the save-time message for non-numeric hours checked
                   ' in the validation test above.
                   Assert.Equal("Please enter a numeric value for Billing Hours.", Ui.Answering(DialogResult.OK, Sub() Ui.Raise(main.txtBillingHours, "OnLostFocus")).Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub ClientsDefaultRateFillsOnlyAnEmptyProjectRate()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   RecordTests.SaveClient(main, "Acme", "$85.00")
                   RecordTests.SaveClient(main, "Bolt", "$60.00")
                   main.Setup.SelectedTab = main.TabPage2
                   ' Picking the first client copies its default rate into the empty project rate.
                   ' After a rate has been typed, picking the second client leaves that rate
                   ' unchanged.
                   Ui.Pick(main.cboProjectClient, "Acme")
                   Assert.Equal("$85.00", main.txtHourlyRate.Text)
                   main.txtHourlyRate.Text = "$90.00"
                   Ui.Pick(main.cboProjectClient, "Bolt")
                   Assert.Equal("$90.00", main.txtHourlyRate.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FixedRateProjectNeedsAnEstimateAndBillsIt()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   RecordTests.SaveClient(main, "Acme", "85")
                   main.Setup.SelectedTab = main.TabPage2
                   main.txtProjectName.Text = "Launch"
                   Ui.Pick(main.cboProjectClient, "Acme")
                   main.txtProjectType.SelectedItem = "Fixed Rate"
                   ' Choosing Fixed Rate disables the hourly rate box.
                   Assert.False(main.txtHourlyRate.Enabled)
                   ' Both an empty estimate and a zero estimate are refused with the same error,
                   ' and no message box opens.
                   For Each estimate As String In {"", "$0.00"}
                       main.txtEstimate.Text = estimate
                       Assert.Empty(Ui.Answering(DialogResult.No, Sub() main.btnSaveProject.PerformClick()))
                       Assert.Equal("Please enter the estimate for this Fixed Rate Project.", ErrorOf(main, main.txtEstimate))
                   Next
                   main.txtEstimate.Text = "$500.00"
                   Ui.Answering(DialogResult.No, Sub() main.btnSaveProject.PerformClick())
                   Ui.Pick(main.cboProject, "Launch")
                   Assert.Equal("Fixed Rate", main.txtProjectType.Text)
                   Assert.Equal("$500.00", main.txtEstimate.Text)
                   main.txtProjectType.SelectedItem = "Hourly"
                   ' Switching the type back to Hourly enables the rate box again.
                   Assert.True(main.txtHourlyRate.Enabled)

                   ' The item date uses the current culture's short format, which CDate in
                   ' SaveItem parses back.
                   RecordTests.SaveItem(main, "Kickoff", "Launch", "3", Today.ToShortDateString(), "")
                   InvoiceTests.Define(main, "Launch", "Acme", "Launch")
                   main.chkMarkPaid.Checked = True
                   Dim html As String = File.ReadAllText(InvoiceTests.Generate(main))
                   ' The rate column shows n/a, and the client's $85.00 never appears. The fees
                   ' equal the 500 estimate rather than 3 hours × 85 = 255. The whitespace allowed
                   ' inside the amount tolerates the markup around it.
                   Assert.Matches("'>\s*n/a\s*</span>", html)
                   Assert.DoesNotContain("$85.00", html)
                   Assert.Matches("(?s)Fees for this billing period:.*\$\s*500\s*\.00", html)
                   ' The contact line is absent, because this project was saved without a contact.
                   Assert.DoesNotContain("Your contact is:", html)
                   Ui.Pick(main.cboBilledItem, "Kickoff")
                   ' Marking paid while generating sets the item's paid flag but leaves its billed
                   ' flag unset.
                   Assert.True(main.chkPaid.Checked)
                   Assert.False(main.chkBilled.Checked)
               End Sub)
    End Sub
End Class
