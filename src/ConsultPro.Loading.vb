' Backs the main form's data loading: on startup it checks the SessionData license rows, then
' fills every selection list from the OleDb database and the company setup fields from a MyCompany
' object, opening the setup tab and a GetStarted window when no company name is stored. Each list
' comes as a pair of combo boxes, one holding display text and a hidden twin holding the matching
' database IDs at the same indexes, so other code can turn a selected index into a record ID. Each
' loader opens its own connection through a Connection object and closes it when done. Top-level
' loaders also refill the lists that depend on them, and the Clear routines reset the edit fields
' of each tab. The blnFirstTime flag, set at load and cleared after the first save, links the
' startup check to the Save button.
Imports System.Data.OleDb
Imports System.IO
Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking the setup tab rereads the stored company details, so any unsaved edits in the setup
    ''' fields are replaced by the saved values.
    ''' </summary>
    Private Sub TabPage5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        LoadSetupInfo()
    End Sub

    ''' <summary>
    ''' Saves only after validation succeeds, then redisplays the logo and, on a first run, moves
    ''' the user off the setup tab.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidateSetupInfo() = True Then
            ' Saving happens before the image reload, so the settings are stored even when the
            ' logo file is missing or cannot be read.
            SaveSetupInfo()
            Try
                ' The new image is loaded before the old one is disposed; if FromFile throws, the
                ' picture box keeps showing the previous image and nothing is disposed.
                Dim oldLogo As Image = pbLogo.Image
                pbLogo.Image = Image.FromFile(txtLogo.Text)
                If oldLogo IsNot Nothing Then oldLogo.Dispose()
                ' A picture taller than 160 or wider than 240 pixels is zoomed to fit the box; a
                ' smaller one sizes the box to the image. For example, a 300x100 logo is zoomed
                ' because 300 > 240, while a 200x150 logo uses AutoSize.
                If pbLogo.Image.Height > 160 Or pbLogo.Image.Width > 240 Then
                    pbLogo.SizeMode = PictureBoxSizeMode.Zoom
                Else
                    pbLogo.SizeMode = PictureBoxSizeMode.AutoSize
                End If
            Catch
            Finally
            End Try

            ' blnFirstTime is set in ConsultPro_Load when no company name was stored, so only the
            ' first successful save after such a start jumps to TabPage1.
            If blnFirstTime = True Then
                Setup.SelectedTab = TabPage1
                blnFirstTime = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the setup text boxes from the stored company record and shows its logo, without
    ''' changing the picture box size mode.
    ''' </summary>
    Public Sub LoadSetupInfo()
        Dim objMyCompany As New MyCompany

        objMyCompany.GetSetupInfo()

        txtCompanyName.Text = objMyCompany.CompanyName
        txtAddress1.Text = objMyCompany.Address1
        txtAddress2.Text = objMyCompany.Address2
        txtAddress3.Text = objMyCompany.Address3
        txtCity.Text = objMyCompany.City
        txtState.Text = objMyCompany.State
        txtZip.Text = objMyCompany.Zip
        txtLogo.Text = objMyCompany.Logo
        Try
            Dim oldLogo As Image = pbLogo.Image
            ' txtLogo holds whatever path was stored, often just a file name copied next to the
            ' program by btnLogo_Click, so FromFile resolves it against the current directory; a
            ' failed load is ignored.
            pbLogo.Image = Image.FromFile(txtLogo.Text)
            If oldLogo IsNot Nothing Then oldLogo.Dispose()
        Catch
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the billed-item lists. With clearit True the billing edit fields are reset as well;
    ''' with False they are kept and lblBilling is set to the ID of the item whose description
    ''' matches the one being edited.
    ''' </summary>
    Public Sub LoadBillingItems(ByVal clearit As Boolean)
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand

        Dim objConnection As New Connection

        ' cboBilledItem and cboBilledID must stay in lockstep, since LoadBillingInfo reads the ID
        ' at the index selected in cboBilledItem.
        cboBilledItem.Items.Clear()
        cboBilledID.Items.Clear()
        cboBilledItem.Text = ""

        If clearit = True Then
            ClearBilledItems()
        End If

        ' Index 0 is always the "<new>" entry paired with ID 0, so database rows start at index 1
        ' in both lists.
        cboBilledItem.Items.Add("<new>")
        cboBilledID.Items.Add(0)

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ItemID, Description from BillableItems"
        ' CloseConnection makes closing the reader also close objCnn.
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboBilledItem.Items.Add(objReader("Description"))
                cboBilledID.Items.Add(objReader("ItemID"))
                ' If several items share the edited description, lblBilling ends up with the ID of
                ' the last one read.
                If clearit = False And txtBillingDescription.Text = objReader("Description") Then
                    lblBilling.Text = objReader("ItemID")
                End If
            Loop
        End If
        objReader.Close()
        objConnection.CloseConnection()

        ' The billing project and user lists are refilled after this reader is closed, each on its
        ' own connection.
        Call LoadBillingProjects()
        Call LoadBillingUsers()
    End Sub

    ''' <summary>
    ''' Copies the setup text boxes into a MyCompany object and has it store them.
    ''' </summary>
    Private Sub SaveSetupInfo()
        Dim objMyCompany As New MyCompany

        ' The setup record is always written under CompanyID 1, whatever was read.
        objMyCompany.CompanyID = 1
        objMyCompany.CompanyName = txtCompanyName.Text
        objMyCompany.Address1 = txtAddress1.Text
        objMyCompany.Address2 = txtAddress2.Text
        objMyCompany.Address3 = txtAddress3.Text
        objMyCompany.City = txtCity.Text
        objMyCompany.State = txtState.Text
        objMyCompany.Zip = txtZip.Text
        objMyCompany.Logo = txtLogo.Text
        objMyCompany.SaveSetupInfo()

    End Sub

    ''' <summary>
    ''' Startup: checks the license rows, loads every list and the setup fields, and starts the
    ''' first-run path when no company name is stored.
    ''' </summary>
    Private Sub ConsultPro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select * from SessionData"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            ' Rows are checked in reader order, and the first row whose license is exactly 16
            ' characters long ends the scan, so later rows are never examined. A null or empty
            ' license is accepted only when that row's State is "Trial Version"; any other length
            ' shows the corrupted-key message.
            Do While objReader.Read = True
                'Check to see if the license key has a value other than NULL 
                If IsDBNull(objReader("license")) = False Then
                    'The license string has a value other than NULL 
                    If Len(objReader("license")) > 0 Then
                        'The license key is at least 1 character long
                        If Len(objReader("license")) = 16 Then
                            'The license key is 16 characters long. Just break the loop 
                            Exit Do
                        Else
                            'The license key is not 16 characters. It has been corrupted. 
                            MsgBox("Your license key has become corrupted.")
                            Application.Exit()
                        End If
                    Else
                        'The license key is empty. 
                        'Check to see if this is a trial version
                        If objReader("State") <> "Trial Version" Then
                            'Not a trial version. Exit the application
                            Application.Exit()
                        End If
                    End If
                Else
                    'The license key has a value of NULL. Check to see if this is a trial version 
                    If objReader("State") <> "Trial Version" Then
                        'Not a trial version. Exit the application 
                        Application.Exit()
                    End If
                End If
            Loop
        End If
        ' The reader was opened with CloseConnection, so closing it also closes objCnn before the
        ' list loaders open their own connections.
        objReader.Close()
        objConnection.CloseConnection()
        ' All lists are loaded with clearit True so every edit tab starts empty; LoadProjects and
        ' LoadBillingItems also fill their own client, contact, project and user lists.
        LoadClients(True)
        LoadContacts(True)
        LoadProjects(True)
        LoadUsers()
        ' LoadSetupInfo must run before the company name check below, because that check reads the
        ' txtCompanyName value it fills.
        LoadSetupInfo()
        LoadBillingItems(True)
        LoadReporting()
        LoadInvoices()

        'See if the company name is empty. This would mean the user hasn't put in setup info
        If Len(txtCompanyName.Text) = 0 Then
            ' An empty company name opens the setup tab and the GetStarted window and sets the
            ' flag that btnSave_Click uses to leave the tab after saving.
            Setup.SelectedTab = TabPage5
            blnFirstTime = True
            Dim objGetStarted As New GetStarted
            objGetStarted.Show()
        Else
            blnFirstTime = False
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a logo, copies it into the current directory and shows it in the picture
    ''' box.
    ''' </summary>
    Private Sub btnLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogo.Click
        Dim strPath As String
        Dim strFileName As String
        With OpenFileDialog1
            .Filter = "Image files (*.jpg)|*.jpg|All files|*.*"

            If .ShowDialog() = DialogResult.OK Then 'Show the dialog.
                strPath = .FileName 'Get name of file.

                Dim fi As New FileInfo(strPath)

                ' Only the file name is kept, so the stored logo path is relative to the current
                ' directory where the copy is placed.
                strFileName = fi.Name

                txtLogo.Text = strFileName

                'Make a copy of the logo into the current directory
                Try
                    ' File.Copy does not overwrite, so if a file of that name already exists the
                    ' copy fails silently and the existing file is the one displayed; any other
                    ' copy failure is ignored too.
                    File.Copy(strPath, strFileName)
                Catch
                Finally
                End Try
            End If
        End With

        ' Runs whether or not the dialog was confirmed, so a cancelled dialog just redisplays the
        ' current logo; the size rule matches btnSave_Click.
        Try
            Dim oldLogo As Image = pbLogo.Image
            pbLogo.Image = Image.FromFile(txtLogo.Text)
            If oldLogo IsNot Nothing Then oldLogo.Dispose()
            If pbLogo.Image.Height > 160 Or pbLogo.Image.Width > 240 Then
                pbLogo.SizeMode = PictureBoxSizeMode.Zoom
            Else
                pbLogo.SizeMode = PictureBoxSizeMode.AutoSize
            End If
        Catch
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the contact lists sorted by last name and refreshes the contact tab's client list.
    ''' With clearit False the edit fields are kept and lblContactID is set to the ID of the contact
    ''' whose full name matches them.
    ''' </summary>
    Public Sub LoadContacts(ByVal clearit As Boolean)
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection
        Dim strEnteredName As String
        Dim strStoredName As String

        cboContactSelect.Items.Clear()
        cboContactSelectIDs.Items.Clear()
        cboContactSelect.Text = ""
        strEnteredName = ""
        strStoredName = ""

        If clearit = True Then
            ClearContacts()
        End If

        cboContactSelect.Items.Add("<new>")
        cboContactSelectIDs.Items.Add(0)

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ContactID, MiddleInit, LastName, FirstName from Contacts order by LastName"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboContactSelect.Items.Add(objReader("LastName") & ", " & objReader("FirstName"))
                cboContactSelectIDs.Items.Add(objReader("ContactID"))
                ' Names are joined with no separators, so first "Ann", middle "B", last "Lee"
                ' gives "AnnBLee" on both sides and the compare is an exact match of that joined
                ' text.
                strEnteredName = txtFirstName.Text & txtMiddleInit.Text & txtLastName.Text
                strStoredName = objReader("FirstName") & objReader("MiddleInit") & objReader("LastName")
                If clearit = False And strEnteredName = strStoredName Then
                    lblContactID.Text = objReader("ContactID")
                End If
            Loop
        End If
        ' LoadContactClients runs on its own connection while this reader is still open; this
        ' reader is closed afterwards.
        Call LoadContactClients()

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Rebuilds the user lists and always clears the user edit fields, with "&lt;new&gt;" and ID 0
    ''' at index 0.
    ''' </summary>
    Public Sub LoadUsers()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboSelectUser.Items.Clear()
        cboSelectUserIDs.Items.Clear()

        Call ClearUsers()
        cboSelectUser.Items.Add("<new>")
        cboSelectUserIDs.Items.Add(0)

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        ' Users are shown as "LastName, FirstName" in last-name order, and the ID list is filled
        ' in that same order.
        objCommand.CommandText = "Select UserID, FirstName, LastName from Users order by Lastname"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboSelectUser.Items.Add(objReader("LastName") & ", " & objReader("FirstName"))
                cboSelectUserIDs.Items.Add(objReader("UserID"))
            Loop
        End If
        objReader.Close()
        objConnection.CloseConnection()

    End Sub


    ''' <summary>
    ''' Rebuilds the project lists and refreshes the client, contact and user lists used on the
    ''' project tab. With clearit False the edit fields stay and lblProject gets the ID of the
    ''' project whose name matches txtProjectName.
    ''' </summary>
    Public Sub LoadProjects(ByVal clearit As Boolean)
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboProject.Items.Clear()
        cboProjectIDs.Items.Clear()


        If clearit = True Then
            Call ClearProjects()
        End If


        cboProject.Items.Add("<new>")
        cboProjectIDs.Items.Add(0)

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ProjectID, Name from Projects"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboProject.Items.Add(objReader("Name"))
                cboProjectIDs.Items.Add(objReader("ProjectID"))
                ' With duplicate project names, the last matching row's ID wins.
                If clearit = False And txtProjectName.Text = objReader("Name") Then
                    lblProject.Text = objReader("ProjectID")
                End If
            Loop
        End If
        ' These dependent lists are each loaded on their own connection before this reader is
        ' closed.
        Call LoadProjectClients()
        Call LoadProjectContacts()
        Call LoadProjectUsers()

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Rebuilds the saved-report lists, always clears the report fields first, and then refreshes
    ''' the report client and project lists.
    ''' </summary>
    Public Sub LoadReporting()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboSavedReports.Items.Clear()
        cboSavedReportsIDs.Items.Clear()

        Call ClearReports()
        cboSavedReports.Items.Add("<new>")
        cboSavedReportsIDs.Items.Add(0)

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ReportID, Name from Reporting"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboSavedReports.Items.Add(objReader("Name"))
                cboSavedReportsIDs.Items.Add(objReader("ReportID"))
            Loop
        End If

        Call LoadReportClients()
        Call LoadReportProjects()

        objReader.Close()
        objConnection.CloseConnection()

    End Sub

    ''' <summary>
    ''' Fills the invoice list with invoice codes only: there is no ID twin and no "&lt;new&gt;"
    ''' entry, so indexes map straight to rows read.
    ''' </summary>
    Public Sub LoadInvoices()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboInvoice.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select InvoiceCode from Invoice"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboInvoice.Items.Add(objReader("InvoiceCode"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()

    End Sub

    ''' <summary>
    ''' Rebuilds the client lists. With clearit False the edit fields stay and ClientID gets the ID
    ''' of the client whose name matches txtClientName, the last match winning with duplicates.
    ''' </summary>
    Public Sub LoadClients(ByVal clearit As Boolean)
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboClients.Items.Clear()
        cboClientIDs.Items.Clear()
        cboClients.Text = ""

        If clearit = True Then
            ClearClients()
        End If

        cboClients.Items.Add("<new>")
        cboClientIDs.Items.Add(0)

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ClientID, ClientName from Clients"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboClients.Items.Add(objReader("ClientName"))
                cboClientIDs.Items.Add(objReader("ClientID"))
                If clearit = False And txtClientName.Text = objReader("ClientName") Then
                    ClientID.Text = objReader("ClientID")
                End If
            Loop
        End If
        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the client choice on the contact tab. There is no "&lt;new&gt;" entry here, so index 0
    ''' is the first client row in both lists.
    ''' </summary>
    Private Sub LoadContactClients()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboContactClient.Items.Clear()
        cboContactClientIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ClientID, ClientName from Clients"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboContactClient.Items.Add(objReader("ClientName"))
                cboContactClientIDs.Items.Add(objReader("ClientID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the client filter on the reporting tab, with no placeholder entry, names and IDs kept
    ''' at matching indexes.
    ''' </summary>
    Private Sub LoadReportClients()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboReportingClients.Items.Clear()
        cboReportingClientsIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ClientID, ClientName from Clients"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboReportingClients.Items.Add(objReader("ClientName"))
                cboReportingClientsIDs.Items.Add(objReader("ClientID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the project choice on the billing tab. With no placeholder entry, the index found in
    ''' cboBillingProjectIDs can be applied directly to cboBillingProject, as LoadBillingInfo does.
    ''' </summary>
    Private Sub LoadBillingProjects()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboBillingProject.Items.Clear()
        cboBillingProjectIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ProjectID, Name from Projects"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboBillingProject.Items.Add(objReader("Name"))
                cboBillingProjectIDs.Items.Add(objReader("ProjectID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the project filter on the reporting tab; the reporting client and project lists are
    ''' both unsorted.
    ''' </summary>
    Private Sub LoadReportProjects()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboReportingProject.Items.Clear()
        cboReportingProjectIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ProjectID, Name from Projects"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboReportingProject.Items.Add(objReader("Name"))
                cboReportingProjectIDs.Items.Add(objReader("ProjectID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the user choice on the billing tab with no placeholder entry, so LoadBillingInfo can
    ''' use matching indexes.
    ''' </summary>
    Private Sub LoadBillingUsers()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboBillingUser.Items.Clear()
        cboBillingUserIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select UserID, FirstName, LastName from Users"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                ' Unlike the user tab, names here read "FirstName LastName" in table order.
                cboBillingUser.Items.Add(objReader("FirstName") & " " & objReader("LastName"))
                cboBillingUserIDs.Items.Add(objReader("UserID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the client choice on the project tab; ClearProjects later resets its selection but not
    ''' its items.
    ''' </summary>
    Private Sub LoadProjectClients()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboProjectClient.Items.Clear()
        cboProjectClientIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ClientID, ClientName from Clients"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboProjectClient.Items.Add(objReader("ClientName"))
                cboProjectClientIDs.Items.Add(objReader("ClientID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the contact choice on the project tab with "FirstName LastName" text, unsorted, unlike
    ''' the contact tab's list.
    ''' </summary>
    Private Sub LoadProjectContacts()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection


        cboContact.Items.Clear()
        cboContactIDs.Items.Clear()


        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select ContactID, FirstName, LastName from Contacts"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboContact.Items.Add(objReader("FirstName") & " " & objReader("LastName"))
                cboContactIDs.Items.Add(objReader("ContactID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Fills the user choice on the project tab with the same format and order as the billing user
    ''' list.
    ''' </summary>
    Private Sub LoadProjectUsers()
        Dim objCnn As New OleDb.OleDbConnection
        Dim objReader As OleDb.OleDbDataReader
        Dim objCommand As New OleDb.OleDbCommand
        Dim objConnection As New Connection

        cboProjectUser.Items.Clear()
        cboProjectUserIDs.Items.Clear()

        objCnn = objConnection.OpenConnection

        objCommand.Connection = objCnn

        objCommand.CommandText = "Select UserID, FirstName, LastName from Users"
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If objReader.HasRows Then
            Do While objReader.Read = True
                cboProjectUser.Items.Add(objReader("FirstName") & " " & objReader("LastName"))
                cboProjectUserIDs.Items.Add(objReader("UserID"))
            Loop
        End If

        objReader.Close()
        objConnection.CloseConnection()
    End Sub

    ''' <summary>
    ''' Empties every client edit field, including the ClientID label, so the tab looks like a new
    ''' client.
    ''' </summary>
    Private Sub ClearClients()
        txtClientName.Text = ""
        txtClientAddress1.Text = ""
        txtClientAddress2.Text = ""
        txtClientAddress3.Text = ""
        txtClientCity.Text = ""
        txtClientZip.Text = ""
        txtClientState.Text = ""
        txtClientStatus.Text = ""
        ' The status box is a combo box, so its selection is removed as well as its text.
        txtClientStatus.SelectedIndex = -1
        txtClientTaxID.Text = ""
        txtDefaultRate.Text = ""
        txtClientNotes.Text = ""
        ClientID.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the reporting tab: filters unselected, both dates set to the current time, flags
    ''' unchecked.
    ''' </summary>
    Private Sub ClearReports()
        cboSavedReports.Text = ""
        txtReportName.Text = ""
        cboReportingClients.SelectedIndex = -1
        cboReportingClientsIDs.SelectedIndex = -1
        cboReportingProject.SelectedIndex = -1
        cboReportingProjectIDs.SelectedIndex = -1
        cboDateRange.SelectedIndex = -1
        dtReportStart.Value = Now()
        dtReportEnd.Value = Now()
        chkMarkInvoiced.Checked = False
        chkMarkPaid.Checked = False
        ' The format choice resets to its first entry instead of none, so cboFormat must hold at
        ' least one item when this runs.
        cboFormat.SelectedIndex = 0
        lblReportingID.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the billing tab to blank entry values, with every date set to the current time.
    ''' </summary>
    Private Sub ClearBilledItems()
        txtBillingDescription.Text = ""
        cboBillingProject.Text = ""
        cboBillingProject.SelectedIndex = -1
        cboBillingUser.Text = ""
        cboBillingUser.SelectedIndex = -1
        txtBillingHours.Text = ""
        txtBillingDescription.Text = ""
        txtBillingNotes.Text = ""
        ' Date pickers cannot be empty, so "now" stands in as the reset value.
        dtBillingDate.Value = Now()
        dtPayDate.Value = Now()
        dtBillingWorkPerf.Value = Now()
        chkBilled.Checked = False
        chkPaid.Checked = False
        lblBilling.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the project tab, clearing both text and selection in each combo and its ID twin so
    ''' they stay aligned.
    ''' </summary>
    Private Sub ClearProjects()
        txtProjectName.Text = ""
        cboProjectClient.SelectedIndex = -1
        cboProjectClient.Text = ""
        cboProjectClientIDs.SelectedIndex = -1
        cboContact.Text = ""
        cboContact.SelectedIndex = -1
        cboContactIDs.SelectedIndex = -1
        txtProjectStart.Text = ""
        txtProjectEnd.Text = ""
        txtProjectType.Text = ""
        txtProjectType.SelectedIndex = -1
        txtHourlyRate.Text = ""
        txtEstimate.Text = ""
        cboProjectUser.SelectedIndex = -1
        cboProjectUser.Text = ""
        cboProjectUserIDs.SelectedIndex = -1
        txtProjectNotes.Text = ""
        lblProject.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the client selected in cboClients into the client edit fields.
    ''' </summary>
    Private Sub LoadClientInfo()
        Dim objClient As New Client
        ' The selected index is used to read the same position in cboClientIDs, so a client must
        ' be selected; index -1 would be out of range, and index 0 would read the "<new>"
        ' placeholder ID 0.
        objClient.ClientID = cboClientIDs.Items(cboClients.SelectedIndex)

        objClient.GetClientInfo()
        txtClientName.Text = objClient.ClientName
        txtClientAddress1.Text = objClient.Address1
        txtClientAddress2.Text = objClient.Address2
        txtClientAddress3.Text = objClient.Address3
        txtClientCity.Text = objClient.City
        txtClientZip.Text = objClient.Zip
        txtClientState.Text = objClient.State
        txtClientStatus.Text = objClient.Status
        txtClientTaxID.Text = objClient.TaxID
        ' The default rate is shown as currency in the current culture, for example 75 displays as
        ' "$75.00" with US settings.
        txtDefaultRate.Text = CDec(objClient.Defaultrate).ToString("c")
        txtClientNotes.Text = objClient.Notes
        ClientID.Text = objClient.ClientID

    End Sub

    ''' <summary>
    ''' Loads the billed item selected in cboBilledItem into the billing fields and selects its
    ''' project and user.
    ''' </summary>
    Private Sub LoadBillingInfo()
        Dim objBilling As New Billing
        ' Same lockstep rule as LoadClientInfo: the selected index in cboBilledItem picks the ID
        ' from cboBilledID.
        objBilling.BillingID = cboBilledID.Items(cboBilledItem.SelectedIndex)

        objBilling.GetBillingInfo()
        txtBillingDescription.Text = objBilling.Description
        ' A ProjectID of 0 means no project and clears both selections; otherwise the ID list
        ' selects the matching ID and the name list takes the same index.
        If objBilling.ProjectID = 0 Then
            cboBillingProjectIDs.SelectedItem = -1
            cboBillingProject.SelectedIndex = -1
        Else
            cboBillingProjectIDs.SelectedItem = objBilling.ProjectID
            cboBillingProject.SelectedIndex = cboBillingProjectIDs.SelectedIndex
        End If
        ' Users follow the same rule as projects: 0 clears both boxes, any other ID is found in
        ' cboBillingUserIDs and mirrored by index.
        If objBilling.UserID = 0 Then
            cboBillingUserIDs.SelectedItem = -1
            cboBillingUser.SelectedIndex = -1
        Else
            cboBillingUserIDs.SelectedItem = objBilling.UserID
            cboBillingUser.SelectedIndex = cboBillingUserIDs.SelectedIndex
        End If

        ' The dates are assigned through the pickers' Text properties, so each stored value is
        ' parsed as date text.
        dtBillingDate.Text = objBilling.BillDate
        dtPayDate.Text = objBilling.PayDate
        dtBillingWorkPerf.Text = objBilling.WorkPerfDate
        txtBillingHours.Text = objBilling.NumberHours
        chkBilled.Checked = objBilling.Billed
        chkPaid.Checked = objBilling.Paid
        txtBillingNotes.Text = objBilling.Notes
        lblBilling.Text = objBilling.BillingID
    End Sub
End Class
