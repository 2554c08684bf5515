Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Setup = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblClients = New System.Windows.Forms.Label
        Me.cboClients = New System.Windows.Forms.ComboBox
        Me.cboClientIDs = New System.Windows.Forms.ComboBox
        Me.txtClientStatus = New System.Windows.Forms.ComboBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.ClientID = New System.Windows.Forms.Label
        Me.lblClientID = New System.Windows.Forms.Label
        Me.btnSaveClient = New System.Windows.Forms.Button
        Me.lblDefaultRate = New System.Windows.Forms.Label
        Me.txtDefaultRate = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtClientNotes = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblClientName = New System.Windows.Forms.Label
        Me.txtClientTaxID = New System.Windows.Forms.TextBox
        Me.txtClientZip = New System.Windows.Forms.TextBox
        Me.txtClientState = New System.Windows.Forms.TextBox
        Me.txtClientCity = New System.Windows.Forms.TextBox
        Me.txtClientAddress3 = New System.Windows.Forms.TextBox
        Me.txtClientAddress2 = New System.Windows.Forms.TextBox
        Me.txtClientAddress1 = New System.Windows.Forms.TextBox
        Me.txtClientName = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cboProjectIDs = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboProject = New System.Windows.Forms.ComboBox
        Me.btnProjectDelete = New System.Windows.Forms.Button
        Me.txtProjectType = New System.Windows.Forms.ComboBox
        Me.cboProjectUserIDs = New System.Windows.Forms.ComboBox
        Me.cboContactIDs = New System.Windows.Forms.ComboBox
        Me.cboProjectClientIDs = New System.Windows.Forms.ComboBox
        Me.txtProjectEnd = New System.Windows.Forms.DateTimePicker
        Me.txtProjectStart = New System.Windows.Forms.DateTimePicker
        Me.btnSaveProject = New System.Windows.Forms.Button
        Me.lblProject = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtProjectNotes = New System.Windows.Forms.TextBox
        Me.lblEstimate = New System.Windows.Forms.Label
        Me.txtEstimate = New System.Windows.Forms.TextBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.lblHourlyRate = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblClient = New System.Windows.Forms.Label
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.cboProjectUser = New System.Windows.Forms.ComboBox
        Me.cboContact = New System.Windows.Forms.ComboBox
        Me.cboProjectClient = New System.Windows.Forms.ComboBox
        Me.txtHourlyRate = New System.Windows.Forms.TextBox
        Me.txtProjectName = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblBilledItem = New System.Windows.Forms.Label
        Me.cboBilledItem = New System.Windows.Forms.ComboBox
        Me.cboBilledID = New System.Windows.Forms.ComboBox
        Me.dtBillingWorkPerf = New System.Windows.Forms.DateTimePicker
        Me.lblBillingWorkDate = New System.Windows.Forms.Label
        Me.lblBilling = New System.Windows.Forms.Label
        Me.lblBillingID = New System.Windows.Forms.Label
        Me.cboBillingUserIDs = New System.Windows.Forms.ComboBox
        Me.cboBillingProjectIDs = New System.Windows.Forms.ComboBox
        Me.chkPaid = New System.Windows.Forms.CheckBox
        Me.chkBilled = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtPayDate = New System.Windows.Forms.DateTimePicker
        Me.txtBillingDescription = New System.Windows.Forms.TextBox
        Me.lblBillingDesc = New System.Windows.Forms.Label
        Me.btnBillingDelete = New System.Windows.Forms.Button
        Me.btnBillingSave = New System.Windows.Forms.Button
        Me.lblBillingNotes = New System.Windows.Forms.Label
        Me.txtBillingNotes = New System.Windows.Forms.TextBox
        Me.lblBillingHours = New System.Windows.Forms.Label
        Me.txtBillingHours = New System.Windows.Forms.TextBox
        Me.lblBillingDate = New System.Windows.Forms.Label
        Me.dtBillingDate = New System.Windows.Forms.DateTimePicker
        Me.lblBillingUser = New System.Windows.Forms.Label
        Me.cboBillingUser = New System.Windows.Forms.ComboBox
        Me.lblBillingProject = New System.Windows.Forms.Label
        Me.cboBillingProject = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtFax123 = New System.Windows.Forms.TextBox
        Me.txtFaxAC = New System.Windows.Forms.TextBox
        Me.txtFax4567 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtWorkPhone123 = New System.Windows.Forms.TextBox
        Me.txtWorkPhoneAC = New System.Windows.Forms.TextBox
        Me.txtWorkPhone4567 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtCellPhone123 = New System.Windows.Forms.TextBox
        Me.txtCellPhoneAC = New System.Windows.Forms.TextBox
        Me.txtCellPhone4567 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lblAC = New System.Windows.Forms.Label
        Me.txtHomePhone123 = New System.Windows.Forms.TextBox
        Me.txtHomePhoneAC = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblContactSelect = New System.Windows.Forms.Label
        Me.cboContactSelect = New System.Windows.Forms.ComboBox
        Me.cboContactSelectIDs = New System.Windows.Forms.ComboBox
        Me.btnContactDelete = New System.Windows.Forms.Button
        Me.cboContactClientIDs = New System.Windows.Forms.ComboBox
        Me.cboContactClient = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtAddressLine3 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtAddressLine2 = New System.Windows.Forms.TextBox
        Me.lblContactID = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnContactSave = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtContactNotes = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.txtHomePhone4567 = New System.Windows.Forms.TextBox
        Me.txtContactZip = New System.Windows.Forms.TextBox
        Me.txtContactState = New System.Windows.Forms.TextBox
        Me.txtContactCity = New System.Windows.Forms.TextBox
        Me.txtAddressLine1 = New System.Windows.Forms.TextBox
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.txtMiddleInit = New System.Windows.Forms.TextBox
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.lblReportingID = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtReportName = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.btnSaveReport = New System.Windows.Forms.Button
        Me.btnRunReport = New System.Windows.Forms.Button
        Me.btnDeleteReport = New System.Windows.Forms.Button
        Me.cboFormat = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.chkMarkPaid = New System.Windows.Forms.CheckBox
        Me.chkMarkInvoiced = New System.Windows.Forms.CheckBox
        Me.dtReportEnd = New System.Windows.Forms.DateTimePicker
        Me.Label35 = New System.Windows.Forms.Label
        Me.dtReportStart = New System.Windows.Forms.DateTimePicker
        Me.Label34 = New System.Windows.Forms.Label
        Me.lblOr = New System.Windows.Forms.Label
        Me.cboDateRange = New System.Windows.Forms.ComboBox
        Me.lblDateRange = New System.Windows.Forms.Label
        Me.cboReportingProjectIDs = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboReportingProject = New System.Windows.Forms.ComboBox
        Me.cboReportingClientsIDs = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboReportingClients = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cboSavedReportsIDs = New System.Windows.Forms.ComboBox
        Me.cboSavedReports = New System.Windows.Forms.ComboBox
        Me.lblSavedReports = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cboInvoice = New System.Windows.Forms.ComboBox
        Me.lblInvoices = New System.Windows.Forms.Label
        Me.btnInvoiceView = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cboSelectUserIDs = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cboSelectUser = New System.Windows.Forms.ComboBox
        Me.txtStatus = New System.Windows.Forms.ComboBox
        Me.btnUserDelete = New System.Windows.Forms.Button
        Me.txtUserType = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblUserID = New System.Windows.Forms.Label
        Me.lblUserIDlabel = New System.Windows.Forms.Label
        Me.btnSaveUser = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtUserNotes = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.txtUserLast = New System.Windows.Forms.TextBox
        Me.txtUserMiddle = New System.Windows.Forms.TextBox
        Me.txtUserFirst = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.btnLogo = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblLogo = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblAddress3 = New System.Windows.Forms.Label
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.lblAddress1 = New System.Windows.Forms.Label
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.txtLogo = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuNewClient = New System.Windows.Forms.MenuItem
        Me.mnuNewProject = New System.Windows.Forms.MenuItem
        Me.mnuNewBilling = New System.Windows.Forms.MenuItem
        Me.mnuNewReport = New System.Windows.Forms.MenuItem
        Me.mnuNewContact = New System.Windows.Forms.MenuItem
        Me.mnuNewUser = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.Setup.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Setup
        '
        Me.Setup.Controls.Add(Me.TabPage1)
        Me.Setup.Controls.Add(Me.TabPage2)
        Me.Setup.Controls.Add(Me.TabPage6)
        Me.Setup.Controls.Add(Me.TabPage3)
        Me.Setup.Controls.Add(Me.TabPage7)
        Me.Setup.Controls.Add(Me.TabPage8)
        Me.Setup.Controls.Add(Me.TabPage4)
        Me.Setup.Controls.Add(Me.TabPage5)
        Me.Setup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setup.Location = New System.Drawing.Point(0, 8)
        Me.Setup.Name = "Setup"
        Me.Setup.SelectedIndex = 0
        Me.Setup.Size = New System.Drawing.Size(632, 488)
        Me.Setup.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.txtClientStatus)
        Me.TabPage1.Controls.Add(Me.btnDelete)
        Me.TabPage1.Controls.Add(Me.ClientID)
        Me.TabPage1.Controls.Add(Me.lblClientID)
        Me.TabPage1.Controls.Add(Me.btnSaveClient)
        Me.TabPage1.Controls.Add(Me.lblDefaultRate)
        Me.TabPage1.Controls.Add(Me.txtDefaultRate)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtClientNotes)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblClientName)
        Me.TabPage1.Controls.Add(Me.txtClientTaxID)
        Me.TabPage1.Controls.Add(Me.txtClientZip)
        Me.TabPage1.Controls.Add(Me.txtClientState)
        Me.TabPage1.Controls.Add(Me.txtClientCity)
        Me.TabPage1.Controls.Add(Me.txtClientAddress3)
        Me.TabPage1.Controls.Add(Me.txtClientAddress2)
        Me.TabPage1.Controls.Add(Me.txtClientAddress1)
        Me.TabPage1.Controls.Add(Me.txtClientName)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(624, 462)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Clients"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblClients)
        Me.GroupBox1.Controls.Add(Me.cboClients)
        Me.GroupBox1.Controls.Add(Me.cboClientIDs)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 56)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        '
        'lblClients
        '
        Me.lblClients.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClients.Location = New System.Drawing.Point(8, 16)
        Me.lblClients.Name = "lblClients"
        Me.lblClients.Size = New System.Drawing.Size(88, 16)
        Me.lblClients.TabIndex = 1
        Me.lblClients.Text = "Select Client:"
        Me.lblClients.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboClients
        '
        Me.cboClients.BackColor = System.Drawing.SystemColors.Info
        Me.cboClients.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClients.Location = New System.Drawing.Point(104, 16)
        Me.cboClients.Name = "cboClients"
        Me.cboClients.Size = New System.Drawing.Size(400, 24)
        Me.cboClients.TabIndex = 0
        '
        'cboClientIDs
        '
        Me.cboClientIDs.Location = New System.Drawing.Point(520, 16)
        Me.cboClientIDs.Name = "cboClientIDs"
        Me.cboClientIDs.Size = New System.Drawing.Size(64, 21)
        Me.cboClientIDs.TabIndex = 27
        Me.cboClientIDs.Visible = False
        '
        'txtClientStatus
        '
        Me.txtClientStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientStatus.Items.AddRange(New Object() {"Active", "Prospect", "Inactive"})
        Me.txtClientStatus.Location = New System.Drawing.Point(112, 328)
        Me.txtClientStatus.Name = "txtClientStatus"
        Me.txtClientStatus.Size = New System.Drawing.Size(184, 21)
        Me.txtClientStatus.TabIndex = 10
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnDelete.Location = New System.Drawing.Point(432, 360)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 28
        Me.btnDelete.Text = "Delete"
        '
        'ClientID
        '
        Me.ClientID.Location = New System.Drawing.Point(400, 320)
        Me.ClientID.Name = "ClientID"
        Me.ClientID.Size = New System.Drawing.Size(100, 16)
        Me.ClientID.TabIndex = 26
        '
        'lblClientID
        '
        Me.lblClientID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientID.Location = New System.Drawing.Point(320, 320)
        Me.lblClientID.Name = "lblClientID"
        Me.lblClientID.Size = New System.Drawing.Size(64, 23)
        Me.lblClientID.TabIndex = 25
        Me.lblClientID.Text = "Client ID:"
        Me.lblClientID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSaveClient
        '
        Me.btnSaveClient.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnSaveClient.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveClient.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSaveClient.Location = New System.Drawing.Point(528, 360)
        Me.btnSaveClient.Name = "btnSaveClient"
        Me.btnSaveClient.TabIndex = 35
        Me.btnSaveClient.Text = "Save"
        '
        'lblDefaultRate
        '
        Me.lblDefaultRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultRate.Location = New System.Drawing.Point(8, 360)
        Me.lblDefaultRate.Name = "lblDefaultRate"
        Me.lblDefaultRate.Size = New System.Drawing.Size(100, 16)
        Me.lblDefaultRate.TabIndex = 23
        Me.lblDefaultRate.Text = "Hourly Rate:"
        Me.lblDefaultRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDefaultRate
        '
        Me.txtDefaultRate.BackColor = System.Drawing.SystemColors.Info
        Me.txtDefaultRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultRate.Location = New System.Drawing.Point(112, 360)
        Me.txtDefaultRate.MaxLength = 50
        Me.txtDefaultRate.Name = "txtDefaultRate"
        Me.txtDefaultRate.Size = New System.Drawing.Size(184, 21)
        Me.txtDefaultRate.TabIndex = 11
        Me.txtDefaultRate.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(344, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 23)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Notes:"
        '
        'txtClientNotes
        '
        Me.txtClientNotes.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientNotes.Location = New System.Drawing.Point(392, 72)
        Me.txtClientNotes.Multiline = True
        Me.txtClientNotes.Name = "txtClientNotes"
        Me.txtClientNotes.Size = New System.Drawing.Size(216, 232)
        Me.txtClientNotes.TabIndex = 20
        Me.txtClientNotes.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 328)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Status:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Tax ID:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Zip:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "State:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "City:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Address Line 3:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Address Line 2:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Address Line 1:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblClientName
        '
        Me.lblClientName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientName.Location = New System.Drawing.Point(8, 72)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(100, 16)
        Me.lblClientName.TabIndex = 10
        Me.lblClientName.Text = "Client Name:"
        Me.lblClientName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtClientTaxID
        '
        Me.txtClientTaxID.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientTaxID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientTaxID.Location = New System.Drawing.Point(112, 296)
        Me.txtClientTaxID.MaxLength = 50
        Me.txtClientTaxID.Name = "txtClientTaxID"
        Me.txtClientTaxID.Size = New System.Drawing.Size(184, 21)
        Me.txtClientTaxID.TabIndex = 9
        Me.txtClientTaxID.Text = ""
        '
        'txtClientZip
        '
        Me.txtClientZip.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientZip.Location = New System.Drawing.Point(112, 264)
        Me.txtClientZip.MaxLength = 15
        Me.txtClientZip.Name = "txtClientZip"
        Me.txtClientZip.Size = New System.Drawing.Size(184, 21)
        Me.txtClientZip.TabIndex = 8
        Me.txtClientZip.Text = ""
        '
        'txtClientState
        '
        Me.txtClientState.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientState.Location = New System.Drawing.Point(112, 232)
        Me.txtClientState.MaxLength = 2
        Me.txtClientState.Name = "txtClientState"
        Me.txtClientState.Size = New System.Drawing.Size(32, 21)
        Me.txtClientState.TabIndex = 7
        Me.txtClientState.Text = ""
        '
        'txtClientCity
        '
        Me.txtClientCity.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientCity.Location = New System.Drawing.Point(112, 200)
        Me.txtClientCity.MaxLength = 100
        Me.txtClientCity.Name = "txtClientCity"
        Me.txtClientCity.Size = New System.Drawing.Size(184, 21)
        Me.txtClientCity.TabIndex = 6
        Me.txtClientCity.Text = ""
        '
        'txtClientAddress3
        '
        Me.txtClientAddress3.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientAddress3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientAddress3.Location = New System.Drawing.Point(112, 168)
        Me.txtClientAddress3.MaxLength = 100
        Me.txtClientAddress3.Name = "txtClientAddress3"
        Me.txtClientAddress3.Size = New System.Drawing.Size(184, 21)
        Me.txtClientAddress3.TabIndex = 5
        Me.txtClientAddress3.Text = ""
        '
        'txtClientAddress2
        '
        Me.txtClientAddress2.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientAddress2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientAddress2.Location = New System.Drawing.Point(112, 136)
        Me.txtClientAddress2.MaxLength = 100
        Me.txtClientAddress2.Name = "txtClientAddress2"
        Me.txtClientAddress2.Size = New System.Drawing.Size(184, 21)
        Me.txtClientAddress2.TabIndex = 4
        Me.txtClientAddress2.Text = ""
        '
        'txtClientAddress1
        '
        Me.txtClientAddress1.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientAddress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientAddress1.Location = New System.Drawing.Point(112, 104)
        Me.txtClientAddress1.MaxLength = 100
        Me.txtClientAddress1.Name = "txtClientAddress1"
        Me.txtClientAddress1.Size = New System.Drawing.Size(184, 21)
        Me.txtClientAddress1.TabIndex = 3
        Me.txtClientAddress1.Text = ""
        '
        'txtClientName
        '
        Me.txtClientName.BackColor = System.Drawing.SystemColors.Info
        Me.txtClientName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientName.Location = New System.Drawing.Point(112, 72)
        Me.txtClientName.MaxLength = 100
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Size = New System.Drawing.Size(184, 21)
        Me.txtClientName.TabIndex = 2
        Me.txtClientName.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.btnProjectDelete)
        Me.TabPage2.Controls.Add(Me.txtProjectType)
        Me.TabPage2.Controls.Add(Me.cboProjectUserIDs)
        Me.TabPage2.Controls.Add(Me.cboContactIDs)
        Me.TabPage2.Controls.Add(Me.cboProjectClientIDs)
        Me.TabPage2.Controls.Add(Me.txtProjectEnd)
        Me.TabPage2.Controls.Add(Me.txtProjectStart)
        Me.TabPage2.Controls.Add(Me.btnSaveProject)
        Me.TabPage2.Controls.Add(Me.lblProject)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.lblNotes)
        Me.TabPage2.Controls.Add(Me.txtProjectNotes)
        Me.TabPage2.Controls.Add(Me.lblEstimate)
        Me.TabPage2.Controls.Add(Me.txtEstimate)
        Me.TabPage2.Controls.Add(Me.lblUser)
        Me.TabPage2.Controls.Add(Me.lblHourlyRate)
        Me.TabPage2.Controls.Add(Me.lblType)
        Me.TabPage2.Controls.Add(Me.lblEndDate)
        Me.TabPage2.Controls.Add(Me.lblStartDate)
        Me.TabPage2.Controls.Add(Me.lblContact)
        Me.TabPage2.Controls.Add(Me.lblClient)
        Me.TabPage2.Controls.Add(Me.lblProjectName)
        Me.TabPage2.Controls.Add(Me.cboProjectUser)
        Me.TabPage2.Controls.Add(Me.cboContact)
        Me.TabPage2.Controls.Add(Me.cboProjectClient)
        Me.TabPage2.Controls.Add(Me.txtHourlyRate)
        Me.TabPage2.Controls.Add(Me.txtProjectName)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(624, 462)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Projects"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboProjectIDs)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.cboProject)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 56)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        '
        'cboProjectIDs
        '
        Me.cboProjectIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProjectIDs.Location = New System.Drawing.Point(512, 16)
        Me.cboProjectIDs.Name = "cboProjectIDs"
        Me.cboProjectIDs.Size = New System.Drawing.Size(88, 25)
        Me.cboProjectIDs.TabIndex = 25
        Me.cboProjectIDs.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Select Project:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboProject
        '
        Me.cboProject.BackColor = System.Drawing.SystemColors.Info
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.Location = New System.Drawing.Point(104, 16)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(400, 21)
        Me.cboProject.TabIndex = 23
        '
        'btnProjectDelete
        '
        Me.btnProjectDelete.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnProjectDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProjectDelete.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnProjectDelete.Location = New System.Drawing.Point(432, 360)
        Me.btnProjectDelete.Name = "btnProjectDelete"
        Me.btnProjectDelete.TabIndex = 37
        Me.btnProjectDelete.Text = "Delete"
        '
        'txtProjectType
        '
        Me.txtProjectType.BackColor = System.Drawing.SystemColors.Info
        Me.txtProjectType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectType.Items.AddRange(New Object() {"Hourly", "Fixed Rate"})
        Me.txtProjectType.Location = New System.Drawing.Point(112, 232)
        Me.txtProjectType.Name = "txtProjectType"
        Me.txtProjectType.Size = New System.Drawing.Size(184, 21)
        Me.txtProjectType.TabIndex = 31
        '
        'cboProjectUserIDs
        '
        Me.cboProjectUserIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProjectUserIDs.Location = New System.Drawing.Point(248, 360)
        Me.cboProjectUserIDs.Name = "cboProjectUserIDs"
        Me.cboProjectUserIDs.Size = New System.Drawing.Size(48, 25)
        Me.cboProjectUserIDs.TabIndex = 30
        Me.cboProjectUserIDs.Visible = False
        '
        'cboContactIDs
        '
        Me.cboContactIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboContactIDs.Location = New System.Drawing.Point(304, 136)
        Me.cboContactIDs.Name = "cboContactIDs"
        Me.cboContactIDs.Size = New System.Drawing.Size(40, 25)
        Me.cboContactIDs.TabIndex = 29
        Me.cboContactIDs.Visible = False
        '
        'cboProjectClientIDs
        '
        Me.cboProjectClientIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProjectClientIDs.Location = New System.Drawing.Point(304, 104)
        Me.cboProjectClientIDs.Name = "cboProjectClientIDs"
        Me.cboProjectClientIDs.Size = New System.Drawing.Size(40, 25)
        Me.cboProjectClientIDs.TabIndex = 28
        Me.cboProjectClientIDs.Visible = False
        '
        'txtProjectEnd
        '
        Me.txtProjectEnd.CalendarTitleBackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtProjectEnd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtProjectEnd.Location = New System.Drawing.Point(112, 200)
        Me.txtProjectEnd.Name = "txtProjectEnd"
        Me.txtProjectEnd.Size = New System.Drawing.Size(96, 21)
        Me.txtProjectEnd.TabIndex = 28
        '
        'txtProjectStart
        '
        Me.txtProjectStart.CalendarTitleBackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtProjectStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtProjectStart.Location = New System.Drawing.Point(112, 168)
        Me.txtProjectStart.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.txtProjectStart.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.txtProjectStart.Name = "txtProjectStart"
        Me.txtProjectStart.Size = New System.Drawing.Size(96, 21)
        Me.txtProjectStart.TabIndex = 27
        '
        'btnSaveProject
        '
        Me.btnSaveProject.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnSaveProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveProject.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSaveProject.Location = New System.Drawing.Point(528, 360)
        Me.btnSaveProject.Name = "btnSaveProject"
        Me.btnSaveProject.TabIndex = 38
        Me.btnSaveProject.Text = "Save"
        '
        'lblProject
        '
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(400, 320)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(88, 23)
        Me.lblProject.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(312, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Project ID:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNotes
        '
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(312, 72)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(72, 23)
        Me.lblNotes.TabIndex = 19
        Me.lblNotes.Text = "Description:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtProjectNotes
        '
        Me.txtProjectNotes.BackColor = System.Drawing.SystemColors.Info
        Me.txtProjectNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectNotes.Location = New System.Drawing.Point(392, 72)
        Me.txtProjectNotes.Multiline = True
        Me.txtProjectNotes.Name = "txtProjectNotes"
        Me.txtProjectNotes.Size = New System.Drawing.Size(216, 232)
        Me.txtProjectNotes.TabIndex = 36
        Me.txtProjectNotes.Text = ""
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
