''' <summary>
''' The licence screen and the licence state that SessionData keeps. No test makes a key or a
''' verification code that passes.
''' </summary>
Public Class LicenseTests

    Private Shared Function ShowMain() As ConsultPro.ConsultPro
        Dim main As New ConsultPro.ConsultPro
        ' Showing can end with the form disposed when the licence check refuses it, which raises
        ' ObjectDisposedException; it is caught so callers can assert IsDisposed.
        Try
            main.Show()
        Catch ex As ObjectDisposedException
        End Try
        Return main
    End Function

    <Fact>
    Public Sub TrialCopyWipesTheDataRecordsTheTrialAndOpensTheMainWindow()
        Ui.Run(Sub()
                   Dim old As New Client
                   old.ClientName = "Old"
                   old.SaveClientInfo()
                   ' A client and a stored licence are put in place first, so the assertions below
                   ' show that starting the trial wipes both.
                   Ui.Sql("insert into SessionData (license) values ('ABCD')")

                   Dim main As ConsultPro.ConsultPro = Ui.StartTrial()

                   Assert.True(main.Visible)
                   Assert.Equal({"<new>"}, Ui.Items(main.cboClients))
                   ' The licence row is replaced by one whose State records the trial.
                   Assert.Equal({"Trial Version"}, Ui.Sql("select State from SessionData"))
               End Sub)
    End Sub

    <Fact>
    Public Sub VerifyKeyRefusesWithoutKeyServerOrValidCode()
        Ui.Run(Sub()
                   ' Sending web requests through a proxy that nothing answers makes the online
                   ' key check fail, giving the no-connection message.
                   System.Net.WebRequest.DefaultWebProxy = New System.Net.WebProxy("http://127.0.0.1:9")
                   Dim lic As New License
                   lic.Show()
                   ' Clicking with all four key boxes empty asks for the key.
                   Dim said As List(Of String) = Ui.Answering(DialogResult.OK, Sub() lic.btnDelete.PerformClick())
                   Assert.Equal("Please enter your ConsultPro License Key. To purchase a license key go to http://www.vendor.example/CP", said.Single())

                   lic.txtLicenseKey1.Text = "ABCD"
                   lic.txtLicenseKey2.Text = "EFGH"
                   lic.txtLicenseKey3.Text = "JKLM"
                   lic.txtLicenseKey4.Text = "NPQR"
                   said = Ui.Answering(DialogResult.OK, Sub() lic.btnDelete.PerformClick())
                   Assert.StartsWith("An Internet connection is not available", said.Single())

                   ' Clicking the no-access label reveals the box for an offline verification
                   ' code.
                   Raise(lic.lblnoaccess, "OnClick")
                   Assert.True(lic.txtVerificationCode.Visible)
                   Dim monthAgo As Date = Today.AddDays(-30)
                   ' Two codes are tried, a five-character one and one laid out from the date 30
                   ' days back with runs of x between month, day and year; both must be refused.
                   For Each code As String In {"12345", Format(monthAgo, "MM") & New String("x"c, 8) & Format(monthAgo, "dd") & New String("x"c, 8) & Format(monthAgo, "yyyy") & New String("x"c, 8)}
                       lic.txtVerificationCode.Text = code
                       said = Ui.Answering(DialogResult.OK, Sub() lic.btnDelete.PerformClick())
                       Assert.StartsWith("Your Verification Code is not valid.", said.Single())
                   Next
                   Assert.Null(Ui.OpenForm(Of ConsultPro.ConsultPro)())
                   ' A refused code leaves no main window open and writes nothing to SessionData.
                   Assert.Empty(Ui.Sql("select * from SessionData"))
               End Sub)
    End Sub

    <Fact>
    Public Sub StoredSixteenCharacterLicencePassesTheLicenceScreen()
        Ui.Run(Sub()
                   Ui.Sql("insert into SessionData (license) values ('ABCDEFGHJKLMNPQR')")
                   Dim lic As New License
                   lic.Show()
                   ' Raising Activated runs the stored-licence check, which hides the licence
                   ' screen and opens the main window.
                   Ui.Raise(lic, "OnActivated")
                   Assert.False(lic.Visible)
                   Assert.True(Ui.OpenForm(Of ConsultPro.ConsultPro)().Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowGivesUpOnACorruptLicence()
        Ui.Run(Sub()
                   ' An eight-character stored licence is reported as corrupted and the main
                   ' window closes itself.
                   Ui.Sql("insert into SessionData (license) values ('ABCDEFGH')")
                   Dim main As ConsultPro.ConsultPro = Nothing
                   Dim said As List(Of String) = Ui.Answering(DialogResult.OK, Sub() main = ShowMain())
                   Assert.Equal("Your license key has become corrupted.", said.Single())
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowGivesUpWithoutLicenceOutsideTheTrial()
        Ui.Run(Sub()
                   ' With no licence and a state other than the trial, the main window closes
                   ' itself.
                   Ui.Sql("insert into SessionData (State) values ('Expired')")
                   Assert.True(ShowMain().IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheStoredLicenceCodeAndState()
        Ui.Run(Sub()
                   Ui.Sql("insert into SessionData (license, VerificationCode, State) values ('ABCDEFGHJKLMNPQR', 'CODE-1', 'Registered')")
                   Dim main As ConsultPro.ConsultPro = ShowMain()
                   Ui.ClosesTheDatabase(Sub() main.mnuAbout.PerformClick())
                   Dim about As About = Ui.OpenForm(Of About)()
                   Assert.Equal("ABCDEFGHJKLMNPQR", about.lblLicenseData.Text)
                   Assert.Equal("CODE-1", about.lblVerificationCode.Text)
                   Assert.Equal("Registered", about.lblTrialInfo.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub UninstallHandsTheProductCodeToWindowsInstallerAndExits()
        ' Runs the program as a separate process with the /u= switch and a product code, reading
        ' what it prints.
        Dim info As New System.Diagnostics.ProcessStartInfo(GetType(License).Assembly.Location, "/u={0F1E2D3C-4B5A-6978-8796-A5B4C3D2E1F0}")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using uninstall As System.Diagnostics.Process = System.Diagnostics.Process.Start(info)
            Dim said As String = uninstall.StandardOutput.ReadToEnd()
            uninstall.WaitForExit()
            Assert.Equal(0, uninstall.ExitCode)
            ' A zero exit code and the printed msiexec /x command with the same code show the
            ' uninstall was handed on.
            Assert.Contains("msiexec /x {0F1E2D3C-4B5A-6978-8796-A5B4C3D2E1F0}", said)
        End Using
    End Sub
End Class
