''' <summary>
''' A form that, when loaded, fills its rich text box with a welcome line and four numbered setup
''' steps.
''' </summary>
Public Class GetStarted
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub GetStarted_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.Text = "Welcome to ConsultPro!" & ControlChars.Lf
        ' Each later statement appends to the current Text, so only the first assignment replaces
        ' what the box held before loading, and the finished text ends with a line feed.
        RichTextBox1.Text = RichTextBox1.Text & "Here are a few tips for getting started:" & ControlChars.Lf
        RichTextBox1.Text = RichTextBox1.Text & "1.  Enter your company information under the Setup tab." & ControlChars.Lf
        RichTextBox1.Text = RichTextBox1.Text & "2.  Enter your clients and their information under the Client tab." & ControlChars.Lf
        RichTextBox1.Text = RichTextBox1.Text & "3.  Enter your project information under the Projects tab." & ControlChars.Lf
        RichTextBox1.Text = RichTextBox1.Text & "4.  Enter your billable hours under the Billing tab." & ControlChars.Lf
    End Sub


End Class
