Partial Class License
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblEnterKey As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtVerificationCode As System.Windows.Forms.TextBox
    Friend WithEvents lblnoaccess As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLicenseKey1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLicenseKey2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLicenseKey3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLicenseKey4 As System.Windows.Forms.TextBox
    Friend WithEvents lblVerCode As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(License))
        Me.lblEnterKey = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtVerificationCode = New System.Windows.Forms.TextBox
        Me.lblVerCode = New System.Windows.Forms.Label
        Me.lblnoaccess = New System.Windows.Forms.Label
        Me.txtLicenseKey1 = New System.Windows.Forms.TextBox
        Me.txtLicenseKey2 = New System.Windows.Forms.TextBox
        Me.txtLicenseKey3 = New System.Windows.Forms.TextBox
        Me.txtLicenseKey4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblEnterKey
        '
        Me.lblEnterKey.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterKey.Location = New System.Drawing.Point(32, 56)
        Me.lblEnterKey.Name = "lblEnterKey"
        Me.lblEnterKey.Size = New System.Drawing.Size(344, 24)
        Me.lblEnterKey.TabIndex = 0
        Me.lblEnterKey.Text = "Please enter your ConsultPro License Key:"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Desktop
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnDelete.Location = New System.Drawing.Point(96, 248)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(112, 23)
        Me.btnDelete.TabIndex = 29
        Me.btnDelete.Text = "Verify Key"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Desktop
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Location = New System.Drawing.Point(304, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 23)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "Trial Copy"
        '
        'txtVerificationCode
        '
        Me.txtVerificationCode.Location = New System.Drawing.Point(64, 184)
        Me.txtVerificationCode.Name = "txtVerificationCode"
        Me.txtVerificationCode.Size = New System.Drawing.Size(400, 20)
        Me.txtVerificationCode.TabIndex = 31
        Me.txtVerificationCode.Text = ""
        Me.txtVerificationCode.Visible = False
        '
        'lblVerCode
        '
        Me.lblVerCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerCode.Location = New System.Drawing.Point(32, 160)
        Me.lblVerCode.Name = "lblVerCode"
        Me.lblVerCode.Size = New System.Drawing.Size(432, 16)
        Me.lblVerCode.TabIndex = 32
        Me.lblVerCode.Text = "Verification Code:   (Only for users without an internet connection)"
        Me.lblVerCode.Visible = False
        '
        'lblnoaccess
        '
        Me.lblnoaccess.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnoaccess.Location = New System.Drawing.Point(32, 208)
        Me.lblnoaccess.Name = "lblnoaccess"
        Me.lblnoaccess.Size = New System.Drawing.Size(240, 16)
        Me.lblnoaccess.TabIndex = 33
        Me.lblnoaccess.Text = "No internet access?  Click Here"
        '
        'txtLicenseKey1
        '
        Me.txtLicenseKey1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseKey1.Location = New System.Drawing.Point(72, 112)
        Me.txtLicenseKey1.Name = "txtLicenseKey1"
        Me.txtLicenseKey1.Size = New System.Drawing.Size(64, 26)
        Me.txtLicenseKey1.TabIndex = 34
        Me.txtLicenseKey1.Text = ""
        '
        'txtLicenseKey2
        '
        Me.txtLicenseKey2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseKey2.Location = New System.Drawing.Point(168, 112)
        Me.txtLicenseKey2.Name = "txtLicenseKey2"
        Me.txtLicenseKey2.Size = New System.Drawing.Size(64, 26)
        Me.txtLicenseKey2.TabIndex = 35
        Me.txtLicenseKey2.Text = ""
        '
        'txtLicenseKey3
        '
        Me.txtLicenseKey3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseKey3.Location = New System.Drawing.Point(264, 112)
        Me.txtLicenseKey3.Name = "txtLicenseKey3"
        Me.txtLicenseKey3.Size = New System.Drawing.Size(64, 26)
        Me.txtLicenseKey3.TabIndex = 36
        Me.txtLicenseKey3.Text = ""
        '
        'txtLicenseKey4
        '
        Me.txtLicenseKey4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseKey4.Location = New System.Drawing.Point(360, 112)
        Me.txtLicenseKey4.Name = "txtLicenseKey4"
        Me.txtLicenseKey4.Size = New System.Drawing.Size(64, 26)
        Me.txtLicenseKey4.TabIndex = 37
        Me.txtLicenseKey4.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(144, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 23)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "-"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(240, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "-"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 23)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "-"
        '
        'License
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 302)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLicenseKey4)
        Me.Controls.Add(Me.txtLicenseKey3)
        Me.Controls.Add(Me.txtLicenseKey2)
        Me.Controls.Add(Me.txtLicenseKey1)
        Me.Controls.Add(Me.lblnoaccess)
        Me.Controls.Add(Me.lblVerCode)
        Me.Controls.Add(Me.txtVerificationCode)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lblEnterKey)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "License"
        Me.Text = "License Key"
        Me.ResumeLayout(False)

    End Sub

End Class
