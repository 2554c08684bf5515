Imports System.Data.OleDb

Public Class Connection
    ''' <summary>
    ''' OpenConnection and CloseConnection share this one object, so each OpenConnection must be
    ''' followed by CloseConnection before reuse; opening an already open OleDbConnection throws.
    ''' </summary>
    Private cn As New OleDbConnection
    Public Function OpenConnection() As OleDbConnection
        Dim sconnect As String
        sconnect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "ConsultPro.mdb" & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"
        cn.ConnectionString = sconnect
        cn.Open()
        Return cn
    End Function

    Public Sub CloseConnection()
        cn.Close()
    End Sub
End Class
