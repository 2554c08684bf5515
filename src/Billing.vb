''' <summary>
''' Holds one billable item in memory and moves it to and from the BillableItems table through OLE
''' DB. Callers set BillingID, which maps to the ItemID column, before calling GetBillingInfo or
''' DeleteBilling. SaveBillingInfo inserts when BillingID is 0 and updates otherwise. Each of the
''' three data methods gets its own connection from Connection.OpenConnection and calls
''' CloseConnection when it is done. The private fields, filled either through the properties or by
''' GetBillingInfo, are the only state the methods share.
''' </summary>
Public Class Billing
    ''' <summary>
    ''' Zero marks an item with no stored row: SaveBillingInfo inserts when it is 0 and otherwise
    ''' updates the row whose ItemID equals it.
    ''' </summary>
    Private mBillingID As Integer
    Private mProjectID As Integer
    Private mUserID As Integer
    Private mDescription As String
    Private mRate As Integer
    ''' <summary>
    ''' Hours are a Double while Rate is an Integer, so 1.5 hours keeps its fraction but a rate
    ''' cannot; this class only stores both and calculates nothing from them.
    ''' </summary>
    Private mNumberHours As Double
    Private mNotes As String
    Private mBilled As Boolean
    Private mPaid As Boolean
    Private mServiceTypeID As Integer
    ''' <summary>
    ''' The three dates are Date values here but are sent to the database as text built by CStr.
    ''' GetBillingInfo converts them back to Date when it assigns the reader's values.
    ''' </summary>
    Private mBillDate As Date
    Private mWorkPerf As Date
    Private mPayDate As Date


    Public Property BillingID() As Integer
        Get
            BillingID = mBillingID
        End Get

        Set(ByVal Value As Integer)
            mBillingID = Value
        End Set
    End Property

    Public Property ProjectID() As Integer
        Get
            ProjectID = mProjectID
        End Get

        Set(ByVal Value As Integer)
            mProjectID = Value
        End Set
    End Property

    Public Property UserID() As Integer
        Get
            UserID = mUserID
        End Get

        Set(ByVal Value As Integer)
            mUserID = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Description = mDescription
        End Get

        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Public Property Rate() As Integer
        Get
            Rate = mRate
        End Get

        Set(ByVal Value As Integer)
            mRate = Value
        End Set
    End Property

    Public Property NumberHours() As Double
        Get
            NumberHours = mNumberHours
        End Get

        Set(ByVal Value As Double)
            mNumberHours = Value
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

    Public Property Billed() As Boolean
        Get
            Billed = mBilled
        End Get

        Set(ByVal Value As Boolean)
            mBilled = Value
        End Set
    End Property

    Public Property Paid() As Boolean
        Get
            Paid = mPaid
        End Get

        Set(ByVal Value As Boolean)
            mPaid = Value
        End Set
    End Property

    Public Property ServiceTypeID() As Integer
        Get
            ServiceTypeID = mServiceTypeID
        End Get

        Set(ByVal Value As Integer)
            mServiceTypeID = Value
        End Set
    End Property

    Public Property BillDate() As Date
        Get
            BillDate = mBillDate
        End Get

        Set(ByVal Value As Date)
            mBillDate = Value
        End Set
    End Property

    Public Property PayDate() As Date
        Get
            PayDate = mPayDate
        End Get

        Set(ByVal Value As Date)
            mPayDate = Value
        End Set
    End Property

    Public Property WorkPerfDate() As Date
        Get
            WorkPerfDate = mWorkPerf
        End Get

        Set(ByVal Value As Date)
            mWorkPerf = Value
        End Set
    End Property
    ''' <summary>
    ''' Writes every field in one statement. OLE DB binds the ? placeholders by position, not by the
    ''' @ names, so each AddWithValue call must come in the same order as its column in the SQL
    ''' text.
    ''' </summary>
    Public Sub SaveBillingInfo()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection

        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        ' BillingID 0 selects the insert. The key the database assigns is not read back, so
        ' BillingID is still 0 afterwards and another call takes this branch again.
        If mBillingID = 0 Then
            objCommand.CommandText = "Insert into BillableItems " & _
            "(Description, ProjectID, UserID, Rate, NumHours, Notes, " & _
            "Billed, Paid, ServiceTypeID, BillDate, WorkPerf, PayDate) " & _
            "Values (?,?,?,?,?,?,?,?,?,?,?,?)"
            ' If(..., "") sends an empty string in place of a Nothing description, and Notes is
            ' handled the same way below.
            objCommand.Parameters.AddWithValue("@Description", If(mDescription, ""))
            objCommand.Parameters.AddWithValue("@ProjectID", mProjectID)
            objCommand.Parameters.AddWithValue("@UserID", mUserID)
            objCommand.Parameters.AddWithValue("@Rate", mRate)
            objCommand.Parameters.AddWithValue("@NumHours", mNumberHours)
            objCommand.Parameters.AddWithValue("@Notes", If(mNotes, ""))
            objCommand.Parameters.AddWithValue("@Billed", mBilled)
            objCommand.Parameters.AddWithValue("@Paid", mPaid)
            objCommand.Parameters.AddWithValue("@ServiceTypeID", mServiceTypeID)
            ' CStr turns each Date into text in the current culture's format before it is bound.
            objCommand.Parameters.AddWithValue("@BillDate", CStr(mBillDate))
            objCommand.Parameters.AddWithValue("@WorkPerf", CStr(mWorkPerf))
            objCommand.Parameters.AddWithValue("@PayDate", CStr(mPayDate))
        Else
            ' The SET list puts PayDate before BillDate and WorkPerf, unlike the insert's column
            ' order, and the parameters below follow this order instead.
            objCommand.CommandText = "update BillableItems Set " & _
            "Description = ?, " & _
            "ProjectID = ?, " & _
            "UserID = ?, " & _
            "Rate = ?, " & _
            "NumHours = ?, " & _
            "Notes = ?, " & _
            "Billed = ?, " & _
            "Paid = ?, " & _
            "ServiceTypeID = ?, " & _
            "PayDate = ?, " & _
            "BillDate = ?, " & _
            "WorkPerf = ? " & _
            "Where ItemID = ?"
            objCommand.Parameters.AddWithValue("@Description", If(mDescription, ""))
            objCommand.Parameters.AddWithValue("@ProjectID", mProjectID)
            objCommand.Parameters.AddWithValue("@UserID", mUserID)
            objCommand.Parameters.AddWithValue("@Rate", mRate)
            objCommand.Parameters.AddWithValue("@NumHours", mNumberHours)
            objCommand.Parameters.AddWithValue("@Notes", If(mNotes, ""))
            objCommand.Parameters.AddWithValue("@Billed", mBilled)
            objCommand.Parameters.AddWithValue("@Paid", mPaid)
            objCommand.Parameters.AddWithValue("@ServiceTypeID", mServiceTypeID)
            objCommand.Parameters.AddWithValue("@PayDate", CStr(mPayDate))
            objCommand.Parameters.AddWithValue("@BillDate", CStr(mBillDate))
            objCommand.Parameters.AddWithValue("@WorkPerf", CStr(mWorkPerf))
            ' Added last because the WHERE clause's placeholder comes after all twelve SET values.
            objCommand.Parameters.AddWithValue("@ItemID", mBillingID)
        End If
        ' Both branches run through this call; an update whose ItemID matches no row affects zero
        ' rows and raises no error.
        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
    ''' <summary>
    ''' Loads the fields from the BillableItems row whose ItemID equals BillingID. BillingID must be
    ''' set first, and the method leaves it unchanged.
    ''' </summary>
    Public Sub GetBillingInfo()

        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection
        Dim objCommand As New OleDb.OleDbCommand
        Dim objReader As OleDb.OleDbDataReader

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        ' The Integer key is concatenated into the text; for example, BillingID 42 gives "...where
        ' ItemID =42".
        objCommand.CommandText = "Select * from BillableItems where ItemID =" & mBillingID

        ' CommandBehavior.CloseConnection makes the reader's Close below also close this
        ' connection.
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)

        ' With no matching row, every field keeps its earlier value. If several rows matched, the
        ' loop would leave the last row's values.
        If objReader.HasRows Then
            While objReader.Read
                ' Each column goes straight into its typed field, relying on implicit conversion
                ' from the reader's Object values.
                mProjectID = objReader.Item("ProjectID")
                mUserID = objReader.Item("UserID")
                mDescription = objReader.Item("Description")
                mRate = objReader.Item("Rate")
                mNumberHours = objReader.Item("NumHours")
                mNotes = objReader.Item("Notes")
                mBilled = objReader.Item("Billed")
                mPaid = objReader.Item("Paid")
                mServiceTypeID = objReader.Item("ServiceTypeID")
                mBillDate = objReader.Item("BillDate")
                mWorkPerf = objReader.Item("WorkPerf")
                mPayDate = objReader.Item("PayDate")
            End While
        End If

        objReader.Close()
        objConnectionClass.CloseConnection()

    End Sub
    ''' <summary>
    ''' Removes the row whose ItemID equals BillingID. The object's fields, including BillingID, are
    ''' left as they were, so a later SaveBillingInfo would run an update against the removed key.
    ''' </summary>
    Public Sub DeleteBilling()
        Dim objConnection As New OleDb.OleDbConnection
        Dim objConnectionClass As New Connection
        Dim objCommand As New OleDb.OleDbCommand

        objConnection = objConnectionClass.OpenConnection

        objCommand.Connection = objConnection

        objCommand.CommandText = "delete from BillableItems where ItemID = " & mBillingID

        objCommand.ExecuteNonQuery()
        objConnectionClass.CloseConnection()
    End Sub
End Class
