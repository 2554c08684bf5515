''' <summary>
''' The tabs that keep records: each is filled, saved, picked again, changed and deleted as a user
''' does it in the main window.
''' </summary>
Public Class RecordTests

    ''' <summary>
    ''' Saves a client as a user would on the Clients tab. Picking "&lt;new&gt;" first means the
    ''' fields describe a fresh client rather than the one shown before. An empty rate string saves
    ''' no default rate. Answering No to the "continue working with this Client data?" question
    ''' declines to keep the saved client loaded.
    ''' </summary>
    Friend Shared Sub SaveClient(ByVal main As ConsultPro.ConsultPro, ByVal name As String, ByVal rate As String)
        main.Setup.SelectedTab = main.TabPage1
        Ui.Pick(main.cboClients, "<new>")
        main.txtClientName.Text = name
        main.txtDefaultRate.Text = rate
        Ui.Answering(DialogResult.No, Sub() main.btnSaveClient.PerformClick())
    End Sub

    ''' <summary>
    ''' Fills only the two name boxes, so any other consultant field the caller set beforehand, such
    ''' as type or status, is saved as it stands. The Consultants tab confirms its save with an OK
    ''' box rather than a Yes/No question.
    ''' </summary>
    Friend Shared Sub SaveConsultant(ByVal main As ConsultPro.ConsultPro, ByVal first As String, ByVal last As String)
        main.Setup.SelectedTab = main.TabPage4
        main.txtUserFirst.Text = first
        main.txtUserLast.Text = last
        Ui.Answering(DialogResult.OK, Sub() main.btnSaveUser.PerformClick())
    End Sub

    ''' <summary>
    ''' The type is always Hourly here. When consultant is Nothing, the consultant combo is left
    ''' untouched, so the project is saved with whatever that combo already shows.
    ''' </summary>
    Friend Shared Sub SaveProject(ByVal main As ConsultPro.ConsultPro, ByVal name As String, ByVal client As String, ByVal consultant As String)
        main.Setup.SelectedTab = main.TabPage2
        Ui.Pick(main.cboProject, "<new>")
        main.txtProjectName.Text = name
        main.txtProjectType.Text = "Hourly"
        Ui.Pick(main.cboProjectClient, client)
        If consultant IsNot Nothing Then Ui.Pick(main.cboProjectUser, consultant)
        Ui.Answering(DialogResult.No, Sub() main.btnSaveProject.PerformClick())
    End Sub

    ''' <summary>
    ''' Hours stay text so that the form's own numeric check runs on them. The same date goes into
    ''' both the work-performed and billing-date pickers.
    ''' </summary>
    Friend Shared Sub SaveItem(ByVal main As ConsultPro.ConsultPro, ByVal description As String, ByVal project As String, ByVal hours As String, ByVal worked As String, ByVal notes As String)
        main.Setup.SelectedTab = main.TabPage6
        Ui.Pick(main.cboBilledItem, "<new>")
        main.txtBillingDescription.Text = description
        Ui.Pick(main.cboBillingProject, project)
        main.txtBillingHours.Text = hours
        ' CDate parses with the thread's culture, so the month and day order of the caller's
        ' string must match that culture.
        main.dtBillingWorkPerf.Value = CDate(worked)
        main.dtBillingDate.Value = CDate(worked)
        main.txtBillingNotes.Text = notes
        Ui.Answering(DialogResult.No, Sub() main.btnBillingSave.PerformClick())
    End Sub

    <Fact>
    Public Sub ClientIsSavedLoadedChangedAndDeleted()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   main.Setup.SelectedTab = main.TabPage1
                   main.txtClientName.Text = "Acme"
                   main.txtClientCity.Text = "Boston"
                   main.txtClientTaxID.Text = "12-3456789"
                   main.txtDefaultRate.Text = "$85.00"
                   Dim said As List(Of String) = Nothing
                   ' The first save is wrapped so that it also proves no database connection is
                   ' left open afterwards. Answering Yes keeps the saved client loaded for the
                   ' changes below.
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.Yes, Sub() main.btnSaveClient.PerformClick()))
                   Assert.Equal("The Client has been updated.  Continue working with this Client data?", said.Single())
                   ' The list always starts with the "<new>" entry, so subtracting one counts the
                   ' saved clients: exactly one after this save.
                   Assert.Equal(1, main.cboClients.Items.Count - 1)

                   ' Blanking the form through "<new>" before picking the client back ensures the
                   ' checks below see values loaded from the database, not text left over from
                   ' typing.
                   Ui.Pick(main.cboClients, "<new>")
                   Assert.Equal("", main.txtClientName.Text)
                   Ui.Pick(main.cboClients, "Acme")
                   Assert.Equal("Boston", main.txtClientCity.Text)
                   Assert.Equal("12-3456789", main.txtClientTaxID.Text)
                   Assert.Equal("$85.00", main.txtDefaultRate.Text)

                   main.txtClientCity.Text = "Salem"
                   Ui.Answering(DialogResult.Yes, Sub() main.btnSaveClient.PerformClick())
                   ' The count is still "<new>" plus one, so resaving a loaded client updates it
                   ' in place rather than adding a second entry.
                   Assert.Equal(2, main.cboClients.Items.Count)
                   Ui.Pick(main.cboClients, "Acme")
                   Assert.Equal("Salem", main.txtClientCity.Text)
                   ' A client save also refills the Projects tab's client list, so the new client
                   ' can be picked there at once.
                   Assert.Contains("Acme", Ui.Items(main.cboProjectClient))

                   ' Delete first asks for confirmation and then reports the result. OK answers
                   ' both boxes, and the list falls back to the lone "<new>" entry.
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnDelete.PerformClick()))
                   Assert.Equal({"Are you sure you want to delete Acme?", "The Client has been deleted."}, said)
                   Assert.Equal({"<new>"}, Ui.Items(main.cboClients))
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactIsSavedWithItsClientLoadedChangedAndDeleted()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   ' The contact's client must already exist, because the contact form refuses a
                   ' client name that is not in its list.
                   SaveClient(main, "Acme", "")
                   main.Setup.SelectedTab = main.TabPage3
                   main.txtFirstName.Text = "Ann"
                   main.txtLastName.Text = "Lee"
                   main.txtWorkPhoneAC.Text = "617"
                   main.txtWorkPhone123.Text = "555"
                   main.txtWorkPhone4567.Text = "0100"
                   Ui.Pick(main.cboContactClient, "Acme")
                   ' Answering No leaves the form blank, which the empty first name checked next
                   ' confirms.
                   Ui.ClosesTheDatabase(Sub() Ui.Answering(DialogResult.No, Sub() main.btnContactSave.PerformClick()))
                   Assert.Equal("", main.txtFirstName.Text)

                   ' The picker lists contacts as "Last, First", while the project's contact list
                   ' shows "First Last". One save has to feed both lists.
                   Ui.Pick(main.cboContactSelect, "Lee, Ann")
                   Assert.Equal("0100", main.txtWorkPhone4567.Text)
                   Assert.Equal("Acme", main.cboContactClient.Text)
                   Assert.Contains("Ann Lee", Ui.Items(main.cboContact))

                   main.txtContactCity.Text = "Salem"
                   Ui.Answering(DialogResult.Yes, Sub() main.btnContactSave.PerformClick())
                   ' With the contact loaded and the answer Yes, the save updates the contact: the
                   ' list holds "<new>" plus one entry.
                   Assert.Equal(2, main.cboContactSelect.Items.Count)
                   Ui.Pick(main.cboContactSelect, "Lee, Ann")
                   Assert.Equal("Salem", main.txtContactCity.Text)

                   Dim said As List(Of String) = Nothing
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnContactDelete.PerformClick()))
                   ' Single() proves that deleting a contact shows only the result box, with no
                   ' confirmation question first.
                   Assert.Equal("The Contact has been deleted.", said.Single())
                   Assert.Equal({"<new>"}, Ui.Items(main.cboContactSelect))
               End Sub)
    End Sub

    <Fact>
    Public Sub ConsultantIsSavedLoadedChangedAndDeleted()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   ' Type and status are set before the helper, which fills only the names. The
                   ' unchecked status is read back later to prove a false flag survives the round
                   ' trip.
                   main.Setup.SelectedTab = main.TabPage4
                   main.txtUserType.Text = "Admin"
                   main.chkStatus.Checked = False
                   SaveConsultant(main, "Bob", "Ray")
                   ' A saved consultant appears as "First Last" in both the billing and project
                   ' consultant lists, whereas the consultant picker lists "Last, First".
                   Assert.Contains("Bob Ray", Ui.Items(main.cboBillingUser))
                   Assert.Contains("Bob Ray", Ui.Items(main.cboProjectUser))

                   Ui.Pick(main.cboSelectUser, "Ray, Bob")
                   Assert.Equal("Bob", main.txtUserFirst.Text)
                   Assert.False(main.chkStatus.Checked)
                   main.txtUserMiddle.Text = "T"
                   ' With a consultant loaded, the OK-confirmed save is an update, so the count
                   ' stays at "<new>" plus one.
                   Ui.ClosesTheDatabase(Sub() Ui.Answering(DialogResult.OK, Sub() main.btnSaveUser.PerformClick()))
                   Assert.Equal(2, main.cboSelectUser.Items.Count)
                   Ui.Pick(main.cboSelectUser, "Ray, Bob")
                   Assert.Equal("T", main.txtUserMiddle.Text)

                   Dim said As List(Of String) = Nothing
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnUserDelete.PerformClick()))
                   Assert.Equal("The user has been deleted.", said.Single())
                   Assert.Equal({"<new>"}, Ui.Items(main.cboSelectUser))
               End Sub)
    End Sub

    <Fact>
    Public Sub ProjectIsSavedWithClientContactAndConsultantLoadedChangedAndDeleted()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   ' Two clients are saved so that choosing the second one proves the project
                   ' keeps the client actually picked, not just the first in the list.
                   SaveClient(main, "Acme", "85")
                   SaveClient(main, "Bolt", "")
                   SaveConsultant(main, "Bob", "Ray")
                   main.Setup.SelectedTab = main.TabPage3
                   main.txtFirstName.Text = "Ann"
                   main.txtLastName.Text = "Lee"
                   ' The contact is saved without a client, yet it still has to appear in the
                   ' project's contact list.
                   Ui.Answering(DialogResult.No, Sub() main.btnContactSave.PerformClick())

                   main.Setup.SelectedTab = main.TabPage2
                   main.txtProjectName.Text = "Audit"
                   main.txtProjectType.Text = "Hourly"
                   Ui.Pick(main.cboProjectClient, "Bolt")
                   Ui.Pick(main.cboContact, "Ann Lee")
                   Ui.Pick(main.cboProjectUser, "Bob Ray")
                   main.txtProjectStart.Value = #11/2/2026#
                   main.txtHourlyRate.Text = "$90.00"
                   main.txtProjectNotes.Text = "phase one"
                   ' A project save refills both the billing and reporting project lists, which is
                   ' what the next two checks rely on.
                   Ui.ClosesTheDatabase(Sub() Ui.Answering(DialogResult.No, Sub() main.btnSaveProject.PerformClick()))
                   Assert.Contains("Audit", Ui.Items(main.cboBillingProject))
                   Assert.Contains("Audit", Ui.Items(main.cboReportingProject))

                   Ui.Pick(main.cboProject, "Audit")
                   Assert.Equal("Bolt", main.cboProjectClient.Text)
                   Assert.Equal("Ann Lee", main.cboContact.Text)
                   Assert.Equal("Bob Ray", main.cboProjectUser.Text)
                   ' Only the date part is compared, because the picker's value may carry a time
                   ' of day.
                   Assert.Equal(#11/2/2026#, main.txtProjectStart.Value.Date)
                   Assert.Equal("$90.00", main.txtHourlyRate.Text)
                   Assert.Equal("phase one", main.txtProjectNotes.Text)

                   main.txtProjectNotes.Text = "phase two"
                   Ui.Answering(DialogResult.Yes, Sub() main.btnSaveProject.PerformClick())
                   Assert.Equal(2, main.cboProject.Items.Count)
                   Ui.Pick(main.cboProject, "Audit")
                   Assert.Equal("phase two", main.txtProjectNotes.Text)
                   ' The update must keep the client link as well as the changed notes.
                   Assert.Equal("Bolt", main.cboProjectClient.Text)

                   Dim said As List(Of String) = Nothing
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnProjectDelete.PerformClick()))
                   Assert.Equal("The Project has been deleted.", said.Single())
                   Assert.Equal({"<new>"}, Ui.Items(main.cboProject))
               End Sub)
    End Sub

    <Fact>
    Public Sub BilledItemKeepsFractionalHoursThroughSaveLoadChangeAndDelete()
        Ui.Run(Sub()
                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()
                   SaveClient(main, "Acme", "85")
                   ' Nothing leaves the consultant combo untouched, so no consultant is picked for
                   ' this project.
                   SaveProject(main, "Audit", "Acme", Nothing)
                   SaveItem(main, "Review", "Audit", "1.5", "12/3/2026", "first pass")

                   Ui.Pick(main.cboBilledItem, "Review")
                   Assert.Equal("Audit", main.cboBillingProject.Text)
                   ' Hours are compared as numbers, because leaving the hours box reformats the
                   ' text (for example "1.5" becomes "1.50"), so the shown text can differ from
                   ' what was typed.
                   Assert.Equal(1.5, CDbl(main.txtBillingHours.Text))
                   Assert.Equal(#12/3/2026#, main.dtBillingWorkPerf.Value.Date)
                   Assert.Equal("first pass", main.txtBillingNotes.Text)

                   main.txtBillingHours.Text = "2.25"
                   ' The paid flag changes together with the hours, so the update has to carry a
                   ' checkbox as well as text.
                   main.chkPaid.Checked = True
                   Ui.ClosesTheDatabase(Sub() Ui.Answering(DialogResult.Yes, Sub() main.btnBillingSave.PerformClick()))
                   Assert.Equal(2, main.cboBilledItem.Items.Count)
                   Ui.Pick(main.cboBilledItem, "Review")
                   ' The value 2.25 comes back exact, so quarter hours are kept rather than
                   ' rounded to one decimal or to whole hours.
                   Assert.Equal(2.25, CDbl(main.txtBillingHours.Text))
                   Assert.True(main.chkPaid.Checked)

                   Dim said As List(Of String) = Nothing
                   Ui.ClosesTheDatabase(Sub() said = Ui.Answering(DialogResult.OK, Sub() main.btnBillingDelete.PerformClick()))
                   Assert.Equal("The Billing Item has been deleted.", said.Single())
                   Assert.Equal({"<new>"}, Ui.Items(main.cboBilledItem))
               End Sub)
    End Sub
End Class
