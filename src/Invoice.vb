''' <summary>
''' Inserts one row into the Invoice table: AddInvoice takes a code, a file name and a report key,
''' binds them with the current time in column order, and closes its connection from
''' Connection.OpenConnection afterwards. The properties hold the same kinds of values, but
''' AddInvoice neither reads nor sets them.
''' </summary>
Public Class Invoice
    Private mInvoiceID As Integer
    Private mInvoiceCode As String
    Private mFileName As String
    Private mDateGenerated As String
    Private mReportID As Integer

    Public Property ReportID() As Integer
        Get
            ReportID = mReportID
        End Get

        Set(ByVal Value As Integer)
            mReportID = Value
        End Set
    End Property

    Public Property DateGenerated() As String
        Get
            DateGenerated = mDateGenerated
        End Get

        Set(ByVal Value As String)
            mDateGenerated = Value
        End Set
    End Property

    Public Property FileName() As String
        Get
            FileName = mFileName
        End Get

        Set(ByVal Value As String)
            mFileName = Value
        End Set
    End Property

    Public Property InvoiceCode() As String
        Get
            InvoiceCode = mInvoiceCode
        End Get

        Set(ByVal Value As String)
            mInvoiceCode = Value
        End Set
    End Property

    Public Property InvoiceID() As Integer
        Get
            InvoiceID = mInvoiceID
        End Get

        Set(ByVal Value As Integer)
            mInvoiceID = Value
        End Set
    End Property

    ''' <summary>
    ''' The parameters are untyped, and the ReportID argument hides the ReportID property inside
    ''' this method. Each argument is passed through CStr, and If(..., "") substitutes an empty
    ''' string wherever that conversion gives Nothing.
    ''' </summary>
    Public Sub AddInvoice(ByVal Code, ByVal Name, ByVal ReportID)
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection
        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        objCommand.CommandText = "insert into Invoice (InvoiceCode, FileName, DateGenerated, ReportID) " & _
        "Values (?,?,?,?)"
        objCommand.Parameters.AddWithValue("@InvoiceCode", If(CStr(Code), ""))
        objCommand.Parameters.AddWithValue("@FileName", If(CStr(Name), ""))
        ' DateGenerated is the local time at the moment of the call, as text in the current
        ' culture's format.
        objCommand.Parameters.AddWithValue("@DateGenerated", CStr(Now))
        ' ReportID is bound as a string, not as an integer.
        objCommand.Parameters.AddWithValue("@ReportID", If(CStr(ReportID), ""))

        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
End Class
