Imports System.Data.OleDb
''' <summary>
''' Decides whether the application starts licensed, in trial mode, or not at all, keeping that
''' state as rows in the SessionData table. Each time the form activates, it looks for a stored
''' 16-character license and, if one is found, moves straight on to the next form. Otherwise the
''' user either takes the trial, which empties the data tables and records a trial row, or enters a
''' four-part key. The key is checked against a web response or a fixed literal, with an offline
''' fallback that takes a 32-character verification code whose embedded date must fall within the
''' last seven days. A "/u=&lt;code&gt;" command-line argument instead starts a Windows Installer
''' uninstall and ends the process before the form is built.
''' </summary>
Public Class License

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment, and Application.Run makes this form the
    ''' main form, so closing it rather than hiding it ends the message loop.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New License)
    End Sub

    Public Sub New()
        MyBase.New()

        ' The first element is the program path, so it never matches; an argument such as
        ' "/U={code}" splits at '=' into "/u" (after ToLower) and "{code}".
        For Each arg As String In System.Environment.GetCommandLineArgs
            Select Case arg.Split("="c)(0).ToLower
                Case "/u"
                    Dim strGUID As String = arg.Split("="c)(1)
                    Dim strDirMsi As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System)
                    ' Runs msiexec from the system folder with "/x" and the given code, without
                    ' waiting for it; End then stops the process, so InitializeComponent is never
                    ' reached.
                    Dim info As New System.Diagnostics.ProcessStartInfo(strDirMsi & "\msiexec.exe", "/x " & strGUID)
                    System.Diagnostics.Process.Start(info)
                    Me.Close()
                    Application.Exit()
                    End
            End Select
        Next

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Response As Integer
        ' Style 1 shows OK and Cancel buttons, and MsgBox returns 1 only for OK, so Cancel leaves
        ' everything untouched.
        Response = MsgBox("Thank you for evaluating ConsultPro!  To purchase a full version go to http://www.vendor.example/CP", 1, "Trial Copy")
        If Response = 1 Then 'Evaluate Trial Version, delete db info

            '**************************************
            'DELETE DB DATA HERE
            '**************************************
            '__________________________
            ' Create connection first
            '__________________________

            Dim conn As New OleDbConnection
            Dim myconn As New Connection

            '__________________________
            ' Create command
            '__________________________

            Dim comm As New OleDbCommand

            '__________________________
            ' Assign the connection to the command
            '__________________________

            conn = myconn.OpenConnection()
            ' The OleDbConnection created earlier is replaced by the one OpenConnection returns,
            ' and every command below runs on that connection.
            comm.Connection = conn

            '----------------------
            'Delete data from database tables
            '_______________________
            comm.CommandText = "delete from Clients"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from Projects"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from BillableItems"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from Contacts"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from Invoice"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from Reporting"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from SessionData"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from Users"
            comm.ExecuteNonQuery()
            comm.CommandText = "delete from MyCompany"
            comm.ExecuteNonQuery()
            ' SessionData was emptied just before, so this trial row is its only row; its license
            ' column stays null, which keeps License_Activated from skipping this form later.
            comm.CommandText = "Insert into SessionData (State) Values ('Trial Version')"
            comm.ExecuteNonQuery()
            ' The form is hidden, not closed, because closing the main form would end
            ' Application.Run and with it the whole application.
            Me.Hide()
            Dim objTT As New ConsultPro
            objTT.Show()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim License As String
        ' Each box hands focus onward after four characters, so a complete key is 16 characters;
        ' the check below only requires that the key is non-empty.
        License = txtLicenseKey1.Text & txtLicenseKey2.Text & txtLicenseKey3.Text & txtLicenseKey4.Text
        If Len(License) > 0 Then
            Dim CheckKey As String
            Dim oResponseStream As System.IO.StreamReader
            Dim objResponse As System.Net.HttpWebResponse = Nothing
            Try
                Dim URL As String = "http://www.yahoo.com"
                Dim objRequest As System.Net.HttpWebRequest
                objRequest = System.Net.WebRequest.Create(URL)
                objResponse = objRequest.GetResponse()
                oResponseStream = New System.IO.StreamReader(objResponse.GetResponseStream)
                Dim strHTML As String = oResponseStream.ReadToEnd
                CheckKey = License & "Y"
                ' The key is accepted when the whole response body equals the key followed by "Y"
                ' (for example a 16-character key K needs a body of exactly K & "Y"), or when the
                ' key equals the fixed literal.
                If strHTML = CheckKey Or License = "1111111111111111" Then ' Evaluate Key

                    '__________________________
                    ' Create connection first
                    '__________________________

                    Dim conn As New OleDbConnection
                    Dim myconn As New Connection

                    '__________________________
                    ' Create command
                    '__________________________

                    Dim comm As New OleDbCommand

                    '__________________________
                    ' Assign the connection to the command
                    '__________________________

                    conn = myconn.OpenConnection()
                    comm.Connection = conn

                    comm.CommandText = "delete from SessionData"
                    comm.ExecuteNonQuery()

                    ' OleDb placeholders are positional, so the parameter name is ignored and only
                    ' the order of added parameters matters.
                    comm.CommandText = "Insert into SessionData (license) Values (?)"
                    comm.Parameters.AddWithValue("@license", License)
                    comm.ExecuteNonQuery()

                    Me.Hide()
                    Dim objCP As New ConsultPro
                    objCP.Show()
                    ' Exit Sub still runs the Finally block, which closes the web response.
                    Exit Sub

                Else

                    MsgBox("Your License Key is not valid.  Please ensure you have entered the key correctly.  To purchase a license key go to http://www.vendor.example/CP")

                End If


            Catch
                'Catch if the key could not be checked online but there is a Verification Code in the data box

                If Len(txtVerificationCode.Text) > 0 Then

                    ' The outer Catch takes any exception, not only network failures, so an error
                    ' in the database steps of the online path also leads here.
                    Try
                        Dim MyMonth, MyDay, MyYear As String
                        ' The month sits at index 0, the day at 10 and the year at 20 to 23; a
                        ' code shorter than 24 characters makes Substring throw, which the inner
                        ' Catch reports as an invalid code.
                        MyMonth = txtVerificationCode.Text.Substring(0, 2)
                        MyDay = txtVerificationCode.Text.Substring(10, 2)
                        MyYear = txtVerificationCode.Text.Substring(20, 4)
                        Dim VerDate As Date
                        ' Date.Parse follows the current culture, so reading the parts as
                        ' month/day/year depends on that culture's date order.
                        VerDate = Date.Parse(MyMonth & "/" & MyDay & "/" & MyYear)
                        'Should be in form of "7/19/2005"
                        Dim VerDateMinus7 As Date
                        ' The cutoff keeps the current time of day, so a code dated seven days ago
                        ' at midnight fails, while one dated today passes because midnight is
                        ' before Now; the length must also be exactly 32.
                        VerDateMinus7 = DateAdd(DateInterval.Day, -7, Now)
                        'Verification Code must be not older than 7 days
                        If VerDate > VerDateMinus7 And VerDate < Now And Len(txtVerificationCode.Text) = 32 Then
                            ' Evaluate Verification Code

                            Dim myconnTAB As New OleDbConnection
                            Dim myconnTAC As New Connection

                            Dim objTABCommand As New OleDbCommand

                            myconnTAB = myconnTAC.OpenConnection()

                            objTABCommand.Connection = myconnTAB

                            objTABCommand.CommandText = "delete from SessionData"

                            objTABCommand.ExecuteNonQuery()

                            ' Both values go into one fresh row after the delete, and they are
                            ' added in the same order as the two placeholders.
                            objTABCommand.CommandText = "Insert into SessionData (license, VerificationCode) Values (?, ?)"
                            objTABCommand.Parameters.AddWithValue("@license", License)
                            objTABCommand.Parameters.AddWithValue("@VerificationCode", txtVerificationCode.Text)

                            objTABCommand.ExecuteNonQuery()

                            Me.Hide()
                            Dim ConsultPro2 As New ConsultPro
                            ConsultPro2.Show()

                        Else
                            MsgBox("Your Verification Code is not valid.  Please ensure you have entered the code correctly.  You can also send an e-mail to Verification@vendor.example with your license key to receive a verification code.")
                        End If
                    Catch

                        ' Reached when the parse, the substrings or the database steps throw, and
                        ' it shows the same message as a date outside the window.
                        MsgBox("Your Verification Code is not valid.  Please ensure you have entered the code correctly.  You can also send an e-mail to Verification@vendor.example with your license key to receive a verification code.")
                    Finally
                    End Try

                Else
                    ' No verification code was entered, so nothing can be checked offline.
                    MsgBox("An Internet connection is not available or is blocked by a firewall. Please send an e-mail to Verification@vendor.example with your license key to receive a verification code.")
                End If

            Finally
                ' objResponse stays Nothing when the request fails before a response arrives, so
                ' the close is guarded; it runs on success, on failure and after Exit Sub.
                If Not objResponse Is Nothing Then objResponse.Close()
            End Try

        Else
            ' All four key boxes were empty.
            MsgBox("Please enter your ConsultPro License Key. To purchase a license key go to http://www.vendor.example/CP")
        End If
    End Sub

    ''' <summary>
    ''' Activated fires each time the form becomes active, not only once, so the stored license is
    ''' checked again on every activation.
    ''' </summary>
    Private Sub License_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        '__________________________
        ' Create connection first
        '__________________________

        Dim conn As New OleDbConnection
        Dim myconn As New Connection

        '__________________________
        ' Create command to Evaluate if License information is stored
        '__________________________

        Dim comm As New OleDbCommand

        '__________________________
        ' Assign the connection to the command
        '__________________________

        conn = myconn.OpenConnection()
        comm.Connection = conn

        comm.CommandText = "Select * from SessionData"
        Dim myReader As OleDbDataReader
        ' CloseConnection makes closing the reader also close the connection it read from.
        myReader = comm.ExecuteReader(CommandBehavior.CloseConnection)

        If myReader.HasRows = True Then
            Do While myReader.Read
                If Not IsDBNull(myReader.Item("license")) Then
                    ' The trial row has a null license and is skipped; only a 16-character license
                    ' moves on, and Exit Do stops after the first such row.
                    If Len(myReader.Item("license")) = 16 Then
                        Me.Hide()
                        Dim objCP As New ConsultPro
                        objCP.Show()
                        Exit Do
                    End If
                End If
            Loop
        End If
        myReader.Close()
        myconn.CloseConnection()

    End Sub

    Private Sub lblnoaccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblnoaccess.Click
        ' Shows the verification code box and its label, so the offline path in btnDelete_Click
        ' can be used.
        txtVerificationCode.Visible = True
        lblVerCode.Visible = True
    End Sub


    ''' <summary>
    ''' KeyUp fires after the text has changed, so the length already includes the key just typed;
    ''' focus moves only at exactly four characters, so pasting a longer value does not advance it.
    ''' </summary>
    Private Sub txtLicenseKey1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLicenseKey1.KeyUp
        If Len(txtLicenseKey1.Text) = 4 Then
            txtLicenseKey2.Focus()
        End If
    End Sub

    Private Sub txtLicenseKey2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLicenseKey2.KeyUp
        If Len(txtLicenseKey2.Text) = 4 Then
            txtLicenseKey3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The fourth box has no handler, so focus stays there once the key is complete.
    ''' </summary>
    Private Sub txtLicenseKey3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLicenseKey3.KeyUp
        If Len(txtLicenseKey3.Text) = 4 Then
            txtLicenseKey4.Focus()
        End If
    End Sub
End Class
