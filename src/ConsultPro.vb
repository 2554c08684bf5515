' Declares the controls of the ConsultPro form as Friend WithEvents fields, plus the Boolean flag
' blnFirstTime, which every member of the class can read and set. Because each control field is
' WithEvents, any method in the class whose Handles clause names a field is wired to that
' control's events, and assigning a new object to the field moves that wiring to the new object.
' Option Strict Off lets control text turn into numbers and dates implicitly and allows late-bound
' calls, so a bad value fails at run time with InvalidCastException rather than at compile time.
' The System.Math import lets Round appear unqualified; Round sends halves to the even neighbour,
' so Round(2.5) gives 2 and Round(3.5) gives 4.
Option Strict Off
Option Explicit On 
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtAddressLine1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite its name, Setup is the TabControl itself. Changing its SelectedIndex in code raises
    ''' SelectedIndexChanged just as a user click does, so handlers on it also run during
    ''' programmatic tab switches.
    ''' </summary>
    Friend WithEvents Setup As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Setting Checked in code raises CheckedChanged, so a Handles method on this box runs during
    ''' programmatic resets as well as user clicks. The same holds for chkMarkInvoiced, chkPaid and
    ''' chkBilled.
    ''' </summary>
    Friend WithEvents chkMarkPaid As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Value carries a time of day as well as a date. A comparison against stored dates can
    ''' therefore drop rows on the end day unless the time is removed, for example with Value.Date.
    ''' The picker itself does not stop this date from falling before dtReportStart.
    ''' </summary>
    Friend WithEvents dtReportEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtReportStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtReportName As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' When no entry is chosen, SelectedIndex is -1 and SelectedItem is Nothing. Under Option
    ''' Strict Off, converting that Nothing to Integer yields 0 rather than raising an error.
    ''' </summary>
    Friend WithEvents cboSavedReportsIDs As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveReport As System.Windows.Forms.Button
    Friend WithEvents btnRunReport As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents chkMarkInvoiced As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblOr As System.Windows.Forms.Label
    ''' <summary>
    ''' Unless DropDownStyle is DropDownList, Text can hold typed words that match no item, so
    ''' SelectedIndex can stay -1 while Text is not blank.
    ''' </summary>
    Friend WithEvents cboDateRange As System.Windows.Forms.ComboBox
    Friend WithEvents lblDateRange As System.Windows.Forms.Label
    Friend WithEvents cboReportingProject As System.Windows.Forms.ComboBox
    Friend WithEvents cboReportingProjectIDs As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents cboReportingClientsIDs As System.Windows.Forms.ComboBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtLogo As System.Windows.Forms.TextBox
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblAddress3 As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cboClients As System.Windows.Forms.ComboBox
    Friend WithEvents cboReportingClients As System.Windows.Forms.ComboBox
    Friend WithEvents lblClients As System.Windows.Forms.Label
    Friend WithEvents txtClientName As System.Windows.Forms.TextBox
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cboSavedReports As System.Windows.Forms.ComboBox
    Friend WithEvents lblSavedReports As System.Windows.Forms.Label
    ''' <summary>
    ''' Disabling a GroupBox disables every control placed inside it, and its Text is the caption
    ''' drawn on its border.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewContact As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewBilling As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewProject As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewClient As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MainMenu and MenuItem are the older menu classes. The bar shows only after MainMenu1 is
    ''' assigned to the form's Menu property, and a Handles clause on an item field receives that
    ''' item's Click event.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' An image loaded with Image.FromFile keeps its file locked until the Image is disposed, so
    ''' replacing the logo file while it is shown here can fail.
    ''' </summary>
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtBillingWorkPerf As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBillingWorkDate As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is always a String. Used as a number under Option Strict Off, "7.5" converts to 7.5,
    ''' while "abc" throws InvalidCastException at the point of use. The conversion follows the
    ''' current culture's decimal separator.
    ''' </summary>
    Friend WithEvents txtBillingHours As System.Windows.Forms.TextBox
    Friend WithEvents lblBilling As System.Windows.Forms.Label
    Friend WithEvents lblBillingID As System.Windows.Forms.Label
    Friend WithEvents btnBillingDelete As System.Windows.Forms.Button
    Friend WithEvents btnBillingSave As System.Windows.Forms.Button
    Friend WithEvents cboBillingUserIDs As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboBillingProjectIDs As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A DateTimePicker always holds some date, so its Value alone cannot show that no date was
    ''' chosen.
    ''' </summary>
    Friend WithEvents dtPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkBilled As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' A new DateTimePicker starts at the current date and time, and so does dtBillingWorkPerf,
    ''' unless code assigns another Value.
    ''' </summary>
    Friend WithEvents dtBillingDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' With Option Strict Off, + between two Text values joins strings: "2" + "3" gives "23", not
    ''' 5. Arithmetic on rates read from here needs an explicit conversion such as CDbl first.
    ''' </summary>
    Friend WithEvents txtDefaultRate As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblBillingProject As System.Windows.Forms.Label
    Friend WithEvents lblBillingDesc As System.Windows.Forms.Label
    Friend WithEvents txtBillingNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblBillingNotes As System.Windows.Forms.Label
    Friend WithEvents cboBilledID As System.Windows.Forms.ComboBox
    Friend WithEvents cboBilledItem As System.Windows.Forms.ComboBox
    Friend WithEvents lblBilledItem As System.Windows.Forms.Label
    Friend WithEvents lblBillingHours As System.Windows.Forms.Label
    Friend WithEvents lblBillingDate As System.Windows.Forms.Label
    Friend WithEvents lblBillingUser As System.Windows.Forms.Label
    Friend WithEvents cboBillingUser As System.Windows.Forms.ComboBox
    Friend WithEvents cboBillingProject As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' SetError attaches one message to each control, and that message stays visible until SetError
    ''' is called again for the same control. Each validated field therefore needs its own clearing
    ''' call.
    ''' </summary>
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Despite the txt prefix, this is a ComboBox. Its value comes from Text or SelectedItem, and
    ''' SelectedIndex is -1 when the text matches no item.
    ''' </summary>
    Friend WithEvents txtStatus As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Also a ComboBox despite its txt prefix; the same Text and SelectedIndex rules as txtStatus
    ''' apply.
    ''' </summary>
    Friend WithEvents txtClientStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnUserDelete As System.Windows.Forms.Button
    Friend WithEvents btnSaveUser As System.Windows.Forms.Button
    Friend WithEvents cboSelectUserIDs As System.Windows.Forms.ComboBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnContactDelete As System.Windows.Forms.Button
    Friend WithEvents txtContactCity As System.Windows.Forms.TextBox
    Friend WithEvents lblDefaultRate As System.Windows.Forms.Label
    Friend WithEvents btnSaveClient As System.Windows.Forms.Button
    Friend WithEvents lblClientID As System.Windows.Forms.Label
    ''' <summary>
    ''' ClientID is a Label, not a number. Its Text is a String, and any use of it as a numeric key
    ''' relies on implicit conversion under Option Strict Off.
    ''' </summary>
    Friend WithEvents ClientID As System.Windows.Forms.Label
    Friend WithEvents txtProjectName As System.Windows.Forms.TextBox
    Friend WithEvents cboContactClientIDs As System.Windows.Forms.ComboBox
    Friend WithEvents cboContact As System.Windows.Forms.ComboBox
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents lblClient As System.Windows.Forms.Label
    Friend WithEvents cboContactSelectIDs As System.Windows.Forms.ComboBox
    Friend WithEvents btnProjectDelete As System.Windows.Forms.Button
    ''' <summary>
    ''' A ComboBox despite the txt prefix, like txtUserType further down.
    ''' </summary>
    Friend WithEvents txtProjectType As System.Windows.Forms.ComboBox
    Friend WithEvents cboProjectUserIDs As System.Windows.Forms.ComboBox
    Friend WithEvents cboContactIDs As System.Windows.Forms.ComboBox
    Friend WithEvents cboProjectClientIDs As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A DateTimePicker despite the txt prefix. Read Value for the date, because Text is the
    ''' formatted display, which depends on Format and the current culture.
    ''' </summary>
    Friend WithEvents txtProjectEnd As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Text returns the typed characters as a plain String whatever PasswordChar is set to; the
    ''' mask affects only what is drawn.
    ''' </summary>
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtProjectStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents cboProjectClient As System.Windows.Forms.ComboBox
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents txtProjectNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblHourlyRate As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents lblEstimate As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents btnSaveProject As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboProject As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboProjectUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblContactSelect As System.Windows.Forms.Label
    Friend WithEvents cboContactSelect As System.Windows.Forms.ComboBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    ''' <summary>
    ''' Converting this text to a number has the same failure as txtBillingHours: non-numeric input
    ''' throws InvalidCastException when first used as a number.
    ''' </summary>
    Friend WithEvents txtEstimate As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboContactClient As System.Windows.Forms.ComboBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddleInit As System.Windows.Forms.TextBox
    Friend WithEvents txtContactZip As System.Windows.Forms.TextBox
    Friend WithEvents txtContactState As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressLine2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressLine3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Adding this Text to another Text with + concatenates the strings instead of summing them, as
    ''' described for txtDefaultRate.
    ''' </summary>
    Friend WithEvents txtHourlyRate As System.Windows.Forms.TextBox
    Friend WithEvents txtContactNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblContactID As System.Windows.Forms.Label
    Friend WithEvents btnContactSave As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cboProjectIDs As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserType As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserLast As System.Windows.Forms.TextBox
    Friend WithEvents txtUserMiddle As System.Windows.Forms.TextBox
    Friend WithEvents txtUserFirst As System.Windows.Forms.TextBox
    Friend WithEvents cboSelectUser As System.Windows.Forms.ComboBox
    Friend WithEvents txtUserNotes As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Label, so the value it shows is a String; code that treats it as an identifier converts it
    ''' implicitly under Option Strict Off.
    ''' </summary>
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents lblUserIDlabel As System.Windows.Forms.Label
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. After Cancel,
    ''' FileName keeps whatever it held before.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnLogo As System.Windows.Forms.Button
    Friend WithEvents txtClientTaxID As System.Windows.Forms.TextBox
    Friend WithEvents txtClientZip As System.Windows.Forms.TextBox
    Friend WithEvents cboClientIDs As System.Windows.Forms.ComboBox
    Friend WithEvents txtClientState As System.Windows.Forms.TextBox
    Friend WithEvents txtClientCity As System.Windows.Forms.TextBox
    Friend WithEvents txtClientAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtClientAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtClientAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtClientNotes As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TabPage fields are numbered 1 to 7 but declared out of order. A page's position in a
    ''' TabControl comes from its index in the TabPages collection, not from the number in its name.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage

#End Region

    ' GLOBAL DECLARATIONS
    Dim blnFirstTime As Boolean

End Class
