' Backs the user, billing and report tabs of the main form. Each editor keeps the loaded record's
' ID in a label (lblUserID, lblBilling, lblReportingID). An empty label means no record is loaded:
' save writes through with no ID, and delete refuses to run. User and report pickers pair a
' visible combo with a parallel combo of IDs at the same index. Menu "new" items switch tabs and
' replay the picker's selection handler. Running a report writes an HTML file, opens it and
' records an invoice for it.
Imports System.Data.DataTable
Imports System.Data.SqlDbType
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

    '****************************************************************************************
    'User Setup 
    '****************************************************************************************
#Region " Clear User Info "
    ''' <summary>
    ''' Resets the user editor to a blank, active entry. Clearing lblUserID is what later tells
    ''' SaveUserInfo and btnUserDelete_Click that no existing user is loaded.
    ''' </summary>
    Private Sub ClearUsers()
        txtUserFirst.Text = ""
        txtUserMiddle.Text = ""
        txtUserLast.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""
        txtUserType.Text = ""
        ' Clearing Text alone can leave a list item selected, so the selection is dropped as well.
        txtUserType.SelectedIndex = -1
        chkStatus.Checked = True
        txtUserNotes.Text = ""
        lblUserID.Text = ""
    End Sub
#End Region
#Region " Load Selected User Info "
    ''' <summary>
    ''' The picked row of cboSelectUser gives the index into cboSelectUserIDs, so both lists must
    ''' stay in the same order. A SelectedIndex of -1 makes the Items lookup throw.
    ''' </summary>
    Private Sub LoadUserInfo()
        Dim login As New User
        login.UserID = CInt(cboSelectUserIDs.Items.Item(cboSelectUser.SelectedIndex))
        login.GetUserInfo()
        txtUserFirst.Text = login.FirstName
        txtUserMiddle.Text = login.MiddleInit
        txtUserLast.Text = login.LastName
        txtUserName.Text = login.Username
        txtPassword.Text = login.Password
        txtUserType.Text = login.UserType
        ' Status round-trips as text: SaveUserInfo stores CStr(True), which is "True", and CBool
        ' turns it back into a checked box.
        chkStatus.Checked = CBool(login.Status)
        txtUserNotes.Text = login.Notes
        lblUserID.Text = CStr(login.UserID)
    End Sub
#End Region
#Region " Save User Info "
    Private Sub btnSaveUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUser.Click
        If ValidateUserInfo() = True Then
            SaveUserInfo()
            MsgBox("The consultant has been updated.")
            ' All three user lists are reloaded so the other tabs show the changed consultant.
            LoadUsers()
            LoadBillingUsers()
            LoadProjectUsers()
        End If
    End Sub
    Private Sub SaveUserInfo()
        Dim login As New User
        ' The ID is only set when a user is loaded; otherwise the User object keeps its default
        ' UserID.
        If Len(lblUserID.Text) > 0 Then login.UserID = Convert.ToInt32(Trim(lblUserID.Text))
        login.FirstName = txtUserFirst.Text
        login.MiddleInit = txtUserMiddle.Text
        login.LastName = txtUserLast.Text
        login.Username = txtUserName.Text
        login.Password = txtPassword.Text
        login.UserType = txtUserType.Text
        login.Status = CStr(chkStatus.Checked)
        login.Notes = txtUserNotes.Text
        login.SaveUserInfo()
        LoadUsers()
    End Sub
#End Region
#Region " Load Icon "
    Public Sub LoadIcon()
        Try
            ' The icon file is opened by a relative name, so it resolves against the current
            ' directory. Any failure, including a missing file or no active form, is swallowed and
            ' the old icon stays.
            Dim bmMe As New Bitmap(Drawing.Image.FromFile("ConsultProHelpAbout2.ico"))
            Form.ActiveForm.Icon = Icon.FromHandle(bmMe.GetHicon)
        Catch
        Finally
        End Try
    End Sub
#End Region
#Region " Delete User Info "
    Private Sub btnUserDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserDelete.Click
        ' An empty lblUserID means nothing is loaded, so no delete is attempted.
        If Len(lblUserID.Text) > 0 Then
            Dim login As New User
            login.UserID = Convert.ToInt32(Trim(lblUserID.Text))
            login.DeleteUser()
            MsgBox("The user has been deleted.")
            LoadUsers()
        Else : MsgBox("You must first select a User to delete.")
        End If
    End Sub
#End Region

    '****************************************************************************************
    'Billing 
    '****************************************************************************************
#Region " Save Billing "
    Private Sub btnBillingSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingSave.Click
        If ValidateBillingInfo() = True Then
            SaveBillingInfo()
            ' Answering Yes reloads with False. Answering No reloads with True, the same argument
            ' the delete path uses after removing an item.
            If MsgBox("The Billing Item has been updated.  Continue working with this Billing data?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                LoadBillingItems(False)
            Else : LoadBillingItems(True)
            End If
        End If
    End Sub
#End Region
#Region " Delete Billing "
    Private Sub btnBillingDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBillingDelete.Click
        ' lblBilling holds the loaded billing item's ID; empty means none is selected.
        If Len(lblBilling.Text) > 0 Then
            Dim Bill As New Billing
            Bill.BillingID = Convert.ToInt32(Trim(lblBilling.Text))
            Bill.DeleteBilling()
            MsgBox("The Billing Item has been deleted.")
            LoadBillingItems(True)
        Else : MsgBox("You must first select a Billing Item to delete.")
        End If
    End Sub
#End Region
    '****************************************************************************************
    'Mnu Items
    '****************************************************************************************
#Region " Mnu New Client "
    ''' <summary>
    ''' Each menu "new" handler selects the picker's first entry and calls its
    ''' SelectionChangeCommitted handler directly. Setting SelectedIndex in code does not raise that
    ''' event by itself.
    ''' </summary>
    Private Sub mnuNewClient_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewClient.Click
        Setup.SelectedTab = TabPage1
        cboClients.SelectedIndex = 0
        cboClients_SelectionChangeCommitted(sender, e)
    End Sub
#End Region
#Region " Mnu New Project "
    Private Sub mnuNewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewProject.Click
        Setup.SelectedTab = TabPage2
        cboProject.SelectedIndex = 0
        cboProject_SelectionChangeCommitted(sender, e)
    End Sub
#End Region
#Region " Mnu New Billing "
    Private Sub mnuNewBilling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewBilling.Click
        Setup.SelectedTab = TabPage6
        cboBilledItem.SelectedIndex = 0
        cboBilledItem_SelectionChangeCommitted(sender, e)
    End Sub
#End Region
#Region " MNU New Report "
    ''' <summary>
    ''' Same pattern for reports: the first saved-report entry goes through the handler below.
    ''' </summary>
    Private Sub mnuNewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewReport.Click
        Setup.SelectedTab = TabPage7
        cboSavedReports.SelectedIndex = 0
        cboSavedReports_SelectionChangeCommitted(sender, e)
    End Sub
#End Region
#Region " MNU New Contact "
    Private Sub mnuNewContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewContact.Click
        Setup.SelectedTab = TabPage3
        cboContactSelect.SelectedIndex = 0
        cboContactSelect_SelectionChangeCommitted(sender, e)
    End Sub
#End Region
#Region " Mnu New User "
    ''' <summary>
    ''' Same pattern for users, routed through cboSelectUser_SelectionChangeCommitted.
    ''' </summary>
    Private Sub mnuNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewUser.Click
        Setup.SelectedTab = TabPage4
        cboSelectUser.SelectedIndex = 0
        cboSelectUser_SelectionChangeCommitted(sender, e)
    End Sub
#End Region

    '****************************************************************************************
    'Reporting and Invoicing 
    '****************************************************************************************

    '****************************************************************************************
    'Save Reporting Info 
    '****************************************************************************************
#Region " Save Reporting Info"
    Private Sub btnSaveReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveReport.Click
        If ValidateReportInfo() = True Then
            SaveReportInfo()
            MsgBox("The report has been saved.")
            LoadReporting()
        End If
    End Sub
#End Region
#Region " Load Report "

    Private Sub cboSavedReports_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSavedReports.SelectionChangeCommitted
        ' Picking "<new>" blanks the report fields; any other entry loads that saved report.
        If cboSavedReports.SelectedItem = "<new>" Then ClearReports() Else LoadReportInfo()
    End Sub
#End Region
#Region " Delete Report "
    Private Sub btnDeleteReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteReport.Click
        ' lblReportingID holds the loaded report's ID; without it there is nothing to delete.
        If Len(lblReportingID.Text) > 0 Then
            Dim rpt As New Report
            rpt.ReportID = Convert.ToInt32(Trim(lblReportingID.Text))
            rpt.DeleteReport()
            MsgBox("The Report has been deleted.")
            LoadReporting()
        Else
            MsgBox("You must first select a Report to delete.")
        End If
    End Sub
#End Region
#Region " Date Range Select Index Change & Report Dates "
    Private Sub cboDateRange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectedIndexChanged
        Select Case cboDateRange.Text
            Case "This Month"
                ' The start is built as text in month/day/year order from today's month and year,
                ' so it is the first day of the current month.
                dtReportStart.Text = Month(Now) & "/01/" & Year(Now)
                dtReportEnd.Value = Now
            Case "Last Month"
                ' Steps back one month from the first of this month. In month 1 the start becomes
                ' 12/01 of the previous year.
                dtReportStart.Text = DateAdd(DateInterval.Month, -1, CDate(Month(Now) & "/01/" & Year(Now)))
                ' One month after that start, minus a day, is the last day of that month, e.g.
                ' 12/31 for the case above.
                dtReportEnd.Text = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, CDate(dtReportStart.Text)))
            Case "All Not Previously Invoiced"
                ' Starts 120 months (ten years) before the first of this month; "All" below sets
                ' identical dates.
                dtReportStart.Text = DateAdd(DateInterval.Month, -120, CDate(Month(Now) & "/01/" & Year(Now)))
                dtReportEnd.Value = Now
            Case "All"
                dtReportStart.Text = DateAdd(DateInterval.Month, -120, CDate(Month(Now) & "/01/" & Year(Now)))
                dtReportEnd.Value = Now
        End Select
    End Sub
#End Region
#Region " Run Report "
    Private Sub btnRunReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunReport.Click
        If ValidateReportInfo() = True Then
            ' The button stays disabled while the file is built. Every exception is caught inside
            ' the Try, so it is always re-enabled.
            btnRunReport.Enabled = False
            Try
                Dim strfilename
                If ValidtoRunReport() Then
                    ' The file name is the report name plus the current date-time as text, with
                    ' "/" and ":" removed. A time of 2:15:07 PM contributes "21507 PM". The file
                    ' goes to the current directory.
                    strfilename = txtReportName.Text & "-" & Replace(Replace(Now(), "/", ""), ":", "") & ".html"
                    GenerateReportFile(strfilename, cboFormat.Text)
                    ' Opens the file with whatever program the system associates with .html.
                    Process.Start(strfilename)
                    Dim Invoice As New Invoice
                    Dim intrptid As Integer
                    ' With no saved report selected, the invoice is recorded against report ID 0.
                    ' Otherwise the ID comes from the parallel cboSavedReportsIDs list.
                    If cboSavedReports.SelectedIndex = -1 Then intrptid = 0 Else intrptid = cboSavedReportsIDs.Items.Item(cboSavedReports.SelectedIndex)
                    ' The invoice name is the file name without ".html", so it also carries the
                    ' timestamp.
                    Invoice.AddInvoice(Replace(strfilename, ".html", ""), strfilename, intrptid)
                    MsgBox("Your Invoice has been created.")
                End If
                ' The invoice list is refreshed even when ValidtoRunReport rejects the run.
                LoadInvoices()
            Catch err As Exception
                MsgBox("There was an error trying to generate your Invoice.  Error code:  " & err.Message)
            End Try
            btnRunReport.Enabled = True
            System.GC.Collect()
        End If
    End Sub
#End Region


End Class
