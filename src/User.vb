Imports System.Data.OleDb

''' <summary>
''' One row of table Users, keyed by UserID; a UserID of 0 marks a user that SaveUserInfo will
''' insert.
''' </summary>
Public Class User

    Private mUserID As Integer
    Private mUsername As String
    ''' <summary>
    ''' Stored in and read from the Users column Pword.
    ''' </summary>
    Private mPassword As String
    Private mFirstName As String
    Private mMiddleInit As String
    Private mLastName As String
    ''' <summary>
    ''' The address, phone, fax and ClientID fields are held only in memory: GetUserInfo and
    ''' SaveUserInfo neither read nor write them, so values set through their properties are not
    ''' stored by this class.
    ''' </summary>
    Private mAddress1 As String
    Private mAddress2 As String
    Private mCity As String
    Private mState As String
    Private mZip As String
    Private mHomePhone As String
    Private mCellPhone As String
    Private mWorkPhone As String
    Private mFax As String
    Private mAltPhone As String
    Private mUserType As String
    Private mStatus As String
    Private mnotes As String
    Private mClientID As Integer
    Public Property UserID() As Integer
        Get
            Return mUserID
        End Get
        Set(ByVal Value As Integer)
            mUserID = Value
        End Set
    End Property
    Public Property Username() As String
        Get
            Return mUsername
        End Get
        Set(ByVal Value As String)
            mUsername = Value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return mPassword
        End Get
        Set(ByVal Value As String)
            mPassword = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            mFirstName = Value
        End Set
    End Property
    Public Property MiddleInit() As String
        Get
            Return mMiddleInit
        End Get
        Set(ByVal Value As String)
            mMiddleInit = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return mLastName
        End Get
        Set(ByVal Value As String)
            mLastName = Value
        End Set
    End Property
    Public Property Address1() As String
        Get
            Return mAddress1
        End Get
        Set(ByVal Value As String)
            mAddress1 = Value
        End Set
    End Property
    Public Property Address2() As String
        Get
            Return mAddress2
        End Get
        Set(ByVal Value As String)
            mAddress2 = Value
        End Set
    End Property
    Public Property City() As String
        Get
            Return mCity
        End Get
        Set(ByVal Value As String)
            mCity = Value
        End Set
    End Property
    Public Property State() As String
        Get
            Return mState
        End Get
        Set(ByVal Value As String)
            mState = Value
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return mZip
        End Get
        Set(ByVal Value As String)
            mZip = Value
        End Set
    End Property
    Public Property HomePhone() As String
        Get
            Return mHomePhone
        End Get
        Set(ByVal Value As String)
            mHomePhone = Value
        End Set
    End Property
    Public Property CellPhone() As String
        Get
            Return mCellPhone
        End Get
        Set(ByVal Value As String)
            mCellPhone = Value
        End Set
    End Property
    Public Property WorkPhone() As String
        Get
            Return mWorkPhone
        End Get
        Set(ByVal Value As String)
            mWorkPhone = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return mFax
        End Get
        Set(ByVal Value As String)
            mFax = Value
        End Set
    End Property
    Public Property AltPhone() As String
        Get
            Return mAltPhone
        End Get
        Set(ByVal Value As String)
            mAltPhone = Value
        End Set
    End Property
    Public Property UserType() As String
        Get
            Return mUserType
        End Get
        Set(ByVal Value As String)
            mUserType = Value
        End Set
    End Property
    Public Property Status() As String
        Get
            Return mStatus
        End Get
        Set(ByVal Value As String)
            mStatus = Value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return mnotes
        End Get
        Set(ByVal Value As String)
            mnotes = Value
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
    ''' <summary>
    ''' Loads the Users row whose UserID equals mUserID into the eight persisted fields; if no row
    ''' matches, the fields keep their earlier values.
    ''' </summary>
    Public Sub GetUserInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim rst As OleDbDataReader
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "Select * from Users where UserID =" & mUserID

        ' SingleRow requests only the first row of the result.
        rst = cmm.ExecuteReader(CommandBehavior.SingleRow)
        If rst.HasRows Then
            Do While rst.Read
                ' CStr throws on DBNull, so each of the eight columns read here must hold a value;
                ' an empty text column reads back as an empty string.
                mUsername = CStr(rst("Username"))
                mPassword = CStr(rst("Pword"))
                mFirstName = CStr(rst("FirstName"))
                mMiddleInit = CStr(rst("MiddleInit"))
                mLastName = CStr(rst("LastName"))
                mUserType = CStr(rst("UserType"))
                mStatus = CStr(rst("Status"))
                mnotes = CStr(rst("Notes"))
            Loop
        End If
        rst.Close()
        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Inserts when mUserID is 0 and otherwise updates the row with that ID; every value goes
    ''' through ? placeholders, and only the ID is placed in the SQL text.
    ''' </summary>
    Public Sub SaveUserInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand

        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn

        ' After an insert mUserID stays 0, so calling SaveUserInfo again on the same object
        ' inserts a second row instead of updating the first.
        If mUserID = 0 Then
            cmm.CommandText = "Insert into Users (FirstName, MiddleInit, LastName, Username, Pword, UserType, Status, Notes) Values (?,?,?,?,?,?,?,?)"
        Else
            ' Both statements name the columns in the same order, FirstName, MiddleInit, LastName,
            ' Username, Pword, UserType, Status, Notes, because OleDb fills ? by position from the
            ' AddWithValue calls below.
            cmm.CommandText = "Update Users Set FirstName = ?, MiddleInit = ?, LastName = ?, Username = ?, Pword = ?, Usertype = ?, Status = ?, Notes = ? Where UserID = " & mUserID
        End If
        ' The & "" on each field sends empty text rather than Nothing for any field that was never
        ' set.
        cmm.Parameters.AddWithValue("@FirstName", mFirstName & "")
        cmm.Parameters.AddWithValue("@MiddleInit", mMiddleInit & "")
        cmm.Parameters.AddWithValue("@LastName", mLastName & "")
        cmm.Parameters.AddWithValue("@Username", mUsername & "")
        cmm.Parameters.AddWithValue("@Pword", mPassword & "")
        cmm.Parameters.AddWithValue("@UserType", mUserType & "")
        cmm.Parameters.AddWithValue("@Status", mStatus & "")
        cmm.Parameters.AddWithValue("@Notes", mnotes & "")
        ' The connection is opened at the start and closed after this statement; if
        ' ExecuteNonQuery throws, CloseConnection is skipped and the connection stays open.
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Deletes the Users row matching mUserID; the fields keep their values, so a following
    ''' SaveUserInfo with that nonzero ID runs an update against a row that no longer exists.
    ''' </summary>
    Public Sub DeleteUser()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "delete from Users where UserID = " & mUserID
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub
End Class
