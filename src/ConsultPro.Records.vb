' Moves records between the controls of the consulting form and Client, Project, Contact, Report
' and Billing objects, whose own methods fetch, save or delete the stored rows. Each tab pairs a
' visible name combo with a parallel IDs combo that holds the record keys in the same order, so an
' index chosen in one picks the key in the other. An ID label on each tab holds the key of the
' open record, and a blank label makes the save leave the key unset. Choosing "<new>" in a picker
' clears the tab, and any other entry loads that record. Save buttons validate first, write the
' controls into a fresh object, save it and then reload the affected lists, including dropdowns on
' other tabs. With Option Strict Off, combo items are compared with strings and text is assigned
' to typed properties by conversion at run time.
Option Strict Off
Option Explicit On
Imports System
Imports System.Windows.Forms

Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the report tab from the saved report whose key sits in cboSavedReportsIDs at the same
    ''' index as the name chosen in cboSavedReports. cboSavedReports must have a selection, because
    ''' index -1 is out of range for Items.Item. Project and client are found by key in their IDs
    ''' combos, and the index found there is copied to the visible combo. For example, key 42 found
    ''' at position 3 of the IDs list selects the fourth name.
    ''' </summary>
    Private Sub LoadReportInfo()
        Dim selectedReport As New Report

        selectedReport.ReportID = cboSavedReportsIDs.Items.Item(cboSavedReports.SelectedIndex)
        ' GetReportInfo fills the object from the key set just above, so the ID must be assigned
        ' before this call.
        selectedReport.GetReportInfo()

        txtReportName.Text = selectedReport.Name
        ' A zero project ID means the report has no project, so both combos are left with no
        ' selection instead of searching for key 0.
        If selectedReport.ProjectID = 0 Then
            cboReportingProjectIDs.SelectedItem = -1
            cboReportingProject.SelectedIndex = -1
        Else
            cboReportingProjectIDs.SelectedItem = selectedReport.ProjectID
            cboReportingProject.SelectedIndex = cboReportingProjectIDs.SelectedIndex
        End If

        ' Same zero-means-none rule for the report's client.
        If selectedReport.ClientID = 0 Then
            cboReportingClientsIDs.SelectedItem = -1
            cboReportingClients.SelectedIndex = -1
        Else
            cboReportingClientsIDs.SelectedItem = selectedReport.ClientID
            cboReportingClients.SelectedIndex = cboReportingClientsIDs.SelectedIndex
        End If

        cboDateRange.Text = selectedReport.DateRange

        dtReportStart.Text = selectedReport.StartDate

        dtReportEnd.Text = selectedReport.EndDate

        chkMarkInvoiced.Checked = selectedReport.MarkInvoiced
        chkMarkPaid.Checked = selectedReport.MarkPaid

        cboFormat.Text = selectedReport.Format

        ' The label keeps the loaded report's key, and SaveReportInfo copies it back into ReportID
        ' whenever the label is not blank.
        lblReportingID.Text = selectedReport.ReportID
    End Sub

    ''' <summary>
    ''' "&lt;new&gt;" is a sentinel entry in the client picker. Choosing it empties the client
    ''' fields for a fresh record, and any other entry loads that client. SelectedItem is compared
    ''' with the string at run time.
    ''' </summary>
    Private Sub cboClients_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClients.SelectionChangeCommitted
        If cboClients.SelectedItem = "<new>" Then
            ClearClients()
        Else
            LoadClientInfo()
        End If
    End Sub

    Private Sub btnSaveClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClient.Click
        ' Nothing is saved unless validation passes, so the ErrorProvider icons stay on the
        ' failing fields.
        If ValidateClientInfo() = True Then
            SaveClientInfo()
            ' Answering Yes reloads the list with False.
            If MsgBox("The Client has been updated.  Continue working with this Client data?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                LoadClients(False)
            Else
                LoadClients(True)
            End If
            ' The project, contact and report tabs keep their own client dropdowns, so they are
            ' reloaded after each save to show a new or renamed client.
            LoadProjectClients()
            LoadContactClients()
            LoadReportClients()
        End If
    End Sub

    ''' <summary>
    ''' Like every Validate function here, each check sets or clears its own ErrorProvider message,
    ''' and a passing check clears it with an empty string so a corrected field loses its icon. All
    ''' checks run even after one fails, so every bad field is flagged in one pass.
    ''' </summary>
    Private Function ValidateClientInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        ' Trim comes before Len, so a name made only of spaces counts as empty.
        If Len(Trim(txtClientName.Text)) = 0 Then
            ErrorProvider.SetError(txtClientName, "Please provide a Client Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtClientName, "")
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' A billing entry needs a description, a listed project and numeric hours. The consultant is
    ''' optional but must match a list entry when typed.
    ''' </summary>
    Private Function ValidateBillingInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        If Len(Trim(txtBillingDescription.Text)) = 0 Then
            ErrorProvider.SetError(txtBillingDescription, "Please provide a Billing Description.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtBillingDescription, "")
        End If

        ' The project combo is checked here and again below, and the later check sets the final
        ' message. Typed text that matches no entry passes this test but fails the index test,
        ' whose message then replaces this one.
        If Len(Trim(cboBillingProject.Text)) = 0 Then
            ErrorProvider.SetError(cboBillingProject, "Please provide a Billing Project.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(cboBillingProject, "")
        End If

        If Len(Trim(txtBillingHours.Text)) = 0 Then
            ErrorProvider.SetError(txtBillingHours, "Please provide the number of hours to bill.")
            ValidationPassed = False
        ElseIf Not IsNumeric(txtBillingHours.Text) Then
            ErrorProvider.SetError(txtBillingHours, "Please only enter numeric Billing Hours.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtBillingHours, "")
        End If

        ' A real project means an entry chosen from the list, that is SelectedIndex of 0 or more,
        ' not just any text in the box.
        If cboBillingProject.SelectedIndex >= 0 Then
            ErrorProvider.SetError(cboBillingProject, "")
        Else
            ErrorProvider.SetError(cboBillingProject, "Please select a valid existing project. Projects can be entered on the Projects tab.")
            ValidationPassed = False
        End If

        ' An empty consultant box clears any error, but typed text must match a list entry, that
        ' is SelectedIndex of 0 or more.
        If Len(cboBillingUser.Text) > 0 Then
            If cboBillingUser.SelectedIndex >= 0 Then
                ErrorProvider.SetError(cboBillingUser, "")
            Else
                ErrorProvider.SetError(cboBillingUser, "Please select a valid existing Consultant.  Consultants can be entered on the Consultants tab.")
                ValidationPassed = False
            End If
        Else
            ErrorProvider.SetError(cboBillingUser, "")
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' A consultant needs both a first and a last name. Spaces alone count as empty.
    ''' </summary>
    Private Function ValidateUserInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        If Len(Trim(txtUserFirst.Text)) = 0 Then
            ErrorProvider.SetError(txtUserFirst, "Please provide a First Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtUserFirst, "")
        End If

        If Len(Trim(txtUserLast.Text)) = 0 Then
            ErrorProvider.SetError(txtUserLast, "Please provide a Last Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtUserLast, "")
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' A contact needs first and last names. The client is optional but must be a listed entry when
    ''' any text is present.
    ''' </summary>
    Private Function ValidateContactInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        If Len(Trim(txtFirstName.Text)) = 0 Then
            ErrorProvider.SetError(txtFirstName, "Please provide a First Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtFirstName, "")
        End If

        If Len(Trim(txtLastName.Text)) = 0 Then
            ErrorProvider.SetError(txtLastName, "Please provide a Last Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtLastName, "")
        End If

        If Len(cboContactClient.Text) > 0 Then
            If cboContactClient.SelectedIndex >= 0 Then
                ErrorProvider.SetError(cboContactClient, "")
            Else
                ErrorProvider.SetError(cboContactClient, "Please select a valid existing Client.  Clients can be entered on the Clients tab.")
                ValidationPassed = False
            End If
        Else
            ErrorProvider.SetError(cboContactClient, "")
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' A project needs a name and a listed client. The contact and consultant are optional but must
    ''' match their lists when typed, and a Fixed Rate project also needs an estimate.
    ''' </summary>
    Private Function ValidateProjectInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        If Len(Trim(txtProjectName.Text)) = 0 Then
            ErrorProvider.SetError(txtProjectName, "Please provide a Project Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtProjectName, "")
        End If

        If Len(Trim(cboProjectClient.Text)) = 0 Then
            ErrorProvider.SetError(cboProjectClient, "Please provide a Project Client.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(cboProjectClient, "")
        End If


        ' For a Fixed Rate project, an empty estimate or exactly "$0.00" fails, while other text
        ' such as "$150.00" passes. For any other type the estimate error is cleared.
        If txtProjectType.Text = "Fixed Rate" And (Len(txtEstimate.Text) = 0 Or txtEstimate.Text = "$0.00") Then
            ErrorProvider.SetError(txtEstimate, "Please enter the estimate for this Fixed Rate Project.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtEstimate, "")
        End If

        ' This index test overwrites the client message set above. For example, empty text first
        ' gets "Please provide a Project Client.", and then the index test replaces it unless an
        ' entry is selected.
        If cboProjectClient.SelectedIndex >= 0 Then
            ErrorProvider.SetError(cboProjectClient, "")
        Else
            ErrorProvider.SetError(cboProjectClient, "Please select a valid existing Client.  Clients can be entered on the Clients tab.")
            ValidationPassed = False
        End If

        ' Contact and consultant follow the optional-but-listed rule: an empty box passes, and
        ' typed text passes only when it selects an entry.
        If Len(cboContact.Text) > 0 Then
            If cboContact.SelectedIndex >= 0 Then
                ErrorProvider.SetError(cboContact, "")
            Else
                ErrorProvider.SetError(cboContact, "Please select a valid existing Contact.  Contacts can be entered on the Contacts tab.")
                ValidationPassed = False
            End If
        Else
            ErrorProvider.SetError(cboContact, "")
        End If

        If Len(cboProjectUser.Text) > 0 Then
            If cboProjectUser.SelectedIndex >= 0 Then
                ErrorProvider.SetError(cboProjectUser, "")
            Else
                ErrorProvider.SetError(cboProjectUser, "Please select a valid existing Consultant.  Consultants can be entered on the Consultants tab.")
                ValidationPassed = False
            End If
        Else
            ErrorProvider.SetError(cboProjectUser, "")
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' A report needs a name, a client and a project. Both combos are checked for text and then for
    ''' a real selection, and the later message wins on each.
    ''' </summary>
    Private Function ValidateReportInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        If Len(Trim(txtReportName.Text)) = 0 Then
            ErrorProvider.SetError(txtReportName, "Please provide a Report Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtReportName, "")
        End If

        If Len(Trim(cboReportingClients.Text)) = 0 Then
            ErrorProvider.SetError(cboReportingClients, "Please select a Client.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(cboReportingClients, "")
        End If

        If Len(Trim(cboReportingProject.Text)) = 0 Then
            ErrorProvider.SetError(cboReportingProject, "Please select a Project.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(cboReportingProject, "")
        End If


        If cboReportingClients.SelectedIndex >= 0 Then
            ErrorProvider.SetError(cboReportingClients, "")
        Else
            ErrorProvider.SetError(cboReportingClients, "Please select a valid existing Client.  Clients can be entered on the Clients tab.")
            ValidationPassed = False
        End If

        If cboReportingProject.SelectedIndex >= 0 Then
            ErrorProvider.SetError(cboReportingProject, "")
        Else
            ErrorProvider.SetError(cboReportingProject, "Please select a valid existing Project.  Projects can be entered on the Projects tab.")
            ValidationPassed = False
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' Setup requires only a company name.
    ''' </summary>
    Private Function ValidateSetupInfo() As Boolean
        Dim ValidationPassed As Boolean
        ValidationPassed = True

        If Len(Trim(txtCompanyName.Text)) = 0 Then
            ErrorProvider.SetError(txtCompanyName, "Please provide a Company Name.")
            ValidationPassed = False
        Else
            ErrorProvider.SetError(txtCompanyName, "")
        End If

        Return ValidationPassed
    End Function

    ''' <summary>
    ''' Builds a Client from the client tab and saves it. A blank ClientID label leaves the key at
    ''' the object's default. Otherwise the trimmed label text becomes the key, and Convert.ToInt32
    ''' throws if that text is not a whole number.
    ''' </summary>
    Private Sub SaveClientInfo()
        Dim SavingClient As New Client
        If Len(ClientID.Text) > 0 Then
            SavingClient.ClientID = Convert.ToInt32(Trim(ClientID.Text))
        End If
        SavingClient.ClientName = txtClientName.Text
        SavingClient.Address1 = txtClientAddress1.Text
        SavingClient.Address2 = txtClientAddress2.Text
        SavingClient.Address3 = txtClientAddress3.Text
        SavingClient.City = txtClientCity.Text
        SavingClient.Zip = txtClientZip.Text
        SavingClient.State = txtClientState.Text
        SavingClient.Status = txtClientStatus.Text
        SavingClient.TaxID = txtClientTaxID.Text
        ' A blank default rate is replaced by zero in currency format and written back into the
        ' box, so the screen shows what is saved. For example, an empty box becomes "$0.00" under
        ' a US culture.
        If Len(txtDefaultRate.Text) = 0 Then
            txtDefaultRate.Text = Decimal.Zero.ToString("c")
        End If
        SavingClient.Defaultrate = txtDefaultRate.Text
        SavingClient.Notes = txtClientNotes.Text
        SavingClient.SaveClientInfo()
        ' The client list is reloaded here with False, and the calling button handler reloads it
        ' again with the argument chosen by the user's answer.
        LoadClients(False)
    End Sub

    ''' <summary>
    ''' Deletion needs OK in the confirmation box and a loaded client. A blank ClientID label means
    ''' no client was selected, so nothing is deleted.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Are you sure you want to delete " & Me.txtClientName.Text & "?", MsgBoxStyle.OKCancel) = MsgBoxResult.OK Then
            If Len(ClientID.Text) > 0 Then
                Dim DeletingClient As New Client

                DeletingClient.ClientID = Convert.ToInt32(Trim(ClientID.Text))
                DeletingClient.DeleteClient()
                MsgBox("The Client has been deleted.")
                LoadClients(True)
            Else
                MsgBox("You must first select a Client to delete.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the project chosen in cboProject by reading the key at the same index in
    ''' cboProjectIDs. ValidateProjectInfo blocks saving from this tab without a listed client, so
    ''' the client is selected directly. Contact and consultant treat ID 0 as none.
    ''' </summary>
    Private Sub LoadProjectInfo()
        Dim SelectedProject As New Project

        SelectedProject.ProjectID = cboProjectIDs.Items.Item(cboProject.SelectedIndex)
        SelectedProject.GetProjectInfo()


        txtProjectName.Text = SelectedProject.Name

        cboProjectClientIDs.SelectedItem = SelectedProject.ClientID
        cboProjectClient.SelectedIndex = cboProjectClientIDs.SelectedIndex

        If SelectedProject.ContactID = 0 Then
            cboContactIDs.SelectedItem = -1
            cboContact.SelectedIndex = -1

        Else
            cboContactIDs.SelectedItem = SelectedProject.ContactID
            cboContact.SelectedIndex = cboContactIDs.SelectedIndex
        End If
        txtProjectStart.Text = SelectedProject.StartDate
        txtProjectEnd.Text = SelectedProject.EndDate
        txtProjectType.Text = SelectedProject.Type
        ' Rates come back numeric and are shown as currency text, so 85 becomes "$85.00" under a
        ' US culture. This is the same text form that ValidateProjectInfo compares against
        ' "$0.00".
        txtHourlyRate.Text = CDec(SelectedProject.HourlyRate).ToString("c")
        txtEstimate.Text = CDec(SelectedProject.Estimate).ToString("c")

        If SelectedProject.UserID = 0 Then
            cboProjectUserIDs.SelectedItem = -1
            cboProjectUser.SelectedIndex = -1
        Else
            cboProjectUserIDs.SelectedItem = SelectedProject.UserID
            cboProjectUser.SelectedIndex = cboProjectUserIDs.SelectedIndex
        End If
        txtProjectNotes.Text = SelectedProject.Notes

        ' lblProject holds the loaded key, which SaveProjectInfo and btnProjectDelete_Click both
        ' read back.
        lblProject.Text = SelectedProject.ProjectID
    End Sub

    Private Sub btnSaveProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProject.Click
        ' After a valid save, the billing and report tabs reload their project dropdowns so the
        ' new or renamed project appears there.
        If ValidateProjectInfo() = True Then
            SaveProjectInfo()
            If MsgBox("The Project has been updated.  Continue working with this Project data?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                LoadProjects(False)
            Else
                LoadProjects(True)
            End If
            LoadBillingProjects()
            LoadReportProjects()
        End If
    End Sub

    ''' <summary>
    ''' Builds a Project from the project tab. The client, contact and consultant keys are read from
    ''' each IDs combo at the visible combo's index, and each is left at the object's default when
    ''' nothing is selected.
    ''' </summary>
    Private Sub SaveProjectInfo()
        Dim SavingProject As New Project

        If Len(lblProject.Text) > 0 Then
            SavingProject.ProjectID = Convert.ToInt32(Trim(lblProject.Text))
        End If

        SavingProject.Name = txtProjectName.Text
        If cboProjectClient.SelectedIndex >= 0 Then
            SavingProject.ClientID = cboProjectClientIDs.Items(cboProjectClient.SelectedIndex)
        End If

        If cboContact.SelectedIndex >= 0 Then
            SavingProject.ContactID = cboContactIDs.Items(cboContact.SelectedIndex)
        End If

        SavingProject.StartDate = txtProjectStart.Text
        SavingProject.EndDate = txtProjectEnd.Text
        SavingProject.Type = txtProjectType.Text
        ' Blank rate and estimate are replaced by zero currency text before saving, and the boxes
        ' show the value that was saved.
        If Len(txtHourlyRate.Text) = 0 Then
            txtHourlyRate.Text = Decimal.Zero.ToString("c")
        End If
        SavingProject.HourlyRate = txtHourlyRate.Text
        If Len(txtEstimate.Text) = 0 Then
            txtEstimate.Text = Decimal.Zero.ToString("c")
        End If
        SavingProject.Estimate = txtEstimate.Text
        If cboProjectUser.SelectedIndex >= 0 Then
            SavingProject.UserID = cboProjectUserIDs.Items(cboProjectUser.SelectedIndex)
        End If

        SavingProject.Notes = txtProjectNotes.Text

        If Len(lblProject.Text) > 0 Then
            SavingProject.ProjectID = CInt(lblProject.Text)
        End If

        SavingProject.SaveProjectInfo()
        LoadProjects(False)

    End Sub

    ''' <summary>
    ''' Builds a Report from the report tab and saves it. Client and project keys come from the IDs
    ''' combos at the visible combos' indexes, and ReportID is set only when lblReportingID holds a
    ''' key.
    ''' </summary>
    Private Sub SaveReportInfo()
        Dim ReportingSave As New Report

        If Len(lblReportingID.Text) > 0 Then
            ReportingSave.ProjectID = Convert.ToInt32(Trim(lblReportingID.Text))
        End If

        ReportingSave.Name = txtReportName.Text

        If cboReportingClients.SelectedIndex >= 0 Then
            ReportingSave.ClientID = cboReportingClientsIDs.Items(cboReportingClients.SelectedIndex)
        End If

        If cboReportingProject.SelectedIndex >= 0 Then
            ReportingSave.ProjectID = cboReportingProjectIDs.Items(cboReportingProject.SelectedIndex)
        End If
        ReportingSave.DateRange = cboDateRange.Text
        ReportingSave.StartDate = dtReportStart.Text
        ReportingSave.EndDate = dtReportEnd.Text
        ' The two check boxes carry the marking choices stored with the report.
        ReportingSave.MarkInvoiced = chkMarkInvoiced.Checked
        ReportingSave.MarkPaid = chkMarkPaid.Checked
        ReportingSave.Format = cboFormat.Text

        If Len(lblReportingID.Text) > 0 Then
            ReportingSave.ReportID = CInt(lblReportingID.Text)
        End If

        ReportingSave.SaveReportInfo()
        LoadReporting()

    End Sub

    ''' <summary>
    ''' Builds a Billing entry from the billing tab. A blank lblBilling leaves BillingID unset, and
    ''' project and consultant keys are copied only when their combos have a selection.
    ''' </summary>
    Private Sub SaveBillingInfo()
        Dim SavingBilling As New Billing
        If Len(lblBilling.Text) > 0 Then
            SavingBilling.BillingID = Convert.ToInt32(Trim(lblBilling.Text))
        End If
        SavingBilling.Description = txtBillingDescription.Text
        If cboBillingProject.SelectedIndex >= 0 Then
            SavingBilling.ProjectID = cboBillingProjectIDs.Items(cboBillingProject.SelectedIndex)
        End If
        If cboBillingUser.SelectedIndex >= 0 Then
            SavingBilling.UserID = cboBillingUserIDs.Items(cboBillingUser.SelectedIndex)      'Capture the User ID of the selected item
        End If
        ' The three dates are passed as the date pickers' text.
        SavingBilling.BillDate = dtBillingDate.Text
        SavingBilling.PayDate = dtPayDate.Text
        SavingBilling.WorkPerfDate = dtBillingWorkPerf.Text
        ' Hours are passed as text. ValidateBillingInfo is the check that requires this text to
        ' pass IsNumeric.
        SavingBilling.NumberHours = txtBillingHours.Text
        SavingBilling.Paid = chkPaid.Checked
        SavingBilling.Billed = chkBilled.Checked
        SavingBilling.Notes = txtBillingNotes.Text
        SavingBilling.SaveBillingInfo()

        ' The billing list is reloaded with False after each save.
        LoadBillingItems(False)
    End Sub


    Private Sub cboProject_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectionChangeCommitted
        ' "<new>" in the project picker clears the tab for a fresh project, and any other entry
        ' loads it.
        If cboProject.SelectedItem = "<new>" Then
            ClearProjects()
        Else
            LoadProjectInfo()
        End If
    End Sub

    Private Sub cboBilledItem_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBilledItem.SelectionChangeCommitted
        ' Same sentinel rule for billed items: "<new>" clears the billing fields, and any other
        ' entry loads that item.
        If cboBilledItem.SelectedItem = "<new>" Then
            ClearBilledItems()
        Else
            LoadBillingInfo()
        End If
    End Sub

    Private Sub btnProjectDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjectDelete.Click
        ' A project can be deleted only once it is loaded, since its key comes from lblProject.
        ' The list is then reloaded with True.
        If Len(lblProject.Text) > 0 Then
            Dim DeletingProject As New Project
            DeletingProject.ProjectID = Convert.ToInt32(Trim(lblProject.Text))
            DeletingProject.DeleteProject()
            MsgBox("The Project has been deleted.")
            LoadProjects(True)
        Else
            MsgBox("You must first select a Project to delete.")
        End If

    End Sub

    Private Sub btnContactSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactSave.Click
        If ValidateContactInfo() = True Then
            SaveContactInfo()
            ' The Yes/No answer picks the LoadContacts argument, and the project tab's contact
            ' dropdown is reloaded afterwards so it lists the saved contact.
            If MsgBox("The Contact has been updated.  Continue working with this Contact data?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                LoadContacts(False)
            Else
                LoadContacts(True)
            End If
            LoadProjectContacts()
        End If
    End Sub

    ''' <summary>
    ''' Builds a Contact from the contact tab. Each phone number and the fax travel as three
    ''' separate text boxes, which are copied one for one. A blank lblContactID leaves ContactID
    ''' unset.
    ''' </summary>
    Private Sub SaveContactInfo()
        Dim ContactSave As New Contact

        If Len(lblContactID.Text) > 0 Then
            ContactSave.ContactID = Convert.ToInt32(Trim(lblContactID.Text))
        End If
        ContactSave.FirstName = txtFirstName.Text
        ContactSave.MiddleInit = txtMiddleInit.Text
        ContactSave.LastName = txtLastName.Text
        ContactSave.Address1 = txtAddressLine1.Text
        ContactSave.Address2 = txtAddressLine2.Text
        ContactSave.Address3 = txtAddressLine3.Text
        ContactSave.City = txtContactCity.Text
        ContactSave.State = txtContactState.Text
        ContactSave.Zip = txtContactZip.Text
        ContactSave.HomePhoneAC = txtHomePhoneAC.Text
        ContactSave.HomePhone123 = txtHomePhone123.Text
        ContactSave.HomePhone4567 = txtHomePhone4567.Text
        ContactSave.CellPhoneAC = txtCellPhoneAC.Text
        ContactSave.CellPhone123 = txtCellPhone123.Text
        ContactSave.CellPhone4567 = txtCellPhone4567.Text
        ContactSave.WorkPhoneAC = txtWorkPhoneAC.Text
        ContactSave.WorkPhone123 = txtWorkPhone123.Text
        ContactSave.WorkPhone4567 = txtWorkPhone4567.Text
        ContactSave.FaxAC = txtFaxAC.Text
        ContactSave.Fax123 = txtFax123.Text
        ContactSave.Fax4567 = txtFax4567.Text
        ContactSave.Notes = txtContactNotes.Text

        ' The client is optional for a contact, so ClientID is copied only when a listed client is
        ' selected.
        If cboContactClient.SelectedIndex >= 0 Then
            ContactSave.ClientID = cboContactClientIDs.Items(cboContactClient.SelectedIndex)
        End If
        ContactSave.SaveContactInfo()
        LoadContacts(False)
    End Sub

    Private Sub cboContactSelect_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboContactSelect.SelectionChangeCommitted
        ' "<new>" clears the contact tab, and any other entry loads that contact.
        If cboContactSelect.SelectedItem = "<new>" Then
            ClearContacts()
        Else
            LoadContactInfo()
        End If
    End Sub

    ''' <summary>
    ''' Resets the contact tab for a new entry. Both client combos lose their selection, and the
    ''' visible combo's text is also blanked so no typed client name is left.
    ''' </summary>
    Private Sub ClearContacts()

        txtFirstName.Text = ""
        txtMiddleInit.Text = ""
        txtLastName.Text = ""
        txtAddressLine1.Text = ""
        txtAddressLine2.Text = ""
        txtAddressLine3.Text = ""
        txtContactCity.Text = ""
        txtContactState.Text = ""
        txtContactZip.Text = ""
        txtHomePhoneAC.Text = ""
        txtHomePhone123.Text = ""
        txtHomePhone4567.Text = ""
        txtCellPhoneAC.Text = ""
        txtCellPhone123.Text = ""
        txtCellPhone4567.Text = ""
        txtFaxAC.Text = ""
        txtFax123.Text = ""
        txtFax4567.Text = ""
        txtWorkPhoneAC.Text = ""
        txtWorkPhone123.Text = ""
        txtWorkPhone4567.Text = ""
        txtContactNotes.Text = ""
        cboContactClientIDs.SelectedIndex = -1
        cboContactClient.SelectedIndex = -1
        cboContactClient.Text = ""
        ' With an empty label, SaveContactInfo leaves ContactID unset, and btnContactDelete_Click
        ' refuses to delete.
        lblContactID.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the contact chosen in cboContactSelect by reading the key at the same index in
    ''' cboContactSelectIDs. cboContactSelect must have a selection, because index -1 is out of
    ''' range for Items.Item.
    ''' </summary>
    Private Sub LoadContactInfo()

        Dim SelectedContact As New Contact

        SelectedContact.ContactID = cboContactSelectIDs.Items.Item(cboContactSelect.SelectedIndex)
        SelectedContact.GetContactInfo()


        txtFirstName.Text = SelectedContact.FirstName
        txtMiddleInit.Text = SelectedContact.MiddleInit
        txtLastName.Text = SelectedContact.LastName
        txtAddressLine1.Text = SelectedContact.Address1
        txtAddressLine2.Text = SelectedContact.Address2
        txtAddressLine3.Text = SelectedContact.Address3
        txtContactCity.Text = SelectedContact.City
        txtContactState.Text = SelectedContact.State
        txtContactZip.Text = SelectedContact.Zip
        txtHomePhoneAC.Text = SelectedContact.HomePhoneAC
        txtHomePhone123.Text = SelectedContact.HomePhone123
        txtHomePhone4567.Text = SelectedContact.HomePhone4567
        txtCellPhoneAC.Text = SelectedContact.CellPhoneAC
        txtCellPhone123.Text = SelectedContact.CellPhone123
        txtCellPhone4567.Text = SelectedContact.CellPhone4567
        txtWorkPhoneAC.Text = SelectedContact.WorkPhoneAC
        txtWorkPhone123.Text = SelectedContact.WorkPhone123
        txtWorkPhone4567.Text = SelectedContact.WorkPhone4567
        txtFaxAC.Text = SelectedContact.FaxAC
        txtFax123.Text = SelectedContact.Fax123
        txtFax4567.Text = SelectedContact.Fax4567
        txtContactNotes.Text = SelectedContact.Notes
        ' A zero client ID means the contact has no client, so both client combos are left without
        ' a selection.
        If SelectedContact.ClientID = 0 Then
            cboContactClientIDs.SelectedItem = -1
            cboContactClient.SelectedIndex = -1
        Else
            cboContactClientIDs.SelectedItem = SelectedContact.ClientID
            cboContactClient.SelectedIndex = cboContactClientIDs.SelectedIndex
        End If
        lblContactID.Text = SelectedContact.ContactID
    End Sub

    Private Sub btnContactDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactDelete.Click
        ' A contact can be deleted only when lblContactID holds a key, and the list is then
        ' reloaded with True.
        If Len(lblContactID.Text) > 0 Then
            Dim DeletingContact As New Contact

            DeletingContact.ContactID = Convert.ToInt32(Trim(lblContactID.Text))
            DeletingContact.DeleteContact()
            MsgBox("The Contact has been deleted.")
            LoadContacts(True)
        Else
            MsgBox("You must first select a Contact to delete.")
        End If

    End Sub

    Private Sub cboSelectUser_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectUser.SelectionChangeCommitted
        ' "<new>" clears the consultant fields, and any other entry loads that consultant.
        If cboSelectUser.SelectedItem = "<new>" Then
            ClearUsers()
        Else
            LoadUserInfo()
        End If
    End Sub

End Class
