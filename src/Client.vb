''' <summary>
''' Keeps one client record in memory and reads, writes and deletes it in the Clients table through
''' OLE DB. ClientID links the object to a row: set it before GetClientInfo or DeleteClient, and
''' leave it 0 so that SaveClientInfo inserts a new row instead of updating one. Each data method
''' opens its own connection through Connection.OpenConnection and ends with CloseConnection. All
''' address, tax and status values are held and written as strings, and so is Defaultrate.
''' </summary>
Public Class Client
    ''' <summary>
    ''' Zero means the client has no row yet; any other value is matched against the ClientID
    ''' column.
    ''' </summary>
    Private mClientID As Integer
    Private mClientName As String
    Private mAddress1 As String
    Private mAddress2 As String
    Private mAddress3 As String
    Private mCity As String
    Private mState As String
    Private mZip As String
    Private mTaxID As String
    Private mStatus As String
    Private mNotes As String
    ''' <summary>
    ''' Defaultrate is a string that starts at "0", so a new client saved without setting it stores
    ''' "0" rather than an empty value.
    ''' </summary>
    Private mDefaultrate As String = "0"

    Public Property ClientID() As Integer
        Get
            ClientID = mClientID
        End Get

        Set(ByVal Value As Integer)
            mClientID = Value
        End Set
    End Property

    Public Property ClientName() As String
        Get
            ClientName = mClientName
        End Get

        Set(ByVal Value As String)
            mClientName = Value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Address1 = mAddress1
        End Get

        Set(ByVal Value As String)
            mAddress1 = Value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Address2 = mAddress2
        End Get

        Set(ByVal Value As String)
            mAddress2 = Value
        End Set
    End Property

    Public Property Address3() As String
        Get
            Address3 = mAddress3
        End Get

        Set(ByVal Value As String)
            mAddress3 = Value
        End Set
    End Property

    Public Property City() As String
        Get
            City = mCity
        End Get

        Set(ByVal Value As String)
            mCity = Value
        End Set
    End Property

    Public Property State() As String
        Get
            State = mState
        End Get

        Set(ByVal Value As String)
            mState = Value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Zip = mZip
        End Get

        Set(ByVal Value As String)
            mZip = Value
        End Set
    End Property

    Public Property TaxID() As String
        Get
            TaxID = mTaxID
        End Get

        Set(ByVal Value As String)
            mTaxID = Value
        End Set
    End Property

    Public Property Status() As String
        Get
            Status = mStatus
        End Get

        Set(ByVal Value As String)
            mStatus = Value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Notes = mNotes
        End Get

        Set(ByVal Value As String)
            mNotes = Value
        End Set
    End Property

    Public Property Defaultrate() As String
        Get
            Defaultrate = mDefaultrate
        End Get

        Set(ByVal Value As String)
            mDefaultrate = Value
        End Set
    End Property

    ''' <summary>
    ''' Copies the Clients row whose ClientID equals ClientID into the fields. ClientID itself is
    ''' not reassigned, and nothing changes when no row matches.
    ''' </summary>
    Public Sub GetClientInfo()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection

        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        ' The Integer key is appended as text; for example, ClientID 7 gives "...where ClientID
        ' =7".
        objCommand.CommandText = "Select * from Clients where ClientID =" & mClientID

        ' Because of CommandBehavior.CloseConnection, closing the reader below also closes the
        ' connection.
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)

        ' If several rows were returned, the loop would leave the last row's values in the fields.
        If objReader.HasRows Then
            While objReader.Read
                mClientName = objReader.Item("ClientName")
                mAddress1 = objReader.Item("Address1")
                mAddress2 = objReader.Item("Address2")
                mAddress3 = objReader.Item("Address3")
                mCity = objReader.Item("City")
                mState = objReader.Item("State")
                mZip = objReader.Item("Zip")
                mTaxID = objReader.Item("TaxID")
                mStatus = objReader.Item("Status")
                mNotes = objReader.Item("Notes")
                ' Replaces the "0" default with the stored value, converted to String on
                ' assignment.
                mDefaultrate = objReader.Item("Defaultrate")
            End While
        End If

        objReader.Close()
        objConnectionClass.CloseConnection()
    End Sub

    ''' <summary>
    ''' Inserts when ClientID is 0 and otherwise updates that row. The new row's key is not copied
    ''' back, so ClientID remains 0 after an insert and a second call inserts again.
    ''' </summary>
    Public Sub SaveClientInfo()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection

        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        ' OLE DB binds parameters to the ? marks by position, so each list below must follow its
        ' column list exactly.
        If mClientID = 0 Then
            objCommand.CommandText = "Insert into Clients " & _
            "(ClientName, Address1, Address2, Address3, City, State, Zip, TaxID, " & _
            "Status, Notes, Defaultrate) " & _
            "Values (?,?,?,?,?,?,?,?,?,?,?)"
            ' If(..., "") replaces any Nothing string with an empty one, so an unset field is
            ' stored as "".
            objCommand.Parameters.AddWithValue("@ClientName", If(mClientName, ""))
            objCommand.Parameters.AddWithValue("@Address1", If(mAddress1, ""))
            objCommand.Parameters.AddWithValue("@Address2", If(mAddress2, ""))
            objCommand.Parameters.AddWithValue("@Address3", If(mAddress3, ""))
            objCommand.Parameters.AddWithValue("@City", If(mCity, ""))
            objCommand.Parameters.AddWithValue("@State", If(mState, ""))
            objCommand.Parameters.AddWithValue("@Zip", If(mZip, ""))
            objCommand.Parameters.AddWithValue("@TaxID", If(mTaxID, ""))
            objCommand.Parameters.AddWithValue("@Status", If(mStatus, ""))
            objCommand.Parameters.AddWithValue("@Notes", If(mNotes, ""))
            ' Falls back to "" only when Defaultrate has been set to Nothing, since its starting
            ' value is "0".
            objCommand.Parameters.AddWithValue("@Defaultrate", If(mDefaultrate, ""))
        Else
            objCommand.CommandText = "update Clients Set " & _
            "ClientName = ?, " & _
            "Address1 = ?, " & _
            "Address2 = ?, " & _
            "Address3 = ?, " & _
            "City = ?, " & _
            "State = ?, " & _
            "Zip = ?, " & _
            "TaxID = ?, " & _
            "Status = ?, " & _
            "Notes = ?, " & _
            "Defaultrate = ? " & _
            "Where ClientID = ?"
            objCommand.Parameters.AddWithValue("@ClientName", If(mClientName, ""))
            objCommand.Parameters.AddWithValue("@Address1", If(mAddress1, ""))
            objCommand.Parameters.AddWithValue("@Address2", If(mAddress2, ""))
            objCommand.Parameters.AddWithValue("@Address3", If(mAddress3, ""))
            objCommand.Parameters.AddWithValue("@City", If(mCity, ""))
            objCommand.Parameters.AddWithValue("@State", If(mState, ""))
            objCommand.Parameters.AddWithValue("@Zip", If(mZip, ""))
            objCommand.Parameters.AddWithValue("@TaxID", If(mTaxID, ""))
            objCommand.Parameters.AddWithValue("@Status", If(mStatus, ""))
            objCommand.Parameters.AddWithValue("@Notes", If(mNotes, ""))
            objCommand.Parameters.AddWithValue("@Defaultrate", If(mDefaultrate, ""))
            ' The twelfth parameter fills the WHERE placeholder, so it has to stay after the
            ' eleven SET values.
            objCommand.Parameters.AddWithValue("@ClientID", mClientID)
        End If

        ' An update for a ClientID with no row affects zero rows and raises no error.
        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletes the row keyed by ClientID, appended as an Integer. The object keeps its field values
    ''' afterwards, so saving it again would take the update branch with the removed key.
    ''' </summary>
    Public Sub DeleteClient()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection
        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        objCommand.CommandText = "delete from Clients where ClientID = " & mClientID

        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
End Class
