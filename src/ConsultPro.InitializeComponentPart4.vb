Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ConsultPro))
		Me.txtStatus.Name = "txtStatus"
		Me.txtStatus.Size = New System.Drawing.Size(184, 21)
		Me.txtStatus.TabIndex = 74
		Me.txtStatus.Visible = False
		Me.btnUserDelete.BackColor = System.Drawing.SystemColors.Desktop
		Me.btnUserDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnUserDelete.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnUserDelete.Location = New System.Drawing.Point(432, 360)
		Me.btnUserDelete.Name = "btnUserDelete"
		Me.btnUserDelete.TabIndex = 6
		Me.btnUserDelete.Text = "Delete"
		Me.txtUserType.BackColor = System.Drawing.SystemColors.Info
		Me.txtUserType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserType.Items.AddRange(New Object() {"Admin", "User"})
		Me.txtUserType.Location = New System.Drawing.Point(112, 168)
		Me.txtUserType.Name = "txtUserType"
		Me.txtUserType.Size = New System.Drawing.Size(184, 21)
		Me.txtUserType.TabIndex = 3
		Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.Location = New System.Drawing.Point(48, 296)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(56, 16)
		Me.Label26.TabIndex = 100
		Me.Label26.Text = "Status:"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label26.Visible = False
		Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.Location = New System.Drawing.Point(8, 168)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(96, 16)
		Me.Label30.TabIndex = 98
		Me.Label30.Text = "Consultant Type:"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.Location = New System.Drawing.Point(40, 264)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(64, 16)
		Me.Label32.TabIndex = 94
		Me.Label32.Text = "Password:"
		Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label32.Visible = False
		Me.txtPassword.BackColor = System.Drawing.SystemColors.Info
		Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPassword.Location = New System.Drawing.Point(112, 264)
		Me.txtPassword.MaxLength = 50
		Me.txtPassword.Name = "txtPassword"
		Me.txtPassword.Size = New System.Drawing.Size(184, 21)
		Me.txtPassword.TabIndex = 72
		Me.txtPassword.Text = ""
		Me.txtPassword.Visible = False
		Me.lblUserID.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUserID.Location = New System.Drawing.Point(400, 312)
		Me.lblUserID.Name = "lblUserID"
		Me.lblUserID.TabIndex = 92
		Me.lblUserIDlabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUserIDlabel.Location = New System.Drawing.Point(328, 312)
		Me.lblUserIDlabel.Name = "lblUserIDlabel"
		Me.lblUserIDlabel.Size = New System.Drawing.Size(64, 23)
		Me.lblUserIDlabel.TabIndex = 91
		Me.lblUserIDlabel.Text = "User ID:"
		Me.lblUserIDlabel.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.btnSaveUser.BackColor = System.Drawing.SystemColors.Desktop
		Me.btnSaveUser.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSaveUser.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnSaveUser.Location = New System.Drawing.Point(528, 360)
		Me.btnSaveUser.Name = "btnSaveUser"
		Me.btnSaveUser.TabIndex = 7
		Me.btnSaveUser.Text = "Save"
		Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.Location = New System.Drawing.Point(352, 72)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(40, 23)
		Me.Label36.TabIndex = 87
		Me.Label36.Text = "Notes:"
		Me.txtUserNotes.BackColor = System.Drawing.SystemColors.Info
		Me.txtUserNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserNotes.Location = New System.Drawing.Point(392, 72)
		Me.txtUserNotes.Multiline = True
		Me.txtUserNotes.Name = "txtUserNotes"
		Me.txtUserNotes.Size = New System.Drawing.Size(216, 232)
		Me.txtUserNotes.TabIndex = 5
		Me.txtUserNotes.Text = ""
		Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.Location = New System.Drawing.Point(32, 232)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(72, 16)
		Me.Label42.TabIndex = 79
		Me.Label42.Text = "Username:"
		Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label42.Visible = False
		Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label43.Location = New System.Drawing.Point(32, 136)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(72, 16)
		Me.Label43.TabIndex = 78
		Me.Label43.Text = "Last Name:"
		Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label44.Location = New System.Drawing.Point(16, 104)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(88, 16)
		Me.Label44.TabIndex = 77
		Me.Label44.Text = "Middle Initial:"
		Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label45.Location = New System.Drawing.Point(32, 72)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(72, 16)
		Me.Label45.TabIndex = 76
		Me.Label45.Text = "First Name:"
		Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.txtUserName.BackColor = System.Drawing.SystemColors.Info
		Me.txtUserName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserName.Location = New System.Drawing.Point(112, 232)
		Me.txtUserName.MaxLength = 50
		Me.txtUserName.Name = "txtUserName"
		Me.txtUserName.Size = New System.Drawing.Size(184, 21)
		Me.txtUserName.TabIndex = 71
		Me.txtUserName.Text = ""
		Me.txtUserName.Visible = False
		Me.txtUserLast.BackColor = System.Drawing.SystemColors.Info
		Me.txtUserLast.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserLast.Location = New System.Drawing.Point(112, 136)
		Me.txtUserLast.MaxLength = 50
		Me.txtUserLast.Name = "txtUserLast"
		Me.txtUserLast.Size = New System.Drawing.Size(184, 21)
		Me.txtUserLast.TabIndex = 2
		Me.txtUserLast.Text = ""
		Me.txtUserMiddle.BackColor = System.Drawing.SystemColors.Info
		Me.txtUserMiddle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserMiddle.Location = New System.Drawing.Point(112, 104)
		Me.txtUserMiddle.MaxLength = 1
		Me.txtUserMiddle.Name = "txtUserMiddle"
		Me.txtUserMiddle.Size = New System.Drawing.Size(24, 21)
		Me.txtUserMiddle.TabIndex = 1
		Me.txtUserMiddle.Text = ""
		Me.txtUserFirst.BackColor = System.Drawing.SystemColors.Info
		Me.txtUserFirst.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUserFirst.Location = New System.Drawing.Point(112, 72)
		Me.txtUserFirst.MaxLength = 50
		Me.txtUserFirst.Name = "txtUserFirst"
		Me.txtUserFirst.Size = New System.Drawing.Size(184, 21)
		Me.txtUserFirst.TabIndex = 0
		Me.txtUserFirst.Text = ""
		Me.TabPage5.Controls.Add(Me.GroupBox2)
		Me.TabPage5.Controls.Add(Me.btnLogo)
		Me.TabPage5.Controls.Add(Me.btnSave)
		Me.TabPage5.Controls.Add(Me.lblLogo)
		Me.TabPage5.Controls.Add(Me.lblZip)
		Me.TabPage5.Controls.Add(Me.lblState)
		Me.TabPage5.Controls.Add(Me.lblCity)
		Me.TabPage5.Controls.Add(Me.lblAddress3)
		Me.TabPage5.Controls.Add(Me.lblAddress2)
		Me.TabPage5.Controls.Add(Me.lblAddress1)
		Me.TabPage5.Controls.Add(Me.lblCompanyName)
		Me.TabPage5.Controls.Add(Me.txtLogo)
		Me.TabPage5.Controls.Add(Me.txtZip)
		Me.TabPage5.Controls.Add(Me.txtState)
		Me.TabPage5.Controls.Add(Me.txtCity)
		Me.TabPage5.Controls.Add(Me.txtAddress3)
		Me.TabPage5.Controls.Add(Me.txtAddress2)
		Me.TabPage5.Controls.Add(Me.txtAddress1)
		Me.TabPage5.Controls.Add(Me.txtCompanyName)
		Me.TabPage5.Location = New System.Drawing.Point(4, 22)
		Me.TabPage5.Name = "TabPage5"
		Me.TabPage5.Size = New System.Drawing.Size(624, 462)
		Me.TabPage5.TabIndex = 4
		Me.TabPage5.Text = "Setup"
		Me.GroupBox2.Controls.Add(Me.pbLogo)
		Me.GroupBox2.Controls.Add(Me.Label56)
		Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.Location = New System.Drawing.Point(344, 24)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(264, 216)
		Me.GroupBox2.TabIndex = 19
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Logo Preview"
		Me.pbLogo.Location = New System.Drawing.Point(8, 24)
		Me.pbLogo.Name = "pbLogo"
		Me.pbLogo.Size = New System.Drawing.Size(240, 152)
		Me.pbLogo.TabIndex = 18
		Me.pbLogo.TabStop = False
		Me.Label56.Location = New System.Drawing.Point(48, 184)
		Me.Label56.Name = "Label56"
		Me.Label56.Size = New System.Drawing.Size(160, 24)
		Me.Label56.TabIndex = 20
		Me.Label56.Text = "Images larger than 240 x 160 pixels will be stretched"
		Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnLogo.Font = New System.Drawing.Font("Bodoni MT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnLogo.Location = New System.Drawing.Point(304, 248)
		Me.btnLogo.Name = "btnLogo"
		Me.btnLogo.Size = New System.Drawing.Size(64, 23)
		Me.btnLogo.TabIndex = 17
		Me.btnLogo.Text = "browse..."
		Me.btnSave.BackColor = System.Drawing.SystemColors.Desktop
		Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.btnSave.Location = New System.Drawing.Point(528, 360)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.TabIndex = 16
		Me.btnSave.Text = "Save"
		Me.lblLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLogo.Location = New System.Drawing.Point(64, 248)
		Me.lblLogo.Name = "lblLogo"
		Me.lblLogo.Size = New System.Drawing.Size(48, 16)
		Me.lblLogo.TabIndex = 15
		Me.lblLogo.Text = "Logo:"
		Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblZip.Location = New System.Drawing.Point(64, 216)
		Me.lblZip.Name = "lblZip"
		Me.lblZip.Size = New System.Drawing.Size(48, 16)
		Me.lblZip.TabIndex = 14
		Me.lblZip.Text = "Zip:"
		Me.lblZip.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblState.Location = New System.Drawing.Point(64, 184)
		Me.lblState.Name = "lblState"
		Me.lblState.Size = New System.Drawing.Size(48, 16)
		Me.lblState.TabIndex = 13
		Me.lblState.Text = "State:"
		Me.lblState.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCity.Location = New System.Drawing.Point(64, 152)
		Me.lblCity.Name = "lblCity"
		Me.lblCity.Size = New System.Drawing.Size(48, 16)
		Me.lblCity.TabIndex = 12
		Me.lblCity.Text = "City:"
		Me.lblCity.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblAddress3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAddress3.Location = New System.Drawing.Point(16, 120)
		Me.lblAddress3.Name = "lblAddress3"
		Me.lblAddress3.Size = New System.Drawing.Size(96, 16)
		Me.lblAddress3.TabIndex = 11
		Me.lblAddress3.Text = "Address Line 3:"
		Me.lblAddress3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblAddress2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAddress2.Location = New System.Drawing.Point(16, 88)
		Me.lblAddress2.Name = "lblAddress2"
		Me.lblAddress2.Size = New System.Drawing.Size(96, 16)
		Me.lblAddress2.TabIndex = 10
		Me.lblAddress2.Text = "Address Line 2:"
		Me.lblAddress2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblAddress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAddress1.Location = New System.Drawing.Point(16, 56)
		Me.lblAddress1.Name = "lblAddress1"
		Me.lblAddress1.Size = New System.Drawing.Size(96, 16)
		Me.lblAddress1.TabIndex = 9
		Me.lblAddress1.Text = "Address Line 1:"
		Me.lblAddress1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblCompanyName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCompanyName.Location = New System.Drawing.Point(8, 24)
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Size = New System.Drawing.Size(96, 16)
		Me.lblCompanyName.TabIndex = 8
		Me.lblCompanyName.Text = "Company Name:"
		Me.lblCompanyName.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.txtLogo.BackColor = System.Drawing.SystemColors.Info
		Me.txtLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLogo.Location = New System.Drawing.Point(112, 248)
		Me.txtLogo.MaxLength = 200
		Me.txtLogo.Name = "txtLogo"
		Me.txtLogo.Size = New System.Drawing.Size(184, 21)
		Me.txtLogo.TabIndex = 7
		Me.txtLogo.Text = ""
		Me.txtZip.BackColor = System.Drawing.SystemColors.Info
		Me.txtZip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtZip.Location = New System.Drawing.Point(112, 216)
		Me.txtZip.MaxLength = 15
		Me.txtZip.Name = "txtZip"
		Me.txtZip.Size = New System.Drawing.Size(184, 21)
		Me.txtZip.TabIndex = 6
		Me.txtZip.Text = ""
		Me.txtState.BackColor = System.Drawing.SystemColors.Info
		Me.txtState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtState.Location = New System.Drawing.Point(112, 184)
		Me.txtState.MaxLength = 2
		Me.txtState.Name = "txtState"
		Me.txtState.Size = New System.Drawing.Size(32, 21)
		Me.txtState.TabIndex = 5
		Me.txtState.Text = ""
		Me.txtCity.BackColor = System.Drawing.SystemColors.Info
		Me.txtCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCity.Location = New System.Drawing.Point(112, 152)
		Me.txtCity.MaxLength = 50
		Me.txtCity.Name = "txtCity"
		Me.txtCity.Size = New System.Drawing.Size(184, 21)
		Me.txtCity.TabIndex = 4
		Me.txtCity.Text = ""
		Me.txtAddress3.BackColor = System.Drawing.SystemColors.Info
		Me.txtAddress3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress3.Location = New System.Drawing.Point(112, 120)
		Me.txtAddress3.MaxLength = 50
		Me.txtAddress3.Name = "txtAddress3"
		Me.txtAddress3.Size = New System.Drawing.Size(184, 21)
		Me.txtAddress3.TabIndex = 3
		Me.txtAddress3.Text = ""
		Me.txtAddress2.BackColor = System.Drawing.SystemColors.Info
		Me.txtAddress2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress2.Location = New System.Drawing.Point(112, 88)
		Me.txtAddress2.MaxLength = 50
		Me.txtAddress2.Name = "txtAddress2"
		Me.txtAddress2.Size = New System.Drawing.Size(184, 21)
		Me.txtAddress2.TabIndex = 2
		Me.txtAddress2.Text = ""
		Me.txtAddress1.BackColor = System.Drawing.SystemColors.Info
		Me.txtAddress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress1.Location = New System.Drawing.Point(112, 56)
		Me.txtAddress1.MaxLength = 50
		Me.txtAddress1.Name = "txtAddress1"
		Me.txtAddress1.Size = New System.Drawing.Size(184, 21)
		Me.txtAddress1.TabIndex = 1
		Me.txtAddress1.Text = ""
		Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Info
		Me.txtCompanyName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCompanyName.Location = New System.Drawing.Point(112, 24)
		Me.txtCompanyName.MaxLength = 100
		Me.txtCompanyName.Name = "txtCompanyName"
		Me.txtCompanyName.Size = New System.Drawing.Size(184, 21)
		Me.txtCompanyName.TabIndex = 0
		Me.txtCompanyName.Text = ""
		Me.OpenFileDialog1.InitialDirectory = "C:\"
		Me.OpenFileDialog1.RestoreDirectory = True
		Me.ErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
		Me.ErrorProvider.ContainerControl = Me
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem1})
		Me.MenuItem3.Index = 0
		Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewClient, Me.mnuNewProject, Me.mnuNewBilling, Me.mnuNewReport, Me.mnuNewContact, Me.mnuNewUser})
		Me.MenuItem3.Text = "File"
		Me.mnuNewClient.Index = 0
		Me.mnuNewClient.Text = "New Client"
		Me.mnuNewProject.Index = 1
		Me.mnuNewProject.Text = "New Project"
		Me.mnuNewBilling.Index = 2
		Me.mnuNewBilling.Text = "New Billing"
		Me.mnuNewReport.Index = 3
		Me.mnuNewReport.Text = "New Invoice"
		Me.mnuNewContact.Index = 4
		Me.mnuNewContact.Text = "New Contact"
		Me.mnuNewUser.Index = 5
		Me.mnuNewUser.Text = "New Consultant"
		Me.MenuItem1.Index = 1
		Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
		Me.MenuItem1.Text = "Help"
		Me.mnuAbout.Index = 0
		Me.mnuAbout.Text = "About"
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(640, 493)
		Me.Controls.Add(Me.Setup)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Menu = Me.MainMenu1
		Me.Name = "ConsultPro"
		Me.Text = "ConsultPro"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Setup.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.TabPage6.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		Me.GroupBox5.ResumeLayout(False)
		Me.TabPage7.ResumeLayout(False)
		Me.GroupBox7.ResumeLayout(False)
		Me.TabPage8.ResumeLayout(False)
		Me.GroupBox8.ResumeLayout(False)
		Me.TabPage4.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.TabPage5.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region


End Class
