''' <summary>
''' Shows the stored license, verification code and state on an About form, and closes the form when
''' OK is clicked. On load it tries to set the form icon from an icon file, then reads each row of
''' the SessionData table through the connection returned by Connection.OpenConnection to fill three
''' labels.
''' </summary>
Public Class About

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any failure loading the icon file is swallowed by the empty Catch, so the form keeps
            ' its current icon and loading goes on.
            Dim aBitMap As New Bitmap(Image.FromFile("ConsultProIcon.ico"))
            Me.Icon = System.Drawing.Icon.FromHandle(aBitMap.GetHicon())

        Catch
        Finally
        End Try
        Dim cn As New OleDb.OleDbConnection
        Dim dConnection As New Connection
        Dim cdCommand As New OleDb.OleDbCommand
        Dim drReader As OleDb.OleDbDataReader

        cn = dConnection.OpenConnection
        cdCommand.Connection = cn

        cdCommand.CommandText = "Select * from SessionData"

        ' CloseConnection ties the connection to the reader, so the reader's Close at the end also
        ' closes cn.
        drReader = cdCommand.ExecuteReader(CommandBehavior.CloseConnection)

        If drReader.HasRows Then
            'there is at least one record

            While drReader.Read
                ' A field is copied only when it is neither null nor empty. With several rows, a
                ' later row overwrites an earlier one, so each label keeps the last non-empty
                ' value, or its existing text if there is none.
                If IsDBNull(drReader("license")) = False Then
                    If Len(drReader("license")) > 0 Then
                        lblLicenseData.Text = drReader("license")
                    End If
                End If
                If IsDBNull(drReader("VerificationCode")) = False Then
                    If Len(drReader("VerificationCode")) > 0 Then
                        lblVerificationCode.Text = drReader("VerificationCode")
                    End If
                End If
                If IsDBNull(drReader("State")) = False Then
                    If Len(drReader("State")) > 0 Then
                        'if there's no state yet it means they have never installed it with a code
                        lblTrialInfo.Text = drReader("State")
                    End If
                End If

            End While
        End If
        drReader.Close()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub btnHelpOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpOK.Click
        Me.Close()
    End Sub
End Class
