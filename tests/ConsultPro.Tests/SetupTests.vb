''' <summary>
''' The company setup and first start, and the File menu's New items.
''' </summary>
Public Class SetupTests

    <Fact>
    Public Sub FirstStartSavesTheCompanyWithItsLogoAndShowsItAgain()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   ' A first start opens on the company tab alongside the getting-started window,
                   ' whose text begins with the welcome line and ends with a line feed.
                   Assert.Same(main.TabPage5, main.Setup.SelectedTab)
                   Dim tips As String = Ui.OpenForm(Of GetStarted)().RichTextBox1.Text
                   Assert.StartsWith("Welcome to ConsultPro!", tips)
                   Assert.EndsWith("tab." & vbLf, tips)

                   ' The 300 × 200 image is written to the working folder. Its width is read back
                   ' later to prove that the logo was loaded from the file.
                   Using logo As New Bitmap(300, 200)
                       logo.Save("logo.png", Imaging.ImageFormat.Png)
                   End Using
                   main.txtCompanyName.Text = "Lee Consulting"
                   main.txtAddress1.Text = "1 Main St"
                   main.txtZip.Text = "02110"
                   main.txtLogo.Text = "logo.png"
                   ' Saving the company shows the logo zoomed and moves on to the Clients tab.
                   Ui.ClosesTheDatabase(Sub() main.btnSave.PerformClick())
                   Assert.Equal(PictureBoxSizeMode.Zoom, main.pbLogo.SizeMode)
                   Assert.Same(main.TabPage1, main.Setup.SelectedTab)

                   ' A second main window reads the saved company back. Because a company now
                   ' exists, it opens on the Clients tab, and the single getting-started window
                   ' shows that no second one was opened.
                   Dim again As New ConsultPro.ConsultPro
                   again.Show()
                   Assert.Equal("Lee Consulting", again.txtCompanyName.Text)
                   Assert.Equal("02110", again.txtZip.Text)
                   Assert.Equal("logo.png", again.txtLogo.Text)
                   Assert.Equal(300, again.pbLogo.Image.Width)
                   Assert.Same(again.TabPage1, again.Setup.SelectedTab)
                   Assert.Single(Application.OpenForms.OfType(Of GetStarted))
               End Sub)
    End Sub

    <Fact>
    Public Sub FileMenuNewItemsClearTheirTabs()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   RecordTests.SaveClient(main, "Acme", "85")
                   RecordTests.SaveConsultant(main, "Bob", "Ray")
                   RecordTests.SaveProject(main, "Audit", "Acme", Nothing)
                   RecordTests.SaveItem(main, "Review", "Audit", "2", "12/1/2026", "")
                   Ui.Pick(main.cboClients, "Acme")
                   Ui.Pick(main.cboSelectUser, "Ray, Bob")
                   Ui.Pick(main.cboProject, "Audit")
                   Ui.Pick(main.cboBilledItem, "Review")
                   main.txtFirstName.Text = "Ann"
                   main.txtReportName.Text = "Monthly"

                   ' Each tuple holds a menu item, the tab it must select and a text box it must
                   ' blank. The records loaded and the text typed above make every box non-empty
                   ' first, so each clear can be seen.
                   Dim cases As New List(Of Tuple(Of MenuItem, TabPage, TextBox)) From {
                       Tuple.Create(main.mnuNewClient, main.TabPage1, main.txtClientName),
                       Tuple.Create(main.mnuNewProject, main.TabPage2, main.txtProjectName),
                       Tuple.Create(main.mnuNewBilling, main.TabPage6, main.txtBillingDescription),
                       Tuple.Create(main.mnuNewReport, main.TabPage7, main.txtReportName),
                       Tuple.Create(main.mnuNewContact, main.TabPage3, main.txtFirstName),
                       Tuple.Create(main.mnuNewUser, main.TabPage4, main.txtUserFirst)}
                   For Each c As Tuple(Of MenuItem, TabPage, TextBox) In cases
                       Assert.NotEqual("", c.Item3.Text)
                       c.Item1.PerformClick()
                       Assert.Same(c.Item2, main.Setup.SelectedTab)
                       Assert.Equal("", c.Item3.Text)
                   Next
                   ' New Billing also blanks the billing label, and New Client blanks the client
                   ' ID label.
                   Assert.Equal("", main.lblBilling.Text)
                   Assert.Equal("", main.ClientID.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileNewLeavesEveryListEmptyAndUnselectedForTheSamePickAgain()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   main.Setup.SelectedTab = main.TabPage1
                   main.txtClientName.Text = "Globex"
                   Ui.Pick(main.txtClientStatus, "Active")
                   ' The first client is saved with Yes, which keeps it loaded. New Client must
                   ' then leave the status list unselected so that picking "Active" again
                   ' registers: both rows must read Active.
                   Ui.Answering(DialogResult.Yes, Sub() main.btnSaveClient.PerformClick())
                   main.mnuNewClient.PerformClick()
                   main.txtClientName.Text = "Initech"
                   Ui.Pick(main.txtClientStatus, "Active")
                   Ui.Answering(DialogResult.No, Sub() main.btnSaveClient.PerformClick())
                   Assert.Equal({"Active", "Active"}, Ui.Sql("select Status from Clients order by ClientID"))

                   RecordTests.SaveConsultant(main, "Ann", "Lee")
                   main.Setup.SelectedTab = main.TabPage2
                   main.txtProjectName.Text = "Website"
                   Ui.Pick(main.txtProjectType, "Hourly")
                   Ui.Pick(main.cboProjectClient, "Globex")
                   Ui.Pick(main.cboProjectUser, "Ann Lee")
                   Ui.Answering(DialogResult.Yes, Sub() main.btnSaveProject.PerformClick())
                   main.mnuNewProject.PerformClick()
                   ' New Project blanks the consultant combo, so the second project is saved with
                   ' no consultant, and both rows must keep the Hourly type that was picked again.
                   Assert.Equal("", main.cboProjectUser.Text)
                   main.txtProjectName.Text = "Mobile"
                   Ui.Pick(main.txtProjectType, "Hourly")
                   Ui.Pick(main.cboProjectClient, "Initech")
                   Ui.Answering(DialogResult.No, Sub() main.btnSaveProject.PerformClick())
                   Assert.Equal({"Hourly", "Hourly"}, Ui.Sql("select Type from Projects order by ProjectID"))

                   RecordTests.SaveItem(main, "Review", "Website", "1", "12/3/2026", "")
                   Ui.Pick(main.cboBilledItem, "Review")
                   ' New Billing after loading an item must reset the project list, so that
                   ' picking the same project again links the second item to it: the join returns
                   ' that project's name twice.
                   main.mnuNewBilling.PerformClick()
                   main.txtBillingDescription.Text = "Launch"
                   Ui.Pick(main.cboBillingProject, "Website")
                   main.txtBillingHours.Text = "2"
                   Ui.Answering(DialogResult.No, Sub() main.btnBillingSave.PerformClick())
                   Assert.Equal({"Website", "Website"}, Ui.Sql("select Name from BillableItems join Projects on BillableItems.ProjectID = Projects.ProjectID"))
               End Sub)
    End Sub
End Class
