Partial Class ConsultPro
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblReportingID As System.Windows.Forms.Label
    Friend WithEvents btnDeleteReport As System.Windows.Forms.Button
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents cboInvoice As System.Windows.Forms.ComboBox
    Friend WithEvents lblInvoices As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnInvoiceView As System.Windows.Forms.Button
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents txtHomePhone4567 As System.Windows.Forms.TextBox
    Friend WithEvents txtHomePhoneAC As System.Windows.Forms.TextBox
    Friend WithEvents txtHomePhone123 As System.Windows.Forms.TextBox
    Friend WithEvents lblAC As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtCellPhone123 As System.Windows.Forms.TextBox
    Friend WithEvents txtCellPhoneAC As System.Windows.Forms.TextBox
    Friend WithEvents txtCellPhone4567 As System.Windows.Forms.TextBox
    Friend WithEvents txtWorkPhone123 As System.Windows.Forms.TextBox
    Friend WithEvents txtWorkPhoneAC As System.Windows.Forms.TextBox
    Friend WithEvents txtWorkPhone4567 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtFax123 As System.Windows.Forms.TextBox
    Friend WithEvents txtFaxAC As System.Windows.Forms.TextBox
    Friend WithEvents txtFax4567 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
End Class
