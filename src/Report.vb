Imports System.Data.OleDb

''' <summary>
''' One saved report definition from table Reporting, keyed by ReportID, plus RunReport, which uses
''' its client, project and date fields to query billable items.
''' </summary>
Public Class Report
    Private mReportID As Integer
    Private mname As String
    Private mUserID As Integer
    Private mClientID As Integer
    Private mProjectID As Integer
    Private mDateRange As String
    Private mStartDate As Date
    Private mEndDate As Date
    Private mMarkInvoiced As String
    Private mMarkPaid As String
    Private mFormat As String


    Public Property ReportID() As Integer
        Get
            Return mReportID
        End Get
        Set(ByVal Value As Integer)
            mReportID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mname
        End Get
        Set(ByVal Value As String)
            mname = Value
        End Set
    End Property
    Public Property UserID() As Integer
        Get
            Return mUserID
        End Get
        Set(ByVal Value As Integer)
            mUserID = Value
        End Set
    End Property
    Public Property ClientID() As Integer
        Get
            Return mClientID
        End Get
        Set(ByVal Value As Integer)
            mClientID = Value
        End Set
    End Property

    Public Property ProjectID() As Integer
        Get
            Return mProjectID
        End Get
        Set(ByVal Value As Integer)
            mProjectID = Value
        End Set
    End Property

    Public Property DateRange() As String
        Get
            Return mDateRange
        End Get
        Set(ByVal Value As String)
            mDateRange = Value
        End Set
    End Property

    Public Property StartDate() As Date
        Get
            Return mStartDate
        End Get
        Set(ByVal Value As Date)
            mStartDate = Value
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return mEndDate
        End Get
        Set(ByVal Value As Date)
            mEndDate = Value
        End Set
    End Property

    Public Property MarkInvoiced() As String
        Get
            Return mMarkInvoiced
        End Get
        Set(ByVal Value As String)
            mMarkInvoiced = Value
        End Set
    End Property
    Public Property MarkPaid() As String
        Get
            Return mMarkPaid
        End Get
        Set(ByVal Value As String)
            mMarkPaid = Value
        End Set
    End Property
    Public Property Format() As String
        Get
            Return mFormat
        End Get
        Set(ByVal Value As String)
            mFormat = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads the Reporting row whose ReportID equals mReportID into every field, mReportID
    ''' included; with no matching row the fields stay as they were.
    ''' </summary>
    Public Sub GetReportInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim rst As OleDbDataReader
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "Select * from Reporting where ReportID =" & mReportID

        rst = cmm.ExecuteReader(CommandBehavior.SingleRow)
        If rst.HasRows Then
            Do While rst.Read
                mReportID = CInt(rst("ReportID"))
                mname = CStr(rst("Name"))
                ' CInt and CDate throw on DBNull, so the numeric and date columns must be filled;
                ' CStr likewise needs the text columns to be non-null.
                mUserID = CInt(rst("UserID"))
                mClientID = CInt(rst("ClientID"))
                mProjectID = CInt(rst("ProjectID"))
                mDateRange = CStr(rst("DateRange"))
                mStartDate = CDate(rst("StartDate"))
                mEndDate = CDate(rst("EndDate"))
                mMarkInvoiced = CStr(rst("MarkInvoiced"))
                mMarkPaid = CStr(rst("MarkPaid"))
                mFormat = CStr(rst("Format"))
            Loop
        End If
        rst.Close()
        cncn.CloseConnection()
    End Sub


    ''' <summary>
    ''' Deletes the Reporting row matching mReportID and leaves the fields as they are.
    ''' </summary>
    Public Sub DeleteReport()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "delete from Reporting where ReportID = " & mReportID
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Inserts when mReportID is 0, otherwise updates that row; mReportID is not set from the new
    ''' row after an insert, so a second call inserts another row.
    ''' </summary>
    Public Sub SaveReportInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand

        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn

        If mReportID = 0 Then
            ' UserID, ClientID and ProjectID are written into the SQL text; the other seven
            ' columns use ? placeholders, filled by position from the AddWithValue calls below.
            cmm.CommandText = "Insert into Reporting (UserID, name, ClientID, ProjectID, DateRange, StartDate, EndDate, MarkInvoiced, MarkPaid, Format) Values ('" & mUserID & "',?,'" & mClientID & "','" & mProjectID & "',?,?,?,?,?,?)"
        Else
            ' Both statements list the placeholders as name, DateRange, StartDate, EndDate,
            ' MarkInvoiced, MarkPaid, Format, matching the parameter order; a new placeholder must
            ' be added at the same position in each.
            cmm.CommandText = "update Reporting Set name = ?, UserID = '" & mUserID & "', ClientID = '" & mClientID & "', ProjectID = '" & mProjectID & "', DateRange = ?, StartDate = ?, EndDate = ?, MarkInvoiced = ?, MarkPaid = ?, Format = ? Where ReportID = " & mReportID & ""
        End If
        cmm.Parameters.AddWithValue("@name", mname & "")
        cmm.Parameters.AddWithValue("@DateRange", mDateRange & "")
        cmm.Parameters.AddWithValue("@StartDate", mStartDate)
        cmm.Parameters.AddWithValue("@EndDate", mEndDate)
        cmm.Parameters.AddWithValue("@MarkInvoiced", mMarkInvoiced & "")
        cmm.Parameters.AddWithValue("@MarkPaid", mMarkPaid & "")
        cmm.Parameters.AddWithValue("@Format", mFormat & "")
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Builds and runs the billable-items query for this report's settings and returns the open
    ''' reader; the caller owns it and must close it, which also closes the connection because of
    ''' CommandBehavior.CloseConnection.
    ''' </summary>
    Public Function RunReport() As OleDbDataReader
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand

        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        Dim sQuery As String
        ' BillableItems is left-joined to Projects and Users, so items whose project or user row
        ' is missing are still returned, with nulls in those columns.
        sQuery = "select * from ([BillableItems] left join Projects on Projects.projectid = BillableItems.projectid) left join Users on Users.UserID = BillableItems.UserID where ClientID = '" & mClientID & "'"
        ' A ProjectID of 0 means no project filter: all items of the client are returned.
        If ProjectID <> 0 Then
            sQuery = sQuery & " and BillableItems.projectid = " & mProjectID
        End If
        ' The window is widened by one day on each side and compared strictly: StartDate day 10
        ' and EndDate day 12 give WorkPerf > day 9 and < day 13, so dates 10 through 12 pass; the
        ' dates become text in the current culture's format and are parsed back by Jet's
        ' DateValue.
        sQuery = sQuery & " and WorkPerf > DateValue(""" & DateAdd(DateInterval.Day, -1, mStartDate) & """) and WorkPerf < DateValue(""" & DateAdd(DateInterval.Day, 1, mEndDate) & """)"

        cmm.CommandText = sQuery
        RunReport = cmm.ExecuteReader(CommandBehavior.CloseConnection)
    End Function
End Class
