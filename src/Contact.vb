''' <summary>
''' Carries one contact's name, address, three-part home, cell, work and fax numbers, notes and
''' ClientID between its properties and the Contacts table through OLE DB. ContactID selects the
''' row: GetContactInfo and DeleteContact act on that key, and SaveContactInfo inserts when it is 0
''' and updates otherwise. Each data method gets a fresh connection from Connection.OpenConnection
''' and finishes with CloseConnection. Usertype and Status are loaded from the table, but neither
''' save statement includes them, so this class only reads those two columns.
''' </summary>
Public Class Contact
    ''' <summary>
    ''' Zero means the contact has no row yet; any other value is matched against the ContactID
    ''' column.
    ''' </summary>
    Private mContactID As Integer
    Private mFirstName As String
    Private mMiddleInit As String
    Private mLastName As String
    Private mAddress1 As String
    Private mAddress2 As String
    Private mAddress3 As String
    Private mCity As String
    Private mState As String
    Private mZip As String
    ''' <summary>
    ''' Each phone number is held as three separate strings, each saved to and loaded from a column
    ''' of the same name; the class never joins or checks the parts.
    ''' </summary>
    Private mHomePhoneAC As String
    Private mHomePhone123 As String
    Private mHomePhone4567 As String
    Private mCellPhoneAC As String
    Private mCellPhone123 As String
    Private mCellPhone4567 As String
    Private mWorkPhoneAC As String
    Private mWorkPhone123 As String
    Private mWorkPhone4567 As String
    Private mFaxAC As String
    Private mFax123 As String
    Private mFax4567 As String
    ''' <summary>
    ''' Usertype and Status are filled only by GetContactInfo; no method here writes them back.
    ''' </summary>
    Private mUsertype As String
    Private mStatus As String
    Private mNotes As String
    ''' <summary>
    ''' Stored in the contact row's ClientID column by both the insert and the update.
    ''' GetContactInfo overwrites it from the row.
    ''' </summary>
    Private mClientID As Integer

    Public Property ContactID() As Integer
        Get
            ContactID = mContactID
        End Get

        Set(ByVal Value As Integer)
            mContactID = Value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            FirstName = mFirstName
        End Get

        Set(ByVal Value As String)
            mFirstName = Value
        End Set
    End Property

    Public Property MiddleInit() As String
        Get
            MiddleInit = mMiddleInit
        End Get

        Set(ByVal Value As String)
            mMiddleInit = Value
        End Set
    End Property

    Public Property LastName() As String
        Get
            LastName = mLastName
        End Get

        Set(ByVal Value As String)
            mLastName = Value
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

    Public Property HomePhoneAC() As String
        Get
            HomePhoneAC = mHomePhoneAC
        End Get

        Set(ByVal Value As String)
            mHomePhoneAC = Value
        End Set
    End Property

    Public Property HomePhone123() As String
        Get
            HomePhone123 = mHomePhone123
        End Get

        Set(ByVal Value As String)
            mHomePhone123 = Value
        End Set
    End Property

    Public Property HomePhone4567() As String
        Get
            HomePhone4567 = mHomePhone4567
        End Get

        Set(ByVal Value As String)
            mHomePhone4567 = Value
        End Set
    End Property

    Public Property CellPhoneAC() As String
        Get
            CellPhoneAC = mCellPhoneAC
        End Get

        Set(ByVal Value As String)
            mCellPhoneAC = Value
        End Set
    End Property

    Public Property CellPhone123() As String
        Get
            CellPhone123 = mCellPhone123
        End Get

        Set(ByVal Value As String)
            mCellPhone123 = Value
        End Set
    End Property

    Public Property CellPhone4567() As String
        Get
            CellPhone4567 = mCellPhone4567
        End Get

        Set(ByVal Value As String)
            mCellPhone4567 = Value
        End Set
    End Property

    Public Property WorkPhoneAC() As String
        Get
            WorkPhoneAC = mWorkPhoneAC
        End Get

        Set(ByVal Value As String)
            mWorkPhoneAC = Value
        End Set
    End Property

    Public Property WorkPhone123() As String
        Get
            WorkPhone123 = mWorkPhone123
        End Get

        Set(ByVal Value As String)
            mWorkPhone123 = Value
        End Set
    End Property

    Public Property WorkPhone4567() As String
        Get
            WorkPhone4567 = mWorkPhone4567
        End Get

        Set(ByVal Value As String)
            mWorkPhone4567 = Value
        End Set
    End Property

    Public Property FaxAC() As String
        Get
            FaxAC = mFaxAC
        End Get

        Set(ByVal Value As String)
            mFaxAC = Value
        End Set
    End Property

    Public Property Fax123() As String
        Get
            Fax123 = mFax123
        End Get

        Set(ByVal Value As String)
            mFax123 = Value
        End Set
    End Property

    Public Property Fax4567() As String
        Get
            Fax4567 = mFax4567
        End Get

        Set(ByVal Value As String)
            mFax4567 = Value
        End Set
    End Property

    Public Property Usertype() As String
        Get
            Usertype = mUsertype
        End Get

        Set(ByVal Value As String)
            mUsertype = Value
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

    Public Property ClientID() As Integer
        Get
            ClientID = mClientID
        End Get

        Set(ByVal Value As Integer)
            mClientID = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads the row whose ContactID equals ContactID. ContactID must be set first and is not
    ''' reassigned; when no row matches, every field keeps its earlier value.
    ''' </summary>
    Public Sub GetContactInfo()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection

        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        ' The Integer key is concatenated into the SQL; for example, ContactID 15 yields "...where
        ' ContactID =15".
        objCommand.CommandText = "Select * from Contacts where ContactID =" & mContactID

        ' CommandBehavior.CloseConnection means the reader's Close below also closes this
        ' connection.
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)

        ' If several rows were returned, the loop would leave the last row's values in the fields.
        If objReader.HasRows Then
            While objReader.Read
                ' Most columns are assigned directly, relying on implicit conversion from the
                ' reader's Object values to String or Integer.
                mFirstName = objReader.Item("FirstName")
                mMiddleInit = objReader.Item("MiddleInit")
                mLastName = objReader.Item("LastName")
                mAddress1 = objReader.Item("Address1")
                mAddress2 = objReader.Item("Address2")
                mAddress3 = objReader.Item("Address3")
                mCity = objReader.Item("City")
                mState = objReader.Item("State")
                mZip = objReader.Item("Zip")
                mHomePhoneAC = objReader.Item("HomePhoneAC")
                mHomePhone123 = objReader.Item("HomePhone123")
                mHomePhone4567 = objReader.Item("HomePhone4567")
                mCellPhoneAC = objReader.Item("CellPhoneAC")
                mCellPhone123 = objReader.Item("CellPhone123")
                mCellPhone4567 = objReader.Item("CellPhone4567")
                mWorkPhoneAC = objReader.Item("WorkPhoneAC")
                mWorkPhone123 = objReader.Item("WorkPhone123")
                mWorkPhone4567 = objReader.Item("WorkPhone4567")
                mFaxAC = objReader.Item("FaxAC")
                mFax123 = objReader.Item("Fax123")
                mFax4567 = objReader.Item("Fax4567")
                ' Convert.ToString turns a DBNull in Usertype or Status into an empty string,
                ' unlike the direct assignments around it.
                mUsertype = Convert.ToString(objReader.Item("Usertype"))
                mStatus = Convert.ToString(objReader.Item("Status"))
                mNotes = objReader.Item("Notes")
                ' ClientID is taken from the row, so a value set before the call does not survive
                ' it.
                mClientID = objReader.Item("ClientID")
            End While
        End If

        objReader.Close()
        objConnectionClass.CloseConnection()
    End Sub

    ''' <summary>
    ''' Writes the contact's name, address, phones, notes and ClientID. OLE DB binds the ? marks by
    ''' position, so every parameter list must follow its SQL column order exactly.
    ''' </summary>
    Public Sub SaveContactInfo()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection

        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        ' ContactID 0 selects the insert. The key the database assigns is not read back, so
        ' ContactID is still 0 afterwards and a second call would insert another row.
        If mContactID = 0 Then
            ' The column list runs LastName, MiddleInit, FirstName, which is the reverse of the
            ' fields' declared order. The parameters below follow this list, not the declarations.
            objCommand.CommandText = "Insert into Contacts " & _
            "(LastName, MiddleInit, FirstName, Address1, Address2, Address3, City, State, Zip, HomePhoneAC, HomePhone123, " & _
            "HomePhone4567, CellPhoneAC, CellPhone123, CellPhone4567, WorkPhoneAC, WorkPhone123, WorkPhone4567, FaxAC, " & _
            "Fax123, Fax4567, Notes, ClientID) " & _
            "Values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' If(..., "") stores an empty string for any part left as Nothing; for example, a
            ' contact with no fax number gets three empty fax columns.
            objCommand.Parameters.AddWithValue("@LastName", If(mLastName, ""))
            objCommand.Parameters.AddWithValue("@MiddleInit", If(mMiddleInit, ""))
            objCommand.Parameters.AddWithValue("@FirstName", If(mFirstName, ""))
            ' These three read the Address properties rather than the fields; the getters return
            ' the same fields, so the values are identical.
            objCommand.Parameters.AddWithValue("@Address1", If(Address1, ""))
            objCommand.Parameters.AddWithValue("@Address2", If(Address2, ""))
            objCommand.Parameters.AddWithValue("@Address3", If(Address3, ""))
            objCommand.Parameters.AddWithValue("@City", If(mCity, ""))
            objCommand.Parameters.AddWithValue("@State", If(mState, ""))
            objCommand.Parameters.AddWithValue("@Zip", If(mZip, ""))
            objCommand.Parameters.AddWithValue("@HomePhoneAC", If(mHomePhoneAC, ""))
            objCommand.Parameters.AddWithValue("@HomePhone123", If(mHomePhone123, ""))
            objCommand.Parameters.AddWithValue("@HomePhone4567", If(mHomePhone4567, ""))
            objCommand.Parameters.AddWithValue("@CellPhoneAC", If(mCellPhoneAC, ""))
            objCommand.Parameters.AddWithValue("@CellPhone123", If(mCellPhone123, ""))
            objCommand.Parameters.AddWithValue("@CellPhone4567", If(mCellPhone4567, ""))
            objCommand.Parameters.AddWithValue("@WorkPhoneAC", If(mWorkPhoneAC, ""))
            objCommand.Parameters.AddWithValue("@WorkPhone123", If(mWorkPhone123, ""))
            objCommand.Parameters.AddWithValue("@WorkPhone4567", If(mWorkPhone4567, ""))
            objCommand.Parameters.AddWithValue("@FaxAC", If(mFaxAC, ""))
            objCommand.Parameters.AddWithValue("@Fax123", If(mFax123, ""))
            objCommand.Parameters.AddWithValue("@Fax4567", If(mFax4567, ""))
            objCommand.Parameters.AddWithValue("@Notes", If(mNotes, ""))
            ' ClientID goes last to match the final column. An unset ClientID is sent as 0.
            objCommand.Parameters.AddWithValue("@ClientID", mClientID)
        Else
            ' Uses the same 23 columns in the same order as the insert, followed by a WHERE on
            ' ContactID.
            objCommand.CommandText = "update Contacts Set " & _
            "LastName = ?, " & _
            "MiddleInit = ?, " & _
            "FirstName = ?, " & _
            "Address1 = ?, " & _
            "Address2 = ?, " & _
            "Address3 = ?, " & _
            "City = ?, " & _
            "State = ?, " & _
            "Zip = ?, " & _
            "HomePhoneAC = ?, " & _
            "HomePhone123 = ?, " & _
            "HomePhone4567 = ?, " & _
            "CellPhoneAC = ?, " & _
            "CellPhone123 = ?, " & _
            "CellPhone4567 = ?, " & _
            "WorkPhoneAC = ?, " & _
            "WorkPhone123 = ?, " & _
            "WorkPhone4567 = ?, " & _
            "FaxAC = ?, " & _
            "Fax123 = ?, " & _
            "Fax4567 = ?, " & _
            "Notes = ?, " & _
            "ClientID = ? " & _
            "Where ContactID = ?"
            objCommand.Parameters.AddWithValue("@LastName", If(mLastName, ""))
            objCommand.Parameters.AddWithValue("@MiddleInit", If(mMiddleInit, ""))
            objCommand.Parameters.AddWithValue("@FirstName", If(mFirstName, ""))
            ' The update reads the address fields directly, where the insert used the properties;
            ' the bound values are the same either way.
            objCommand.Parameters.AddWithValue("@Address1", If(mAddress1, ""))
            objCommand.Parameters.AddWithValue("@Address2", If(mAddress2, ""))
            objCommand.Parameters.AddWithValue("@Address3", If(mAddress3, ""))
            objCommand.Parameters.AddWithValue("@City", If(mCity, ""))
            objCommand.Parameters.AddWithValue("@State", If(mState, ""))
            objCommand.Parameters.AddWithValue("@Zip", If(mZip, ""))
            objCommand.Parameters.AddWithValue("@HomePhoneAC", If(mHomePhoneAC, ""))
            objCommand.Parameters.AddWithValue("@HomePhone123", If(mHomePhone123, ""))
            objCommand.Parameters.AddWithValue("@HomePhone4567", If(mHomePhone4567, ""))
            objCommand.Parameters.AddWithValue("@CellPhoneAC", If(mCellPhoneAC, ""))
            objCommand.Parameters.AddWithValue("@CellPhone123", If(mCellPhone123, ""))
            objCommand.Parameters.AddWithValue("@CellPhone4567", If(mCellPhone4567, ""))
            objCommand.Parameters.AddWithValue("@WorkPhoneAC", If(mWorkPhoneAC, ""))
            objCommand.Parameters.AddWithValue("@WorkPhone123", If(mWorkPhone123, ""))
            objCommand.Parameters.AddWithValue("@WorkPhone4567", If(mWorkPhone4567, ""))
            objCommand.Parameters.AddWithValue("@FaxAC", If(mFaxAC, ""))
            objCommand.Parameters.AddWithValue("@Fax123", If(mFax123, ""))
            objCommand.Parameters.AddWithValue("@Fax4567", If(mFax4567, ""))
            objCommand.Parameters.AddWithValue("@Notes", If(mNotes, ""))
            objCommand.Parameters.AddWithValue("@ClientID", mClientID)
            ' The 24th parameter fills the WHERE placeholder, so it must stay after all the SET
            ' values.
            objCommand.Parameters.AddWithValue("@ContactID", mContactID)
        End If
        ' An update whose ContactID matches no row affects nothing and raises no error.
        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletes the Contacts row keyed by ContactID. The object's fields stay populated, so saving
    ''' it again afterwards takes the update branch with the removed key.
    ''' </summary>
    Public Sub DeleteContact()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection
        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        objCommand.CommandText = "delete from Contacts where ContactID = " & mContactID

        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
End Class
