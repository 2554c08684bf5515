Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
    'lblContactSelect
    '
    Me.lblContactSelect.Size = New System.Drawing.Size(96, 16)
    Me.lblContactSelect.TabIndex = 28
    Me.lblContactSelect.Text = "Select Contact:"
    Me.lblContactSelect.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cboContactSelect
    '
    Me.cboContactSelect.BackColor = System.Drawing.SystemColors.Info
    Me.cboContactSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboContactSelect.Location = New System.Drawing.Point(104, 24)
    Me.cboContactSelect.Name = "cboContactSelect"
    Me.cboContactSelect.Size = New System.Drawing.Size(400, 21)
    Me.cboContactSelect.TabIndex = 27
    '
    'cboContactSelectIDs
    '
    Me.cboContactSelectIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboContactSelectIDs.Location = New System.Drawing.Point(520, 24)
    Me.cboContactSelectIDs.Name = "cboContactSelectIDs"
    Me.cboContactSelectIDs.Size = New System.Drawing.Size(72, 25)
    Me.cboContactSelectIDs.TabIndex = 66
    Me.cboContactSelectIDs.Visible = False
    '
    'btnContactDelete
    '
    Me.btnContactDelete.BackColor = System.Drawing.SystemColors.Desktop
    Me.btnContactDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnContactDelete.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnContactDelete.Location = New System.Drawing.Point(432, 360)
    Me.btnContactDelete.Name = "btnContactDelete"
    Me.btnContactDelete.TabIndex = 52
    Me.btnContactDelete.Text = "Delete"
    '
    'cboContactClientIDs
    '
    Me.cboContactClientIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboContactClientIDs.Location = New System.Drawing.Point(544, 328)
    Me.cboContactClientIDs.Name = "cboContactClientIDs"
    Me.cboContactClientIDs.Size = New System.Drawing.Size(64, 25)
    Me.cboContactClientIDs.TabIndex = 67
    Me.cboContactClientIDs.Visible = False
    '
    'cboContactClient
    '
    Me.cboContactClient.BackColor = System.Drawing.SystemColors.Info
    Me.cboContactClient.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboContactClient.Location = New System.Drawing.Point(408, 304)
    Me.cboContactClient.Name = "cboContactClient"
    Me.cboContactClient.Size = New System.Drawing.Size(200, 21)
    Me.cboContactClient.TabIndex = 51
    '
    'Label29
    '
    Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label29.Location = New System.Drawing.Point(328, 304)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(72, 16)
    Me.Label29.TabIndex = 64
    Me.Label29.Text = "Client:"
    Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label28
    '
    Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label28.Location = New System.Drawing.Point(320, 168)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(80, 16)
    Me.Label28.TabIndex = 59
    Me.Label28.Text = "Fax:"
    Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label25
    '
    Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.Location = New System.Drawing.Point(16, 232)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(88, 16)
    Me.Label25.TabIndex = 57
    Me.Label25.Text = "Address Line 3:"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtAddressLine3
    '
    Me.txtAddressLine3.BackColor = System.Drawing.SystemColors.Info
    Me.txtAddressLine3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAddressLine3.Location = New System.Drawing.Point(112, 232)
    Me.txtAddressLine3.MaxLength = 50
    Me.txtAddressLine3.Name = "txtAddressLine3"
    Me.txtAddressLine3.Size = New System.Drawing.Size(184, 21)
    Me.txtAddressLine3.TabIndex = 34
    Me.txtAddressLine3.Text = ""
    '
    'Label24
    '
    Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label24.Location = New System.Drawing.Point(16, 200)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(88, 16)
    Me.Label24.TabIndex = 55
    Me.Label24.Text = "Address Line 2:"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtAddressLine2
    '
    Me.txtAddressLine2.BackColor = System.Drawing.SystemColors.Info
    Me.txtAddressLine2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAddressLine2.Location = New System.Drawing.Point(112, 200)
    Me.txtAddressLine2.MaxLength = 50
    Me.txtAddressLine2.Name = "txtAddressLine2"
    Me.txtAddressLine2.Size = New System.Drawing.Size(184, 21)
    Me.txtAddressLine2.TabIndex = 33
    Me.txtAddressLine2.Text = ""
    '
    'lblContactID
    '
    Me.lblContactID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblContactID.Location = New System.Drawing.Point(408, 336)
    Me.lblContactID.Name = "lblContactID"
    Me.lblContactID.TabIndex = 53
    '
    'Label13
    '
    Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label13.Location = New System.Drawing.Point(328, 336)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(72, 23)
    Me.Label13.TabIndex = 52
    Me.Label13.Text = "Contact ID:"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'btnContactSave
    '
    Me.btnContactSave.BackColor = System.Drawing.SystemColors.Desktop
    Me.btnContactSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnContactSave.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnContactSave.Location = New System.Drawing.Point(528, 360)
    Me.btnContactSave.Name = "btnContactSave"
    Me.btnContactSave.TabIndex = 53
    Me.btnContactSave.Text = "Save"
    '
    'Label14
    '
    Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label14.Location = New System.Drawing.Point(328, 136)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(80, 16)
    Me.Label14.TabIndex = 50
    Me.Label14.Text = "Work Phone:"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label15
    '
    Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label15.Location = New System.Drawing.Point(360, 208)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(40, 23)
    Me.Label15.TabIndex = 48
    Me.Label15.Text = "Notes:"
    '
    'txtContactNotes
    '
    Me.txtContactNotes.BackColor = System.Drawing.SystemColors.Info
    Me.txtContactNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtContactNotes.Location = New System.Drawing.Point(408, 208)
    Me.txtContactNotes.Multiline = True
    Me.txtContactNotes.Name = "txtContactNotes"
    Me.txtContactNotes.Size = New System.Drawing.Size(200, 80)
    Me.txtContactNotes.TabIndex = 50
    Me.txtContactNotes.Text = ""
    '
    'Label16
    '
    Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.Location = New System.Drawing.Point(336, 104)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(72, 16)
    Me.Label16.TabIndex = 46
    Me.Label16.Text = "Cell Phone:"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label17
    '
    Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label17.Location = New System.Drawing.Point(328, 72)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(80, 16)
    Me.Label17.TabIndex = 44
    Me.Label17.Text = "Home Phone:"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label18
    '
    Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.Location = New System.Drawing.Point(64, 328)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(40, 16)
    Me.Label18.TabIndex = 43
    Me.Label18.Text = "Zip:"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label19
    '
    Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.Location = New System.Drawing.Point(48, 296)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(56, 16)
    Me.Label19.TabIndex = 42
    Me.Label19.Text = "State:"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label20
    '
    Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label20.Location = New System.Drawing.Point(64, 264)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(40, 16)
    Me.Label20.TabIndex = 41
    Me.Label20.Text = "City:"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label21
    '
    Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label21.Location = New System.Drawing.Point(16, 168)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(88, 16)
    Me.Label21.TabIndex = 40
    Me.Label21.Text = "Address Line 1:"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label22
    '
    Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.Location = New System.Drawing.Point(32, 136)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(72, 16)
    Me.Label22.TabIndex = 39
    Me.Label22.Text = "Last Name:"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label23
    '
    Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.Location = New System.Drawing.Point(24, 104)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(88, 16)
    Me.Label23.TabIndex = 38
    Me.Label23.Text = "Middle Initial:"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblFirstName
    '
    Me.lblFirstName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblFirstName.Location = New System.Drawing.Point(32, 72)
    Me.lblFirstName.Name = "lblFirstName"
    Me.lblFirstName.Size = New System.Drawing.Size(80, 16)
    Me.lblFirstName.TabIndex = 37
    Me.lblFirstName.Text = "First Name:"
    Me.lblFirstName.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtHomePhone4567
    '
    Me.txtHomePhone4567.BackColor = System.Drawing.SystemColors.Info
    Me.txtHomePhone4567.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHomePhone4567.Location = New System.Drawing.Point(536, 72)
    Me.txtHomePhone4567.MaxLength = 50
    Me.txtHomePhone4567.Name = "txtHomePhone4567"
    Me.txtHomePhone4567.Size = New System.Drawing.Size(64, 21)
    Me.txtHomePhone4567.TabIndex = 40
    Me.txtHomePhone4567.Text = ""
    '
    'txtContactZip
    '
    Me.txtContactZip.BackColor = System.Drawing.SystemColors.Info
    Me.txtContactZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtContactZip.Location = New System.Drawing.Point(112, 328)
    Me.txtContactZip.MaxLength = 15
    Me.txtContactZip.Name = "txtContactZip"
    Me.txtContactZip.Size = New System.Drawing.Size(184, 21)
    Me.txtContactZip.TabIndex = 37
    Me.txtContactZip.Text = ""
    '
    'txtContactState
    '
    Me.txtContactState.BackColor = System.Drawing.SystemColors.Info
    Me.txtContactState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtContactState.Location = New System.Drawing.Point(112, 296)
    Me.txtContactState.MaxLength = 2
    Me.txtContactState.Name = "txtContactState"
    Me.txtContactState.Size = New System.Drawing.Size(24, 21)
    Me.txtContactState.TabIndex = 36
    Me.txtContactState.Text = ""
    '
    'txtContactCity
    '
    Me.txtContactCity.BackColor = System.Drawing.SystemColors.Info
    Me.txtContactCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtContactCity.Location = New System.Drawing.Point(112, 264)
    Me.txtContactCity.MaxLength = 50
    Me.txtContactCity.Name = "txtContactCity"
    Me.txtContactCity.Size = New System.Drawing.Size(184, 21)
    Me.txtContactCity.TabIndex = 35
    Me.txtContactCity.Text = ""
    '
    'txtAddressLine1
    '
    Me.txtAddressLine1.BackColor = System.Drawing.SystemColors.Info
    Me.txtAddressLine1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAddressLine1.Location = New System.Drawing.Point(112, 168)
    Me.txtAddressLine1.MaxLength = 50
    Me.txtAddressLine1.Name = "txtAddressLine1"
    Me.txtAddressLine1.Size = New System.Drawing.Size(184, 21)
    Me.txtAddressLine1.TabIndex = 32
    Me.txtAddressLine1.Text = ""
    '
    'txtLastName
    '
    Me.txtLastName.BackColor = System.Drawing.SystemColors.Info
    Me.txtLastName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLastName.Location = New System.Drawing.Point(112, 136)
    Me.txtLastName.MaxLength = 50
    Me.txtLastName.Name = "txtLastName"
    Me.txtLastName.Size = New System.Drawing.Size(184, 21)
    Me.txtLastName.TabIndex = 31
    Me.txtLastName.Text = ""
    '
    'txtMiddleInit
    '
    Me.txtMiddleInit.BackColor = System.Drawing.SystemColors.Info
    Me.txtMiddleInit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtMiddleInit.Location = New System.Drawing.Point(112, 104)
    Me.txtMiddleInit.MaxLength = 1
    Me.txtMiddleInit.Name = "txtMiddleInit"
    Me.txtMiddleInit.Size = New System.Drawing.Size(32, 21)
    Me.txtMiddleInit.TabIndex = 30
    Me.txtMiddleInit.Text = ""
    '
    'txtFirstName
    '
    Me.txtFirstName.BackColor = System.Drawing.SystemColors.Info
    Me.txtFirstName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFirstName.Location = New System.Drawing.Point(112, 72)
    Me.txtFirstName.MaxLength = 50
    Me.txtFirstName.Name = "txtFirstName"
    Me.txtFirstName.Size = New System.Drawing.Size(184, 21)
    Me.txtFirstName.TabIndex = 29
    Me.txtFirstName.Text = ""
    '
    'TabPage7
    '
    Me.TabPage7.Controls.Add(Me.lblReportingID)
    Me.TabPage7.Controls.Add(Me.Label39)
    Me.TabPage7.Controls.Add(Me.txtReportName)
    Me.TabPage7.Controls.Add(Me.Label38)
    Me.TabPage7.Controls.Add(Me.btnSaveReport)
    Me.TabPage7.Controls.Add(Me.btnRunReport)
    Me.TabPage7.Controls.Add(Me.btnDeleteReport)
    Me.TabPage7.Controls.Add(Me.cboFormat)
    Me.TabPage7.Controls.Add(Me.Label37)
    Me.TabPage7.Controls.Add(Me.chkMarkPaid)
    Me.TabPage7.Controls.Add(Me.chkMarkInvoiced)
    Me.TabPage7.Controls.Add(Me.dtReportEnd)
    Me.TabPage7.Controls.Add(Me.Label35)
    Me.TabPage7.Controls.Add(Me.dtReportStart)
    Me.TabPage7.Controls.Add(Me.Label34)
    Me.TabPage7.Controls.Add(Me.lblOr)
    Me.TabPage7.Controls.Add(Me.cboDateRange)
    Me.TabPage7.Controls.Add(Me.lblDateRange)
    Me.TabPage7.Controls.Add(Me.cboReportingProjectIDs)
    Me.TabPage7.Controls.Add(Me.Label33)
    Me.TabPage7.Controls.Add(Me.cboReportingProject)
    Me.TabPage7.Controls.Add(Me.cboReportingClientsIDs)
    Me.TabPage7.Controls.Add(Me.Label31)
    Me.TabPage7.Controls.Add(Me.cboReportingClients)
    Me.TabPage7.Controls.Add(Me.GroupBox7)
    Me.TabPage7.Location = New System.Drawing.Point(4, 22)
    Me.TabPage7.Name = "TabPage7"
    Me.TabPage7.Size = New System.Drawing.Size(624, 462)
    Me.TabPage7.TabIndex = 6
    Me.TabPage7.Text = "Invoices"
    '
    'lblReportingID
    '
    Me.lblReportingID.Location = New System.Drawing.Point(112, 384)
    Me.lblReportingID.Name = "lblReportingID"
    Me.lblReportingID.TabIndex = 108
    '
    'Label39
    '
    Me.Label39.Location = New System.Drawing.Point(32, 384)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(72, 23)
    Me.Label39.TabIndex = 107
    Me.Label39.Text = "Report ID:"
    Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtReportName
    '
    Me.txtReportName.BackColor = System.Drawing.SystemColors.Info
    Me.txtReportName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtReportName.Location = New System.Drawing.Point(112, 72)
    Me.txtReportName.MaxLength = 100
    Me.txtReportName.Name = "txtReportName"
    Me.txtReportName.Size = New System.Drawing.Size(272, 21)
    Me.txtReportName.TabIndex = 1
    Me.txtReportName.Text = ""
    '
    'Label38
    '
    Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label38.Location = New System.Drawing.Point(16, 72)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(88, 23)
    Me.Label38.TabIndex = 105
    Me.Label38.Text = "Report Name:"
    Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'btnSaveReport
    '
    Me.btnSaveReport.BackColor = System.Drawing.SystemColors.Desktop
    Me.btnSaveReport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSaveReport.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnSaveReport.Location = New System.Drawing.Point(536, 360)
    Me.btnSaveReport.Name = "btnSaveReport"
    Me.btnSaveReport.TabIndex = 11
    Me.btnSaveReport.Text = "Save"
    '
    'btnRunReport
    '
    Me.btnRunReport.BackColor = System.Drawing.SystemColors.Desktop
    Me.btnRunReport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnRunReport.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnRunReport.Location = New System.Drawing.Point(448, 400)
    Me.btnRunReport.Name = "btnRunReport"
    Me.btnRunReport.Size = New System.Drawing.Size(160, 23)
    Me.btnRunReport.TabIndex = 12
    Me.btnRunReport.Text = "Generate Invoice"
    '
    'btnDeleteReport
    '
    Me.btnDeleteReport.BackColor = System.Drawing.SystemColors.Desktop
    Me.btnDeleteReport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnDeleteReport.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnDeleteReport.Location = New System.Drawing.Point(448, 360)
    Me.btnDeleteReport.Name = "btnDeleteReport"
    Me.btnDeleteReport.TabIndex = 10
    Me.btnDeleteReport.Text = "Delete"
    '
    'cboFormat
    '
    Me.cboFormat.BackColor = System.Drawing.SystemColors.Info
    Me.cboFormat.Enabled = False
    Me.cboFormat.Items.AddRange(New Object() {"HTML"})
    Me.cboFormat.Location = New System.Drawing.Point(112, 344)
    Me.cboFormat.Name = "cboFormat"
    Me.cboFormat.Size = New System.Drawing.Size(136, 21)
    Me.cboFormat.TabIndex = 9
    Me.cboFormat.Text = "HTML"
    '
    'Label37
    '
    Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label37.Location = New System.Drawing.Point(8, 344)
    Me.Label37.Name = "Label37"
    Me.Label37.TabIndex = 100
    Me.Label37.Text = "Format:"
    Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'chkMarkPaid
    '
    Me.chkMarkPaid.BackColor = System.Drawing.SystemColors.Control
    Me.chkMarkPaid.Location = New System.Drawing.Point(112, 312)
    Me.chkMarkPaid.Name = "chkMarkPaid"
    Me.chkMarkPaid.Size = New System.Drawing.Size(240, 24)
    Me.chkMarkPaid.TabIndex = 8
    Me.chkMarkPaid.Text = "Mark Items as Paid"
    '
    'chkMarkInvoiced
    '
    Me.chkMarkInvoiced.Location = New System.Drawing.Point(112, 288)
    Me.chkMarkInvoiced.Name = "chkMarkInvoiced"
    Me.chkMarkInvoiced.Size = New System.Drawing.Size(240, 24)
    Me.chkMarkInvoiced.TabIndex = 7
    Me.chkMarkInvoiced.Text = "Mark Items as Invoiced"
    '
    'dtReportEnd
    '
    Me.dtReportEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtReportEnd.Location = New System.Drawing.Point(184, 256)
    Me.dtReportEnd.Name = "dtReportEnd"
    Me.dtReportEnd.Size = New System.Drawing.Size(96, 21)
    Me.dtReportEnd.TabIndex = 6
    '
    'Label35
    '
    Me.Label35.Location = New System.Drawing.Point(112, 256)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(64, 23)
    Me.Label35.TabIndex = 96
    Me.Label35.Text = "End Date:"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'dtReportStart
    '
    Me.dtReportStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtReportStart.Location = New System.Drawing.Point(184, 224)
    Me.dtReportStart.Name = "dtReportStart"
    Me.dtReportStart.Size = New System.Drawing.Size(96, 21)
    Me.dtReportStart.TabIndex = 5
    '
    'Label34
    '
    Me.Label34.Location = New System.Drawing.Point(112, 224)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(72, 23)
    Me.Label34.TabIndex = 93
    Me.Label34.Text = "Start Date:"
    '
    'lblOr
    '
    Me.lblOr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblOr.Location = New System.Drawing.Point(208, 200)
    Me.lblOr.Name = "lblOr"
    Me.lblOr.Size = New System.Drawing.Size(40, 23)
    Me.lblOr.TabIndex = 92
    Me.lblOr.Text = "- OR - "
    '
    'cboDateRange
    '
    Me.cboDateRange.BackColor = System.Drawing.SystemColors.Info
    Me.cboDateRange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboDateRange.Items.AddRange(New Object() {"This Month", "Last Month", "All Not Previously Invoiced", "All"})
    Me.cboDateRange.Location = New System.Drawing.Point(112, 168)
    Me.cboDateRange.Name = "cboDateRange"
    Me.cboDateRange.Size = New System.Drawing.Size(272, 21)
    Me.cboDateRange.TabIndex = 4
    '
    'lblDateRange
    '
    Me.lblDateRange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDateRange.Location = New System.Drawing.Point(24, 168)
    Me.lblDateRange.Name = "lblDateRange"
    Me.lblDateRange.Size = New System.Drawing.Size(80, 23)
    Me.lblDateRange.TabIndex = 90
    Me.lblDateRange.Text = "Date Range:"
    Me.lblDateRange.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cboReportingProjectIDs
    '
    Me.cboReportingProjectIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboReportingProjectIDs.Location = New System.Drawing.Point(392, 136)
    Me.cboReportingProjectIDs.Name = "cboReportingProjectIDs"
    Me.cboReportingProjectIDs.Size = New System.Drawing.Size(48, 25)
    Me.cboReportingProjectIDs.TabIndex = 89
    Me.cboReportingProjectIDs.Visible = False
    '
    'Label33
    '
    Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label33.Location = New System.Drawing.Point(48, 136)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(56, 23)
    Me.Label33.TabIndex = 88
    Me.Label33.Text = "Project:"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cboReportingProject
    '
    Me.cboReportingProject.BackColor = System.Drawing.SystemColors.Info
    Me.cboReportingProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboReportingProject.Location = New System.Drawing.Point(112, 136)
    Me.cboReportingProject.Name = "cboReportingProject"
    Me.cboReportingProject.Size = New System.Drawing.Size(272, 21)
    Me.cboReportingProject.TabIndex = 3
    '
    'cboReportingClientsIDs
    '
    Me.cboReportingClientsIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboReportingClientsIDs.Location = New System.Drawing.Point(392, 104)
    Me.cboReportingClientsIDs.Name = "cboReportingClientsIDs"
    Me.cboReportingClientsIDs.Size = New System.Drawing.Size(40, 25)
    Me.cboReportingClientsIDs.TabIndex = 31
    Me.cboReportingClientsIDs.Visible = False
    '
    'Label31
    '
    Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label31.Location = New System.Drawing.Point(48, 104)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(56, 23)
    Me.Label31.TabIndex = 29
    Me.Label31.Text = "Client:"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cboReportingClients
    '
    Me.cboReportingClients.BackColor = System.Drawing.SystemColors.Info
    Me.cboReportingClients.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboReportingClients.Location = New System.Drawing.Point(112, 104)
    Me.cboReportingClients.Name = "cboReportingClients"
    Me.cboReportingClients.Size = New System.Drawing.Size(272, 21)
    Me.cboReportingClients.TabIndex = 2
    '
    'GroupBox7
    '
    Me.GroupBox7.Controls.Add(Me.cboSavedReportsIDs)
    Me.GroupBox7.Controls.Add(Me.cboSavedReports)
    Me.GroupBox7.Controls.Add(Me.lblSavedReports)
    Me.GroupBox7.Location = New System.Drawing.Point(8, 0)
    Me.GroupBox7.Name = "GroupBox7"
    Me.GroupBox7.Size = New System.Drawing.Size(600, 64)
    Me.GroupBox7.TabIndex = 0
    Me.GroupBox7.TabStop = False
    '
    'cboSavedReportsIDs
    '
    Me.cboSavedReportsIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboSavedReportsIDs.Location = New System.Drawing.Point(384, 24)
    Me.cboSavedReportsIDs.Name = "cboSavedReportsIDs"
    Me.cboSavedReportsIDs.Size = New System.Drawing.Size(88, 25)
    Me.cboSavedReportsIDs.TabIndex = 26
    Me.cboSavedReportsIDs.Visible = False
    '
    'cboSavedReports
    '
    Me.cboSavedReports.BackColor = System.Drawing.SystemColors.Info
    Me.cboSavedReports.Location = New System.Drawing.Point(104, 24)
    Me.cboSavedReports.Name = "cboSavedReports"
    Me.cboSavedReports.Size = New System.Drawing.Size(272, 21)
    Me.cboSavedReports.TabIndex = 0
    '
    'lblSavedReports
    '
    Me.lblSavedReports.Location = New System.Drawing.Point(8, 24)
    Me.lblSavedReports.Name = "lblSavedReports"
    Me.lblSavedReports.Size = New System.Drawing.Size(96, 23)
    Me.lblSavedReports.TabIndex = 100
    Me.lblSavedReports.Text = "Saved Reports:"
    Me.lblSavedReports.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'TabPage8
    '
    Me.TabPage8.Controls.Add(Me.GroupBox8)
    Me.TabPage8.Location = New System.Drawing.Point(4, 22)
    Me.TabPage8.Name = "TabPage8"
    Me.TabPage8.Size = New System.Drawing.Size(624, 462)
    Me.TabPage8.TabIndex = 7
    Me.TabPage8.Text = "Archives"
    '
    'GroupBox8
    '
    Me.GroupBox8.Controls.Add(Me.cboInvoice)
    Me.GroupBox8.Controls.Add(Me.lblInvoices)
    Me.GroupBox8.Controls.Add(Me.btnInvoiceView)
    Me.GroupBox8.Controls.Add(Me.Label27)
    Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
    Me.GroupBox8.Name = "GroupBox8"
    Me.GroupBox8.Size = New System.Drawing.Size(600, 80)
    Me.GroupBox8.TabIndex = 4
    Me.GroupBox8.TabStop = False
    '
    'cboInvoice
    '
    Me.cboInvoice.BackColor = System.Drawing.SystemColors.Info
    Me.cboInvoice.Location = New System.Drawing.Point(112, 48)
    Me.cboInvoice.Name = "cboInvoice"
    Me.cboInvoice.Size = New System.Drawing.Size(272, 21)
    Me.cboInvoice.TabIndex = 2
    '
    'lblInvoices
    '
    Me.lblInvoices.Location = New System.Drawing.Point(32, 48)
    Me.lblInvoices.Name = "lblInvoices"
    Me.lblInvoices.Size = New System.Drawing.Size(72, 23)
    Me.lblInvoices.TabIndex = 3
    Me.lblInvoices.Text = "Invoices:"
    Me.lblInvoices.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'btnInvoiceView
    '
    Me.btnInvoiceView.BackColor = System.Drawing.SystemColors.Desktop
    Me.btnInvoiceView.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnInvoiceView.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btnInvoiceView.Location = New System.Drawing.Point(408, 48)
    Me.btnInvoiceView.Name = "btnInvoiceView"
    Me.btnInvoiceView.TabIndex = 103
    Me.btnInvoiceView.Text = "View"
    '
    'Label27
    '
    Me.Label27.Location = New System.Drawing.Point(48, 16)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(432, 23)
    Me.Label27.TabIndex = 5
    Me.Label27.Text = "View a Previously Generated Invoice"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'TabPage4
    '
    Me.TabPage4.Controls.Add(Me.chkStatus)
    Me.TabPage4.Controls.Add(Me.GroupBox6)
    Me.TabPage4.Controls.Add(Me.txtStatus)
    Me.TabPage4.Controls.Add(Me.btnUserDelete)
    Me.TabPage4.Controls.Add(Me.txtUserType)
    Me.TabPage4.Controls.Add(Me.Label26)
    Me.TabPage4.Controls.Add(Me.Label30)
    Me.TabPage4.Controls.Add(Me.Label32)
    Me.TabPage4.Controls.Add(Me.txtPassword)
    Me.TabPage4.Controls.Add(Me.lblUserID)
    Me.TabPage4.Controls.Add(Me.lblUserIDlabel)
    Me.TabPage4.Controls.Add(Me.btnSaveUser)
    Me.TabPage4.Controls.Add(Me.Label36)
    Me.TabPage4.Controls.Add(Me.txtUserNotes)
    Me.TabPage4.Controls.Add(Me.Label42)
    Me.TabPage4.Controls.Add(Me.Label43)
    Me.TabPage4.Controls.Add(Me.Label44)
    Me.TabPage4.Controls.Add(Me.Label45)
    Me.TabPage4.Controls.Add(Me.txtUserName)
    Me.TabPage4.Controls.Add(Me.txtUserLast)
    Me.TabPage4.Controls.Add(Me.txtUserMiddle)
    Me.TabPage4.Controls.Add(Me.txtUserFirst)
    Me.TabPage4.Location = New System.Drawing.Point(4, 22)
    Me.TabPage4.Name = "TabPage4"
    Me.TabPage4.Size = New System.Drawing.Size(624, 462)
    Me.TabPage4.TabIndex = 3
    Me.TabPage4.Text = "Consultants"
    '
    'chkStatus
    '
    Me.chkStatus.Checked = True
    Me.chkStatus.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkStatus.Location = New System.Drawing.Point(112, 200)
    Me.chkStatus.Name = "chkStatus"
    Me.chkStatus.TabIndex = 4
    Me.chkStatus.Text = "Active"
    '
    'GroupBox6
    '
    Me.GroupBox6.Controls.Add(Me.cboSelectUserIDs)
    Me.GroupBox6.Controls.Add(Me.Label46)
    Me.GroupBox6.Controls.Add(Me.cboSelectUser)
    Me.GroupBox6.Location = New System.Drawing.Point(8, 0)
    Me.GroupBox6.Name = "GroupBox6"
    Me.GroupBox6.Size = New System.Drawing.Size(600, 64)
    Me.GroupBox6.TabIndex = 104
    Me.GroupBox6.TabStop = False
    '
    'cboSelectUserIDs
    '
    Me.cboSelectUserIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboSelectUserIDs.Location = New System.Drawing.Point(528, 24)
    Me.cboSelectUserIDs.Name = "cboSelectUserIDs"
    Me.cboSelectUserIDs.Size = New System.Drawing.Size(72, 25)
    Me.cboSelectUserIDs.TabIndex = 103
    Me.cboSelectUserIDs.Visible = False
    '
    'Label46
    '
    Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label46.Location = New System.Drawing.Point(8, 24)
    Me.Label46.Name = "Label46"
    Me.Label46.Size = New System.Drawing.Size(96, 16)
    Me.Label46.TabIndex = 67
    Me.Label46.Text = "Select Consultant:"
    Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'cboSelectUser
    '
    Me.cboSelectUser.BackColor = System.Drawing.SystemColors.Info
    Me.cboSelectUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboSelectUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cboSelectUser.Location = New System.Drawing.Point(104, 24)
    Me.cboSelectUser.Name = "cboSelectUser"
    Me.cboSelectUser.Size = New System.Drawing.Size(400, 21)
    Me.cboSelectUser.TabIndex = 66
    '
    'txtStatus
    '
    Me.txtStatus.BackColor = System.Drawing.SystemColors.Info
    Me.txtStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStatus.Items.AddRange(New Object() {"Active", "Pending", "Inactive"})
    Me.txtStatus.Location = New System.Drawing.Point(112, 296)
    End Sub

#End Region

End Class
