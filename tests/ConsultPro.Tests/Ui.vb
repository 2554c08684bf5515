Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does: each test runs on a thread of its own, in a new
''' working folder (so a new ConsultPro.mdb), and message boxes are answered as they open.
''' </summary>
Module Ui
    Private ReadOnly Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Runs body on a new thread in a new working folder whose BROWSER copies the file that is
    ''' handed on to be opened to opened.html, then closes every form that is left.
    ''' </summary>
    Sub Run(ByVal body As Action)
        Dim dir As String = Path.Combine(Path.GetTempPath(), "consultpro-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.CurrentDirectory = dir
        Dim browser As String = Path.Combine(dir, "browser.sh")
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "cd """ & dir & """ && cat ""$1"" > opening && mv opening opened.html" & vbLf)
        System.Diagnostics.Process.Start("chmod", "+x " & browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs action, answering each message box that opens meanwhile; returns their texts.
    ''' </summary>
    Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer
        timer.Interval = 20
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       Dim text As FieldInfo = f.GetType().GetField("msgbox_text", Hidden)
                                       If text IsNot Nothing AndAlso answered.Add(f) Then
                                           texts.Add(CStr(text.GetValue(f)))
                                           f.DialogResult = answer
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Runs action and checks that it leaves this folder's database closed: SQLite removes the
    ''' -wal file as the last connection closes. What earlier steps left open is collected first.
    ''' </summary>
    Sub ClosesTheDatabase(ByVal action As Action)
        GC.Collect()
        GC.WaitForPendingFinalizers()
        action()
        Assert.False(File.Exists("ConsultPro.mdb-wal"), "The database was left open.")
    End Sub

    ''' <summary>A user's pick in a combo box.</summary>
    Sub Pick(ByVal combo As ComboBox, ByVal item As Object)
        combo.SelectedIndex = combo.Items.IndexOf(item)
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Hidden).Invoke(combo, New Object() {EventArgs.Empty})
    End Sub

    Function Items(ByVal combo As ComboBox) As String()
        Return combo.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
    End Function

    ''' <summary>Raises a protected event method of a control, such as OnActivated or OnLostFocus.</summary>
    Sub Raise(ByVal target As Control, ByVal onEvent As String)
        target.GetType().GetMethod(onEvent, Hidden, Nothing, New Type() {GetType(EventArgs)}, Nothing).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>The first column of each row that statement returns, read from this folder's database.</summary>
    Function Sql(ByVal statement As String) As List(Of Object)
        Dim made As New Connection
        made.OpenConnection()
        made.CloseConnection()
        Dim rows As New List(Of Object)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=ConsultPro.mdb;Journal Mode=Wal")
            cn.Open()
            Using cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
                cmd.CommandText = statement
                Using r As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        rows.Add(r.GetValue(0))
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) Not f.IsDisposed)
    End Function

    ''' <summary>Trial Copy on the licence screen; returns the main window it opens.</summary>
    Function StartTrial() As ConsultPro.ConsultPro
        Dim lic As New License
        lic.Show()
        Answering(DialogResult.OK, Sub() lic.Button1.PerformClick())
        Return OpenForm(Of ConsultPro.ConsultPro)()
    End Function
End Module
