Imports System.Data.OleDb

''' <summary>
''' Holds one company setup record in memory: GetSetupInfo fills the fields from table MyCompany and
''' SaveSetupInfo writes them back as that table's only row.
''' </summary>
Public Class MyCompany

    Private mCompanyID As Integer
    Private mCompanyName As String
    Private mAddress1 As String
    Private mAddress2 As String
    Private mAddress3 As String
    Private mCity As String
    Private mState As String
    Private mzip As String
    Private mLogo As String
    Public Property CompanyID() As Integer
        Get
            Return mCompanyID
        End Get
        Set(ByVal Value As Integer)
            mCompanyID = Value
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = Value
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

    Public Property Address3() As String
        Get
            Return mAddress3
        End Get
        Set(ByVal Value As String)
            mAddress3 = Value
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
            Return mzip
        End Get
        Set(ByVal Value As String)
            mzip = Value
        End Set
    End Property

    Public Property Logo() As String
        Get
            Return mLogo
        End Get
        Set(ByVal Value As String)
            mLogo = Value
        End Set
    End Property

    ''' <summary>
    ''' Opens a new Connection, reads at most one row of MyCompany and copies its columns into the
    ''' fields; with no rows the fields keep their previous values.
    ''' </summary>
    Public Sub GetSetupInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim rst As OleDbDataReader
        Dim cncn As New Connection

        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "Select * from MyCompany"

        ' SingleRow requests only the first row of the result.
        rst = cmm.ExecuteReader(CommandBehavior.SingleRow)
        If rst.HasRows Then
            Do While rst.Read
                ' CStr throws InvalidCastException on a DBNull column, so every column read here
                ' must hold a value.
                mCompanyName = CStr(rst("CompanyName"))
                mAddress1 = CStr(rst("Address1"))
                mAddress2 = CStr(rst("Address2"))
                mAddress3 = CStr(rst("Address3"))
                mCity = CStr(rst("City"))
                mState = CStr(rst("State"))
                mzip = CStr(rst("zip"))
                mLogo = CStr(rst("Logo"))
            Loop
        End If
        rst.Close()

        cncn.CloseConnection()
    End Sub

    ''' <summary>
    ''' Replaces the table contents: all MyCompany rows are deleted and one row is inserted from the
    ''' fields, both through the same open connection; if the insert fails after the delete, the
    ''' table is left empty.
    ''' </summary>
    Public Sub SaveSetupInfo()
        Dim cnn As New OleDbConnection
        Dim cmm As New OleDbCommand
        Dim cncn As New Connection
        cnn = cncn.OpenConnection()
        cmm.Connection = cnn
        cmm.CommandText = "delete * from MyCompany"
        cmm.ExecuteNonQuery()

        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
        ' must stay in the same order as this column list.
        cmm.CommandText = "insert into MyCompany (CompanyName, Address1, Address2, Address3, City, State, Zip, Logo) Values (?,?,?,?,?,?,?,?)"
        ' Appending an empty string turns a field that was never set (Nothing) into empty text, so
        ' each parameter carries a string value.
        cmm.Parameters.AddWithValue("@CompanyName", mCompanyName & "")
        cmm.Parameters.AddWithValue("@Address1", mAddress1 & "")
        cmm.Parameters.AddWithValue("@Address2", mAddress2 & "")
        cmm.Parameters.AddWithValue("@Address3", mAddress3 & "")
        cmm.Parameters.AddWithValue("@City", mCity & "")
        cmm.Parameters.AddWithValue("@State", mState & "")
        cmm.Parameters.AddWithValue("@Zip", mzip & "")
        cmm.Parameters.AddWithValue("@Logo", mLogo & "")
        cmm.ExecuteNonQuery()
        cncn.CloseConnection()
    End Sub

End Class
