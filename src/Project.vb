Imports System.Data.OleDb

''' <summary>
''' One row of table Projects, keyed by ProjectID; a ProjectID of 0 marks a project that
''' SaveProjectInfo will insert rather than update.
''' </summary>
Public Class Project

    Private mProjectID As Integer
    Private mName As String
    Private mClientID As Integer
    Private mContactID As Integer
    Private mStartDate As Date
    Private mEndDate As Date
    Private mType As String
    Private mHourlyRate As Integer
    Private mEstimate As Integer
    Private mNotes As String
    Private mUserID As Integer

    Public Property ProjectID() As Integer
        Get
            Return mProjectID
        End Get
        Set(ByVal Value As Integer)
            mProjectID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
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
    Public Property ContactID() As Integer
        Get
            Return mContactID
        End Get
        Set(ByVal Value As Integer)
            mContactID = Value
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

    Public Property Type() As String
        Get
            Return mType
        End Get
        Set(ByVal Value As String)
            mType = Value
        End Set
    End Property

    Public Property HourlyRate() As Integer
        Get
            Return mHourlyRate
        End Get
        Set(ByVal Value As Integer)
            mHourlyRate = Value
        End Set
    End Property
    Public Property Estimate() As Integer
        Get
            Return mEstimate
        End Get
        Set(ByVal Value As Integer)
            mEstimate = Value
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
    Public Property Notes() As String
        Get
            Return mNotes
        End Get
        Set(ByVal Value As String)
            mNotes = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads the Projects row whose ProjectID equals mProjectID into the fields; if no row matches,
    ''' every field keeps its current value.
    ''' </summary>
    Public Sub GetProjectInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim rst As OleDbDataReader
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "Select * from Projects where ProjectID =" & mProjectID

        rst = cmm.ExecuteReader(CommandBehavior.SingleRow)
        If rst.HasRows Then
            Do While rst.Read
                mName = CStr(rst("Name"))
                ' CInt and CDate throw on DBNull, so ClientID, ContactID, the dates, HourlyRate
                ' and Estimate must be filled in every row read here.
                mClientID = CInt(rst("ClientID"))
                mContactID = CInt(rst("ContactID"))
                mStartDate = CDate(rst("StartDate"))
                mEndDate = CDate(rst("EndDate"))
                mType = CStr(rst("Type"))
                mHourlyRate = CInt(rst("HourlyRate"))
                mEstimate = CInt(rst("Estimate"))
                ' UserID is converted only when Len reports a non-empty value; otherwise mUserID
                ' is left as it was.
                If Len(rst("UserID")) > 0 Then
                    mUserID = CInt(rst("UserID"))
                End If
                mNotes = CStr(rst("Notes"))
            Loop
        End If
        rst.Close()
        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Deletes the Projects row matching mProjectID; the fields, including mProjectID, keep their
    ''' values afterwards.
    ''' </summary>
    Public Sub DeleteProject()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "delete from Projects where ProjectID = " & mProjectID
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Inserts a new row when mProjectID is 0 and otherwise updates the row with that ID; after an
    ''' insert mProjectID is still 0, so calling this again on the same object inserts again.
    ''' </summary>
    Public Sub SaveProjectInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand

        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn

        If mProjectID = 0 Then
            ' Only Name, StartDate, EndDate, Type and Notes go through ? placeholders; the integer
            ' fields are written into the SQL text itself.
            cmm.CommandText = "Insert into Projects (Name, ClientID, ContactID, StartDate, EndDate, Type, HourlyRate, Estimate, UserID, Notes) Values (?,'" & mClientID & "','" & mContactID & "',?,?,?,'" & mHourlyRate & "','" & mEstimate & "','" & mUserID & "',?)"
        Else
            ' In both statements the five ? appear in the order Name, StartDate, EndDate, Type,
            ' Notes, which is the order of the AddWithValue calls below, since OleDb matches them
            ' by position.
            cmm.CommandText = "update Projects Set Name = ?, ClientID = '" & mClientID & "', ContactID = '" & mContactID & "', StartDate = ?, EndDate = ?, Type = ?, HourlyRate = '" & mHourlyRate & "', Estimate = '" & mEstimate & "', Notes = ?, UserID = '" & mUserID & "' Where ProjectID = " & mProjectID & ""
        End If
        cmm.Parameters.AddWithValue("@Name", mName & "")
        ' Dates are passed as typed parameters, so their text format plays no part here; a Date
        ' field that was never set is sent as the Date type's default value.
        cmm.Parameters.AddWithValue("@StartDate", mStartDate)
        cmm.Parameters.AddWithValue("@EndDate", mEndDate)
        cmm.Parameters.AddWithValue("@Type", mType & "")
        cmm.Parameters.AddWithValue("@Notes", mNotes & "")
        ' The connection is opened at the start and closed after this statement; if
        ' ExecuteNonQuery throws, CloseConnection is not reached.
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub
End Class
