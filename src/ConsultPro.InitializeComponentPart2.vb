Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.lblEstimate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimate.Location = New System.Drawing.Point(32, 296)
        Me.lblEstimate.Name = "lblEstimate"
        Me.lblEstimate.Size = New System.Drawing.Size(72, 23)
        Me.lblEstimate.TabIndex = 17
        Me.lblEstimate.Text = "Estimate:"
        Me.lblEstimate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEstimate
        '
        Me.txtEstimate.BackColor = System.Drawing.SystemColors.Info
        Me.txtEstimate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstimate.Location = New System.Drawing.Point(112, 296)
        Me.txtEstimate.MaxLength = 50
        Me.txtEstimate.Name = "txtEstimate"
        Me.txtEstimate.Size = New System.Drawing.Size(184, 21)
        Me.txtEstimate.TabIndex = 33
        Me.txtEstimate.Text = ""
        '
        'lblUser
        '
        Me.lblUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.Location = New System.Drawing.Point(16, 328)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(88, 23)
        Me.lblUser.TabIndex = 15
        Me.lblUser.Text = "Consultant:"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHourlyRate
        '
        Me.lblHourlyRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHourlyRate.Location = New System.Drawing.Point(24, 264)
        Me.lblHourlyRate.Name = "lblHourlyRate"
        Me.lblHourlyRate.Size = New System.Drawing.Size(80, 23)
        Me.lblHourlyRate.TabIndex = 14
        Me.lblHourlyRate.Text = "Hourly Rate:"
        Me.lblHourlyRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Location = New System.Drawing.Point(56, 232)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(48, 23)
        Me.lblType.TabIndex = 13
        Me.lblType.Text = "Type:"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEndDate
        '
        Me.lblEndDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.Location = New System.Drawing.Point(32, 200)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(72, 23)
        Me.lblEndDate.TabIndex = 12
        Me.lblEndDate.Text = "End Date:"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStartDate
        '
        Me.lblStartDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.Location = New System.Drawing.Point(32, 168)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(72, 23)
        Me.lblStartDate.TabIndex = 11
        Me.lblStartDate.Text = "Start Date:"
        Me.lblStartDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblContact
        '
        Me.lblContact.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact.Location = New System.Drawing.Point(40, 136)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(64, 23)
        Me.lblContact.TabIndex = 10
        Me.lblContact.Text = "Contact:"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblClient
        '
        Me.lblClient.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClient.Location = New System.Drawing.Point(48, 104)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(56, 23)
        Me.lblClient.TabIndex = 9
        Me.lblClient.Text = "Client:"
        Me.lblClient.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProjectName
        '
        Me.lblProjectName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.Location = New System.Drawing.Point(16, 72)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(88, 23)
        Me.lblProjectName.TabIndex = 8
        Me.lblProjectName.Text = "Project Name:"
        Me.lblProjectName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboProjectUser
        '
        Me.cboProjectUser.BackColor = System.Drawing.SystemColors.Info
        Me.cboProjectUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProjectUser.Location = New System.Drawing.Point(112, 328)
        Me.cboProjectUser.Name = "cboProjectUser"
        Me.cboProjectUser.Size = New System.Drawing.Size(184, 21)
        Me.cboProjectUser.TabIndex = 34
        '
        'cboContact
        '
        Me.cboContact.BackColor = System.Drawing.SystemColors.Info
        Me.cboContact.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboContact.Location = New System.Drawing.Point(112, 136)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(184, 21)
        Me.cboContact.TabIndex = 26
        '
        'cboProjectClient
        '
        Me.cboProjectClient.BackColor = System.Drawing.SystemColors.Info
        Me.cboProjectClient.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProjectClient.Location = New System.Drawing.Point(112, 104)
        Me.cboProjectClient.Name = "cboProjectClient"
        Me.cboProjectClient.Size = New System.Drawing.Size(184, 21)
        Me.cboProjectClient.TabIndex = 25
        '
        'txtHourlyRate
        '
        Me.txtHourlyRate.BackColor = System.Drawing.SystemColors.Info
        Me.txtHourlyRate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHourlyRate.Location = New System.Drawing.Point(112, 264)
        Me.txtHourlyRate.MaxLength = 50
        Me.txtHourlyRate.Name = "txtHourlyRate"
        Me.txtHourlyRate.Size = New System.Drawing.Size(184, 21)
        Me.txtHourlyRate.TabIndex = 32
        Me.txtHourlyRate.Text = ""
        '
        'txtProjectName
        '
        Me.txtProjectName.BackColor = System.Drawing.SystemColors.Info
        Me.txtProjectName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectName.Location = New System.Drawing.Point(112, 72)
        Me.txtProjectName.MaxLength = 100
        Me.txtProjectName.Name = "txtProjectName"
        Me.txtProjectName.Size = New System.Drawing.Size(184, 21)
        Me.txtProjectName.TabIndex = 24
        Me.txtProjectName.Text = ""
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        Me.TabPage6.Controls.Add(Me.dtBillingWorkPerf)
        Me.TabPage6.Controls.Add(Me.lblBillingWorkDate)
        Me.TabPage6.Controls.Add(Me.lblBilling)
        Me.TabPage6.Controls.Add(Me.lblBillingID)
        Me.TabPage6.Controls.Add(Me.cboBillingUserIDs)
        Me.TabPage6.Controls.Add(Me.cboBillingProjectIDs)
        Me.TabPage6.Controls.Add(Me.chkPaid)
        Me.TabPage6.Controls.Add(Me.chkBilled)
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.dtPayDate)
        Me.TabPage6.Controls.Add(Me.txtBillingDescription)
        Me.TabPage6.Controls.Add(Me.lblBillingDesc)
        Me.TabPage6.Controls.Add(Me.btnBillingDelete)
        Me.TabPage6.Controls.Add(Me.btnBillingSave)
        Me.TabPage6.Controls.Add(Me.lblBillingNotes)
        Me.TabPage6.Controls.Add(Me.txtBillingNotes)
        Me.TabPage6.Controls.Add(Me.lblBillingHours)
        Me.TabPage6.Controls.Add(Me.txtBillingHours)
        Me.TabPage6.Controls.Add(Me.lblBillingDate)
        Me.TabPage6.Controls.Add(Me.dtBillingDate)
        Me.TabPage6.Controls.Add(Me.lblBillingUser)
        Me.TabPage6.Controls.Add(Me.cboBillingUser)
        Me.TabPage6.Controls.Add(Me.lblBillingProject)
        Me.TabPage6.Controls.Add(Me.cboBillingProject)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(624, 462)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Billing"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblBilledItem)
        Me.GroupBox4.Controls.Add(Me.cboBilledItem)
        Me.GroupBox4.Controls.Add(Me.cboBilledID)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 64)
        Me.GroupBox4.TabIndex = 92
        Me.GroupBox4.TabStop = False
        '
        'lblBilledItem
        '
        Me.lblBilledItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBilledItem.Location = New System.Drawing.Point(16, 24)
        Me.lblBilledItem.Name = "lblBilledItem"
        Me.lblBilledItem.Size = New System.Drawing.Size(80, 16)
        Me.lblBilledItem.TabIndex = 76
        Me.lblBilledItem.Text = "Select Item:"
        Me.lblBilledItem.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboBilledItem
        '
        Me.cboBilledItem.BackColor = System.Drawing.SystemColors.Info
        Me.cboBilledItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBilledItem.Location = New System.Drawing.Point(104, 24)
        Me.cboBilledItem.Name = "cboBilledItem"
        Me.cboBilledItem.Size = New System.Drawing.Size(400, 21)
        Me.cboBilledItem.TabIndex = 75
        '
        'cboBilledID
        '
        Me.cboBilledID.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBilledID.Location = New System.Drawing.Point(512, 24)
        Me.cboBilledID.Name = "cboBilledID"
        Me.cboBilledID.Size = New System.Drawing.Size(88, 25)
        Me.cboBilledID.TabIndex = 77
        Me.cboBilledID.Visible = False
        '
        'dtBillingWorkPerf
        '
        Me.dtBillingWorkPerf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBillingWorkPerf.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtBillingWorkPerf.Location = New System.Drawing.Point(136, 168)
        Me.dtBillingWorkPerf.Name = "dtBillingWorkPerf"
        Me.dtBillingWorkPerf.Size = New System.Drawing.Size(96, 21)
        Me.dtBillingWorkPerf.TabIndex = 3
        '
        'lblBillingWorkDate
        '
        Me.lblBillingWorkDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingWorkDate.Location = New System.Drawing.Point(0, 168)
        Me.lblBillingWorkDate.Name = "lblBillingWorkDate"
        Me.lblBillingWorkDate.Size = New System.Drawing.Size(104, 23)
        Me.lblBillingWorkDate.TabIndex = 90
        Me.lblBillingWorkDate.Text = "Work Performed:"
        Me.lblBillingWorkDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBilling
        '
        Me.lblBilling.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBilling.Location = New System.Drawing.Point(112, 344)
        Me.lblBilling.Name = "lblBilling"
        Me.lblBilling.Size = New System.Drawing.Size(88, 23)
        Me.lblBilling.TabIndex = 89
        '
        'lblBillingID
        '
        Me.lblBillingID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingID.Location = New System.Drawing.Point(32, 344)
        Me.lblBillingID.Name = "lblBillingID"
        Me.lblBillingID.Size = New System.Drawing.Size(72, 23)
        Me.lblBillingID.TabIndex = 88
        Me.lblBillingID.Text = "Billing ID:"
        Me.lblBillingID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboBillingUserIDs
        '
        Me.cboBillingUserIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBillingUserIDs.Location = New System.Drawing.Point(336, 136)
        Me.cboBillingUserIDs.Name = "cboBillingUserIDs"
        Me.cboBillingUserIDs.Size = New System.Drawing.Size(48, 25)
        Me.cboBillingUserIDs.TabIndex = 87
        Me.cboBillingUserIDs.Visible = False
        '
        'cboBillingProjectIDs
        '
        Me.cboBillingProjectIDs.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBillingProjectIDs.Location = New System.Drawing.Point(520, 104)
        Me.cboBillingProjectIDs.Name = "cboBillingProjectIDs"
        Me.cboBillingProjectIDs.Size = New System.Drawing.Size(48, 25)
        Me.cboBillingProjectIDs.TabIndex = 86
        Me.cboBillingProjectIDs.Visible = False
        '
        'chkPaid
        '
        Me.chkPaid.BackColor = System.Drawing.SystemColors.Control
        Me.chkPaid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaid.Location = New System.Drawing.Point(136, 232)
        Me.chkPaid.Name = "chkPaid"
        Me.chkPaid.Size = New System.Drawing.Size(56, 24)
        Me.chkPaid.TabIndex = 6
        Me.chkPaid.Text = "Paid"
        '
        'chkBilled
        '
        Me.chkBilled.BackColor = System.Drawing.SystemColors.Control
        Me.chkBilled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBilled.Location = New System.Drawing.Point(136, 200)
        Me.chkBilled.Name = "chkBilled"
        Me.chkBilled.Size = New System.Drawing.Size(80, 24)
        Me.chkBilled.TabIndex = 4
        Me.chkBilled.Text = "Invoiced"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(240, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 23)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "Date:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtPayDate
        '
        Me.dtPayDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtPayDate.Location = New System.Drawing.Point(288, 232)
        Me.dtPayDate.Name = "dtPayDate"
        Me.dtPayDate.Size = New System.Drawing.Size(96, 21)
        Me.dtPayDate.TabIndex = 7
        '
        'txtBillingDescription
        '
        Me.txtBillingDescription.BackColor = System.Drawing.SystemColors.Info
        Me.txtBillingDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillingDescription.Location = New System.Drawing.Point(112, 72)
        Me.txtBillingDescription.MaxLength = 100
        Me.txtBillingDescription.Name = "txtBillingDescription"
        Me.txtBillingDescription.Size = New System.Drawing.Size(400, 21)
        Me.txtBillingDescription.TabIndex = 0
        Me.txtBillingDescription.Text = ""
        '
        'lblBillingDesc
        '
        Me.lblBillingDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingDesc.Location = New System.Drawing.Point(32, 72)
        Me.lblBillingDesc.Name = "lblBillingDesc"
        Me.lblBillingDesc.Size = New System.Drawing.Size(72, 16)
        Me.lblBillingDesc.TabIndex = 78
        Me.lblBillingDesc.Text = "Description:"
        Me.lblBillingDesc.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnBillingDelete
        '
        Me.btnBillingDelete.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnBillingDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBillingDelete.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnBillingDelete.Location = New System.Drawing.Point(432, 360)
        Me.btnBillingDelete.Name = "btnBillingDelete"
        Me.btnBillingDelete.TabIndex = 10
        Me.btnBillingDelete.Text = "Delete"
        '
        'btnBillingSave
        '
        Me.btnBillingSave.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnBillingSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBillingSave.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnBillingSave.Location = New System.Drawing.Point(528, 360)
        Me.btnBillingSave.Name = "btnBillingSave"
        Me.btnBillingSave.TabIndex = 11
        Me.btnBillingSave.Text = "Save"
        '
        'lblBillingNotes
        '
        Me.lblBillingNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingNotes.Location = New System.Drawing.Point(56, 296)
        Me.lblBillingNotes.Name = "lblBillingNotes"
        Me.lblBillingNotes.Size = New System.Drawing.Size(48, 23)
        Me.lblBillingNotes.TabIndex = 9
        Me.lblBillingNotes.Text = "Notes:"
        Me.lblBillingNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBillingNotes
        '
        Me.txtBillingNotes.BackColor = System.Drawing.SystemColors.Info
        Me.txtBillingNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillingNotes.Location = New System.Drawing.Point(112, 296)
        Me.txtBillingNotes.Multiline = True
        Me.txtBillingNotes.Name = "txtBillingNotes"
        Me.txtBillingNotes.Size = New System.Drawing.Size(400, 40)
        Me.txtBillingNotes.TabIndex = 9
        Me.txtBillingNotes.Text = ""
        '
        'lblBillingHours
        '
        Me.lblBillingHours.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingHours.Location = New System.Drawing.Point(48, 264)
        Me.lblBillingHours.Name = "lblBillingHours"
        Me.lblBillingHours.Size = New System.Drawing.Size(56, 23)
        Me.lblBillingHours.TabIndex = 7
        Me.lblBillingHours.Text = "Hours:"
        Me.lblBillingHours.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBillingHours
        '
        Me.txtBillingHours.BackColor = System.Drawing.SystemColors.Info
        Me.txtBillingHours.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillingHours.Location = New System.Drawing.Point(112, 264)
        Me.txtBillingHours.Name = "txtBillingHours"
        Me.txtBillingHours.Size = New System.Drawing.Size(64, 21)
        Me.txtBillingHours.TabIndex = 8
        Me.txtBillingHours.Text = ""
        '
        'lblBillingDate
        '
        Me.lblBillingDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingDate.Location = New System.Drawing.Point(224, 200)
        Me.lblBillingDate.Name = "lblBillingDate"
        Me.lblBillingDate.Size = New System.Drawing.Size(56, 24)
        Me.lblBillingDate.TabIndex = 5
        Me.lblBillingDate.Text = "Date:"
        Me.lblBillingDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtBillingDate
        '
        Me.dtBillingDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtBillingDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtBillingDate.Location = New System.Drawing.Point(288, 200)
        Me.dtBillingDate.Name = "dtBillingDate"
        Me.dtBillingDate.Size = New System.Drawing.Size(96, 21)
        Me.dtBillingDate.TabIndex = 5
        '
        'lblBillingUser
        '
        Me.lblBillingUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingUser.Location = New System.Drawing.Point(32, 136)
        Me.lblBillingUser.Name = "lblBillingUser"
        Me.lblBillingUser.Size = New System.Drawing.Size(72, 23)
        Me.lblBillingUser.TabIndex = 3
        Me.lblBillingUser.Text = "Consultant:"
        Me.lblBillingUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboBillingUser
        '
        Me.cboBillingUser.BackColor = System.Drawing.SystemColors.Info
        Me.cboBillingUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBillingUser.Location = New System.Drawing.Point(112, 136)
        Me.cboBillingUser.Name = "cboBillingUser"
        Me.cboBillingUser.Size = New System.Drawing.Size(200, 21)
        Me.cboBillingUser.TabIndex = 2
        '
        'lblBillingProject
        '
        Me.lblBillingProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingProject.Location = New System.Drawing.Point(48, 104)
        Me.lblBillingProject.Name = "lblBillingProject"
        Me.lblBillingProject.Size = New System.Drawing.Size(56, 23)
        Me.lblBillingProject.TabIndex = 1
        Me.lblBillingProject.Text = "Project:"
        Me.lblBillingProject.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboBillingProject
        '
        Me.cboBillingProject.BackColor = System.Drawing.SystemColors.Info
        Me.cboBillingProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBillingProject.Location = New System.Drawing.Point(112, 104)
        Me.cboBillingProject.Name = "cboBillingProject"
        Me.cboBillingProject.Size = New System.Drawing.Size(400, 21)
        Me.cboBillingProject.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.txtFax123)
        Me.TabPage3.Controls.Add(Me.txtFaxAC)
        Me.TabPage3.Controls.Add(Me.txtFax4567)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.txtWorkPhone123)
        Me.TabPage3.Controls.Add(Me.txtWorkPhoneAC)
        Me.TabPage3.Controls.Add(Me.txtWorkPhone4567)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.txtCellPhone123)
        Me.TabPage3.Controls.Add(Me.txtCellPhoneAC)
        Me.TabPage3.Controls.Add(Me.txtCellPhone4567)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.lblAC)
        Me.TabPage3.Controls.Add(Me.txtHomePhone123)
        Me.TabPage3.Controls.Add(Me.txtHomePhoneAC)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.btnContactDelete)
        Me.TabPage3.Controls.Add(Me.cboContactClientIDs)
        Me.TabPage3.Controls.Add(Me.cboContactClient)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.txtAddressLine3)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.txtAddressLine2)
        Me.TabPage3.Controls.Add(Me.lblContactID)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.btnContactSave)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txtContactNotes)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.lblFirstName)
        Me.TabPage3.Controls.Add(Me.txtHomePhone4567)
        Me.TabPage3.Controls.Add(Me.txtContactZip)
        Me.TabPage3.Controls.Add(Me.txtContactState)
        Me.TabPage3.Controls.Add(Me.txtContactCity)
        Me.TabPage3.Controls.Add(Me.txtAddressLine1)
        Me.TabPage3.Controls.Add(Me.txtLastName)
        Me.TabPage3.Controls.Add(Me.txtMiddleInit)
        Me.TabPage3.Controls.Add(Me.txtFirstName)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(624, 462)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contacts"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(512, 168)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 23)
        Me.Label53.TabIndex = 96
        Me.Label53.Text = "-"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(456, 168)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(8, 16)
        Me.Label54.TabIndex = 95
        Me.Label54.Text = ")"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(416, 168)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(8, 16)
        Me.Label55.TabIndex = 94
        Me.Label55.Text = "("
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax123
        '
        Me.txtFax123.BackColor = System.Drawing.SystemColors.Info
        Me.txtFax123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax123.Location = New System.Drawing.Point(472, 168)
        Me.txtFax123.MaxLength = 3
        Me.txtFax123.Name = "txtFax123"
        Me.txtFax123.Size = New System.Drawing.Size(40, 21)
        Me.txtFax123.TabIndex = 48
        Me.txtFax123.Text = ""
        '
        'txtFaxAC
        '
        Me.txtFaxAC.BackColor = System.Drawing.SystemColors.Info
        Me.txtFaxAC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxAC.Location = New System.Drawing.Point(424, 168)
        Me.txtFaxAC.MaxLength = 3
        Me.txtFaxAC.Name = "txtFaxAC"
        Me.txtFaxAC.Size = New System.Drawing.Size(32, 21)
        Me.txtFaxAC.TabIndex = 47
        Me.txtFaxAC.Text = ""
        '
        'txtFax4567
        '
        Me.txtFax4567.BackColor = System.Drawing.SystemColors.Info
        Me.txtFax4567.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax4567.Location = New System.Drawing.Point(536, 168)
        Me.txtFax4567.MaxLength = 50
        Me.txtFax4567.Name = "txtFax4567"
        Me.txtFax4567.Size = New System.Drawing.Size(64, 21)
        Me.txtFax4567.TabIndex = 49
        Me.txtFax4567.Text = ""
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(512, 136)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(16, 23)
        Me.Label50.TabIndex = 90
        Me.Label50.Text = "-"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(456, 136)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(8, 16)
        Me.Label51.TabIndex = 89
        Me.Label51.Text = ")"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(416, 136)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(8, 16)
        Me.Label52.TabIndex = 88
        Me.Label52.Text = "("
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWorkPhone123
        '
        Me.txtWorkPhone123.BackColor = System.Drawing.SystemColors.Info
        Me.txtWorkPhone123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkPhone123.Location = New System.Drawing.Point(472, 136)
        Me.txtWorkPhone123.MaxLength = 3
        Me.txtWorkPhone123.Name = "txtWorkPhone123"
        Me.txtWorkPhone123.Size = New System.Drawing.Size(40, 21)
        Me.txtWorkPhone123.TabIndex = 45
        Me.txtWorkPhone123.Text = ""
        '
        'txtWorkPhoneAC
        '
        Me.txtWorkPhoneAC.BackColor = System.Drawing.SystemColors.Info
        Me.txtWorkPhoneAC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkPhoneAC.Location = New System.Drawing.Point(424, 136)
        Me.txtWorkPhoneAC.MaxLength = 3
        Me.txtWorkPhoneAC.Name = "txtWorkPhoneAC"
        Me.txtWorkPhoneAC.Size = New System.Drawing.Size(32, 21)
        Me.txtWorkPhoneAC.TabIndex = 44
        Me.txtWorkPhoneAC.Text = ""
        '
        'txtWorkPhone4567
        '
        Me.txtWorkPhone4567.BackColor = System.Drawing.SystemColors.Info
        Me.txtWorkPhone4567.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkPhone4567.Location = New System.Drawing.Point(536, 136)
        Me.txtWorkPhone4567.MaxLength = 50
        Me.txtWorkPhone4567.Name = "txtWorkPhone4567"
        Me.txtWorkPhone4567.Size = New System.Drawing.Size(64, 21)
        Me.txtWorkPhone4567.TabIndex = 46
        Me.txtWorkPhone4567.Text = ""
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(512, 104)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 23)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "-"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(456, 104)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(8, 16)
        Me.Label48.TabIndex = 83
        Me.Label48.Text = ")"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(416, 104)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(8, 16)
        Me.Label49.TabIndex = 82
        Me.Label49.Text = "("
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCellPhone123
        '
        Me.txtCellPhone123.BackColor = System.Drawing.SystemColors.Info
        Me.txtCellPhone123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCellPhone123.Location = New System.Drawing.Point(472, 104)
        Me.txtCellPhone123.MaxLength = 3
        Me.txtCellPhone123.Name = "txtCellPhone123"
        Me.txtCellPhone123.Size = New System.Drawing.Size(40, 21)
        Me.txtCellPhone123.TabIndex = 42
        Me.txtCellPhone123.Text = ""
        '
        'txtCellPhoneAC
        '
        Me.txtCellPhoneAC.BackColor = System.Drawing.SystemColors.Info
        Me.txtCellPhoneAC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCellPhoneAC.Location = New System.Drawing.Point(424, 104)
        Me.txtCellPhoneAC.MaxLength = 3
        Me.txtCellPhoneAC.Name = "txtCellPhoneAC"
        Me.txtCellPhoneAC.Size = New System.Drawing.Size(32, 21)
        Me.txtCellPhoneAC.TabIndex = 41
        Me.txtCellPhoneAC.Text = ""
        '
        'txtCellPhone4567
        '
        Me.txtCellPhone4567.BackColor = System.Drawing.SystemColors.Info
        Me.txtCellPhone4567.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCellPhone4567.Location = New System.Drawing.Point(536, 104)
        Me.txtCellPhone4567.MaxLength = 50
        Me.txtCellPhone4567.Name = "txtCellPhone4567"
        Me.txtCellPhone4567.Size = New System.Drawing.Size(64, 21)
        Me.txtCellPhone4567.TabIndex = 43
        Me.txtCellPhone4567.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(512, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(16, 23)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "-"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(456, 72)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(8, 16)
        Me.Label40.TabIndex = 77
        Me.Label40.Text = ")"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAC
        '
        Me.lblAC.Location = New System.Drawing.Point(416, 72)
        Me.lblAC.Name = "lblAC"
        Me.lblAC.Size = New System.Drawing.Size(8, 16)
        Me.lblAC.TabIndex = 76
        Me.lblAC.Text = "("
        Me.lblAC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHomePhone123
        '
        Me.txtHomePhone123.BackColor = System.Drawing.SystemColors.Info
        Me.txtHomePhone123.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomePhone123.Location = New System.Drawing.Point(472, 72)
        Me.txtHomePhone123.MaxLength = 3
        Me.txtHomePhone123.Name = "txtHomePhone123"
        Me.txtHomePhone123.Size = New System.Drawing.Size(40, 21)
        Me.txtHomePhone123.TabIndex = 39
        Me.txtHomePhone123.Text = ""
        '
        'txtHomePhoneAC
        '
        Me.txtHomePhoneAC.BackColor = System.Drawing.SystemColors.Info
        Me.txtHomePhoneAC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomePhoneAC.Location = New System.Drawing.Point(424, 72)
        Me.txtHomePhoneAC.MaxLength = 3
        Me.txtHomePhoneAC.Name = "txtHomePhoneAC"
        Me.txtHomePhoneAC.Size = New System.Drawing.Size(32, 21)
        Me.txtHomePhoneAC.TabIndex = 38
        Me.txtHomePhoneAC.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblContactSelect)
        Me.GroupBox5.Controls.Add(Me.cboContactSelect)
        Me.GroupBox5.Controls.Add(Me.cboContactSelectIDs)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(600, 64)
        Me.GroupBox5.TabIndex = 73
        Me.GroupBox5.TabStop = False
        '
        'lblContactSelect
        '
        Me.lblContactSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactSelect.Location = New System.Drawing.Point(8, 24)
        Me.lblContactSelect.Name = "lblContactSelect"
    End Sub
End Class
