''' <summary>
''' Represents one user account in a MySQL-backed application and does that account's storage work
''' through stored procedures: insert, update, delete, password changes, notes, lookups by ID, card
''' number or name, and the user's department list with per-department rates. Most methods share one
''' command, connection, data adapter and DataSet held in fields, so calls on one instance must not
''' overlap, and each reader that uses the shared set clears and refills that same object. Other
''' methods build a DataLayer.DataAccess from the stored connection string instead. Passwords are
''' stored as an integer salt plus a SHA-1 string from ComputeSaltedHash, and sign-in and password
''' updates read the stored salt by name before hashing. Most methods rethrow errors as a plain
''' Exception carrying only the original message.
''' </summary>
Public Class ClsUsers
    ''' <summary>
    ''' Shared command object. Each method that uses it sets its own CommandType and CommandText and
    ''' clears Parameters before adding new ones, so settings from an earlier call don't carry into
    ''' the next.
    ''' </summary>
    Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Shared connection whose connection string is set by every constructor. Methods open it
    ''' themselves, and most close it before returning.
    ''' </summary>
    Dim conn As New MySql.Data.MySqlClient.MySqlConnection
    Dim da As New MySql.Data.MySqlClient.MySqlDataAdapter
    ''' <summary>
    ''' Shared DataSet that GetDataSet, GetActiveUsers and the other adapter-based readers return.
    ''' Each of them calls ds.Clear before filling, so the next such call on the same instance
    ''' empties and refills a DataSet that was handed back earlier.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Kept separately from conn so that DataLayer.DataAccess helpers and the new ClsUsers objects
    ''' built by the lookup methods use the same connection string.
    ''' </summary>
    Private connString As String
    ''' <summary>
    ''' Note tag and note text, set by the three-argument constructor and sent by InsertNote as iTag
    ''' and iNotes.
    ''' </summary>
    Public UsrTag As String
    Public UsrNot As String

    ''' <summary>
    ''' Fifteen public strings, each initialised to an empty string so a reader never sees Nothing
    ''' before one is assigned.
    ''' </summary>
    Public BankRecSort1 As String = ""
    Public BankRecSort2 As String = ""
    Public BankRecSort3 As String = ""
    Public BankRecSort4 As String = ""
    Public BankRecSort5 As String = ""
    Public BankRecSort6 As String = ""
    Public BankRecSort7 As String = ""
    Public BankRecSort8 As String = ""
    Public BankRecSort9 As String = ""
    Public BankRecSort10 As String = ""
    Public BankRecSort11 As String = ""
    Public BankRecSort12 As String = ""
    Public BankRecSort13 As String = ""
    Public BankRecSort14 As String = ""
    Public BankRecSort15 As String = ""

    ''' <summary>
    ''' Backing fields for the usr properties. Their defaults of 0, False or Nothing are what a
    ''' lookup leaves in place when no row matches.
    ''' </summary>
    Dim id As Integer
    Dim username As String
    ''' <summary>
    ''' Card number held as a Double. The usraccesscardno property converts it to and from Decimal,
    ''' and Insert and Update send it as a MySQL Double.
    ''' </summary>
    Dim accesscardno As Double
    Dim pass As String
    Dim securityCode As Integer
    Dim discount As Decimal
    Dim suppressInLists As Integer
    Dim hourlyPay As Decimal
    Dim fullName As String
    Dim commission As Decimal
    Dim accountStatus As String
    Dim manage As Boolean
    Dim minInterval As Integer
    Dim clockInComment As String
    Dim clockOutComment As String
    Dim vacPercent As Decimal
    Dim vacPay As Decimal
    Dim daysREQVac As Decimal
    Dim daysREQSick As Decimal
    Dim autoPrintTCIn As Boolean
    Dim autoPrintTCOut As Boolean
    Dim lastVac As String
    Dim lastSick As String
    Dim tcOver As Integer
    Dim defaultDepartment As String
    Dim restricted As Boolean
    ''' <summary>
    ''' Integer salt that CreateRandomSalt keeps between 0 and Integer.MaxValue. Together with hash,
    ''' it is what the password checks compare against.
    ''' </summary>
    Dim salt As Integer
    Dim hash As String
    Dim srvrate As Decimal
    Dim eml As String
    Dim autotc As Boolean
    Dim ipath As String
    Dim oddiscount As Decimal
    Dim Clr As String

    Public Property usrID() As Integer
        Get
            Return id
        End Get
        Set(ByVal Value As Integer)
            id = Value
        End Set
    End Property

    Public Property usrUserName() As String
        Get
            Return username
        End Get
        Set(ByVal Value As String)
            username = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the Double field as a Decimal. New Decimal(Double) keeps at most 15 significant
    ''' digits and throws OverflowException for NaN, infinity or values outside Decimal's range. The
    ''' setter widens the Decimal back to Double implicitly.
    ''' </summary>
    Public Property usraccesscardno() As Decimal
        Get
            Return New Decimal(accesscardno)
        End Get
        Set(ByVal Value As Decimal)
            accesscardno = Value
        End Set
    End Property
    ''' <summary>
    ''' Plain password text, either given to the full constructor or read from the PWR column by the
    ''' ID and card lookups. Insert does not send it; it sends only the salt and hash.
    ''' </summary>
    Public Property usrPass() As String

        Get
            Return pass
        End Get

        Set(ByVal Value As String)
            pass = Value
        End Set
    End Property

    Public Property usrSecurityCode() As Integer
        Get
            Return securityCode
        End Get
        Set(ByVal Value As Integer)
            securityCode = Value
        End Set
    End Property
    Public Property usrDiscount() As Decimal
        Get
            Return discount
        End Get
        Set(ByVal Value As Decimal)
            discount = Value
        End Set
    End Property

    Public Property usrSuppressInLists() As Integer
        Get
            Return suppressInLists
        End Get
        Set(ByVal Value As Integer)
            suppressInLists = Value
        End Set
    End Property

    Public Property usrHourlyPay() As Decimal
        Get
            Return hourlyPay
        End Get
        Set(ByVal Value As Decimal)
            hourlyPay = Value
        End Set
    End Property

    Public Property usrFullName() As String
        Get
            Return fullName
        End Get
        Set(ByVal Value As String)
            fullName = Value
        End Set
    End Property

    Public Property usrCommission() As Decimal
        Get
            Return commission
        End Get
        Set(ByVal Value As Decimal)
            commission = Value
        End Set
    End Property

    Public Property usraccountStatus() As String
        Get
            Return accountStatus
        End Get
        Set(ByVal Value As String)
            accountStatus = Value
        End Set
    End Property

    Public Property usrManage() As Boolean
        Get
            Return manage
        End Get
        Set(ByVal Value As Boolean)
            manage = Value
        End Set
    End Property

    Public Property usrMinInterval() As Integer
        Get
            Return minInterval
        End Get
        Set(ByVal Value As Integer)
            minInterval = Value
        End Set
    End Property

    Public Property usrClockInComment() As String
        Get
            Return clockInComment
        End Get
        Set(ByVal Value As String)
            clockInComment = Value
        End Set
    End Property

    Public Property usrClockOutComment() As String
        Get
            Return clockOutComment
        End Get
        Set(ByVal Value As String)
            clockOutComment = Value
        End Set
    End Property

    Public Property usrVacPercent() As Decimal
        Get
            Return vacPercent
        End Get
        Set(ByVal Value As Decimal)
            vacPercent = Value
        End Set
    End Property

    Public Property usrVacPay() As Decimal
        Get
            Return vacPay
        End Get
        Set(ByVal Value As Decimal)
            vacPay = Value
        End Set
    End Property

    Public Property usrDaysREQVac() As Decimal
        Get
            Return daysREQVac
        End Get
        Set(ByVal Value As Decimal)
            daysREQVac = Value
        End Set
    End Property

    Public Property usrDaysREQSick() As Decimal
        Get
            Return daysREQSick
        End Get
        Set(ByVal Value As Decimal)
            daysREQSick = Value
        End Set
    End Property

    Public Property usrAutoPrintTCIn() As Boolean
        Get
            Return autoPrintTCIn
        End Get
        Set(ByVal Value As Boolean)
            autoPrintTCIn = Value
        End Set
    End Property

    Public Property usrAutoPrintTCOut() As Boolean
        Get
            Return autoPrintTCOut
        End Get
        Set(ByVal Value As Boolean)
            autoPrintTCOut = Value
        End Set
    End Property

    Public Property usrLastVac() As String
        Get
            Return lastVac
        End Get
        Set(ByVal Value As String)
            lastVac = Value
        End Set
    End Property

    Public Property usrLastSick() As String
        Get
            Return lastSick
        End Get
        Set(ByVal Value As String)
            lastSick = Value
        End Set
    End Property

    Public Property usrTCOver() As Integer
        Get
            Return tcOver
        End Get
        Set(ByVal Value As Integer)
            tcOver = Value
        End Set
    End Property

    Public Property usrDefaultDepartment() As String
        Get
            Return defaultDepartment
        End Get
        Set(ByVal Value As String)
            defaultDepartment = Value
        End Set
    End Property

    Public Property usrRestricted() As Boolean
        Get
            Return restricted
        End Get
        Set(ByVal Value As Boolean)
            restricted = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the Salt column by the lookups and drawn at random by the full constructor.
    ''' Insert and the password methods read it.
    ''' </summary>
    Public Property usrSalt() As Integer
        Get
            Return salt
        End Get
        Set(ByVal Value As Integer)
            salt = Value
        End Set
    End Property
    Public Property usrHash() As String
        Get
            Return hash
        End Get
        Set(ByVal Value As String)
            hash = Value
        End Set
    End Property

    Public Property usrSrvRate() As Decimal
        Get
            Return srvrate
        End Get
        Set(ByVal Value As Decimal)
            srvrate = Value
        End Set
    End Property

    Public Property usrEmail() As String
        Get
            Return eml
        End Get
        Set(ByVal Value As String)
            eml = Value
        End Set
    End Property

    Public Property usrAutoTC() As Boolean
        Get
            Return autotc
        End Get
        Set(ByVal Value As Boolean)
            autotc = Value
        End Set
    End Property

    Public Property usrIPath() As String
        Get
            Return ipath
        End Get
        Set(ByVal Value As String)
            ipath = Value
        End Set
    End Property

    Public Property usrODDiscount() As Decimal
        Get
            Return oddiscount
        End Get
        Set(ByVal Value As Decimal)
            oddiscount = Value
        End Set
    End Property

    Public Property usrClr() As String
        Get
            Return Clr
        End Get
        Set(ByVal Value As String)
            Clr = Value
        End Set
    End Property

    ''' <summary>
    ''' Constructor for running queries. Every user field keeps its default until a lookup or the
    ''' caller sets it.
    ''' </summary>
    Public Sub New(ByVal myConnString As String)
        conn.ConnectionString = myConnString
        connString = myConnString
    End Sub

    ''' <summary>
    ''' Builds a user ready for Insert. Besides copying each argument into its property, it draws a
    ''' random salt and hashes pass with it, so the row Insert writes has a fresh salt and hash
    ''' pair. usrID and usrRestricted are not among the arguments and stay at 0 and False.
    ''' </summary>
    Public Sub New(ByVal myConnString As String, _
    ByVal username As String, _
    ByVal accesscardno As Double, _
    ByVal pass As String, _
    ByVal securityCode As Integer, _
    ByVal discount As Decimal, _
    ByVal suppressInLists As Integer, _
    ByVal hourlyPay As Decimal, _
    ByVal fullName As String, _
    ByVal commission As Decimal, _
    ByVal accountStatus As String, _
    ByVal manage As Boolean, _
    ByVal minInterval As Integer, _
    ByVal clockInComment As String, _
    ByVal clockOutComment As String, _
    ByVal vacPercent As Decimal, _
    ByVal vacPay As Decimal, _
    ByVal daysREQVac As Decimal, _
    ByVal daysREQSick As Decimal, _
    ByVal autoPrintTCIn As Boolean, _
    ByVal autoPrintTCOut As Boolean, _
    ByVal tcOver As Integer, _
    ByVal defaultDepartment As String, _
    ByVal lastVacation As String, _
    ByVal lastSick As String, _
    ByVal srvrate As Decimal, _
    ByVal eml As String, _
    ByVal autotc As Boolean, _
    ByVal ipath As String, _
    ByVal oddiscount As Decimal, _
    ByVal iColor As String)
        Me.conn.ConnectionString = myConnString
        Me.connString = myConnString
        Me.usrUserName = username
        Me.usraccesscardno = accesscardno
        Me.usrPass = pass
        Me.usrSecurityCode = securityCode
        Me.usrDiscount = discount
        Me.usrSuppressInLists = suppressInLists
        Me.usrHourlyPay = hourlyPay
        Me.usrFullName = fullName
        Me.usrCommission = commission
        Me.usraccountStatus = accountStatus
        Me.usrManage = manage
        Me.usrMinInterval = minInterval
        Me.usrClockInComment = clockInComment
        Me.usrClockOutComment = clockOutComment
        Me.usrVacPercent = vacPercent
        Me.usrVacPay = vacPay
        Me.usrDaysREQVac = daysREQVac
        Me.usrDaysREQSick = daysREQSick
        Me.usrAutoPrintTCIn = autoPrintTCIn
        Me.usrAutoPrintTCOut = autoPrintTCOut
        Me.usrTCOver = tcOver
        Me.usrDefaultDepartment = defaultDepartment
        Me.usrLastSick = lastSick
        Me.usrLastVac = lastVacation
        ' The salt must be set before the hash is computed, because ComputeSaltedHash puts the
        ' salt bytes into the hashed input.
        Me.salt = CreateRandomSalt()
        Me.hash = ComputeSaltedHash(pass, Me.salt)
        Me.usrSrvRate = srvrate
        Me.usrEmail = eml
        Me.usrAutoTC = autotc
        Me.usrIPath = ipath
        Me.usrODDiscount = oddiscount
        Me.usrClr = iColor
    End Sub

    ''' <summary>
    ''' Constructor for adding a note. It stores the tag and note text that InsertNote will send and
    ''' fills no user fields.
    ''' </summary>
    Public Sub New(ByVal myConnString As String, ByVal usertag As String, ByVal usernot As String)
        conn.ConnectionString = myConnString
        connString = myConnString
        UsrTag = usertag
        UsrNot = usernot
    End Sub

    ''' <summary>
    ''' Writes this object's properties to usp_InsertUser as named parameters. The ID is not sent,
    ''' and the salt and hash must already be set, as the full constructor does. The Finally block
    ''' closes the connection on both success and failure.
    ''' </summary>
    Public Sub Insert()
        Try
            'Setup Command Object
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_InsertUser"

            'Setup Connection Object
            conn.Close()
            ' Close before Open means a connection left open by an earlier call doesn't make Open
            ' throw.
            conn.Open()
            cmd.Connection = conn

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("Username", MySql.Data.MySqlClient.MySqlDbType.VarChar, 15).Value = usrUserName
            ' A card number of 0 means no card, so the column gets NULL instead of 0.
            If usraccesscardno = 0 Then
                cmd.Parameters.Add("AccessCardNo", MySql.Data.MySqlClient.MySqlDbType.Double).Value = DBNull.Value
            Else
                cmd.Parameters.Add("AccessCardNo", MySql.Data.MySqlClient.MySqlDbType.Double).Value = usraccesscardno
            End If
            cmd.Parameters.Add("SecurityCode", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrSecurityCode
            cmd.Parameters.Add("Discount", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrDiscount
            cmd.Parameters.Add("SuppressInLists", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrSuppressInLists
            cmd.Parameters.Add("HourlyPay", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrHourlyPay
            cmd.Parameters.Add("FullName", MySql.Data.MySqlClient.MySqlDbType.VarChar, 30).Value = usrFullName
            cmd.Parameters.Add("Commission", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrCommission
            cmd.Parameters.Add("accountStatus", MySql.Data.MySqlClient.MySqlDbType.VarChar, 10).Value = usraccountStatus
            cmd.Parameters.Add("manage", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrManage
            cmd.Parameters.Add("minint", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrMinInterval
            cmd.Parameters.Add("clockIn", MySql.Data.MySqlClient.MySqlDbType.VarChar, 300).Value = usrClockInComment
            cmd.Parameters.Add("clockOut", MySql.Data.MySqlClient.MySqlDbType.VarChar, 300).Value = usrClockOutComment
            cmd.Parameters.Add("vacPercent", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrVacPercent
            cmd.Parameters.Add("vacPay", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrVacPay
            cmd.Parameters.Add("daysReqVac", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrDaysREQVac
            cmd.Parameters.Add("daysReqSick", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrDaysREQSick
            cmd.Parameters.Add("autoprinttcin", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrAutoPrintTCIn
            cmd.Parameters.Add("autoprinttcout", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrAutoPrintTCOut
            Dim lastVacationDateTime As DateTime
            ' An empty date string becomes NULL. Any other text is converted with CType, which
            ' throws if the text can't be parsed as a date, and that error reaches the caller as
            ' the rethrown Exception.
            If usrLastVac = "" Then
                lastVacationDateTime = DateTime.MinValue
                cmd.Parameters.Add("lastVacation", MySql.Data.MySqlClient.MySqlDbType.Date).Value = DBNull.Value
            Else
                lastVacationDateTime = CType(usrLastVac, DateTime)
                cmd.Parameters.Add("lastvacation", MySql.Data.MySqlClient.MySqlDbType.Date).Value = lastVacationDateTime
            End If
            Dim lastSickDayDateTime As DateTime
            If usrLastSick = "" Then
                lastSickDayDateTime = DateTime.MinValue
                cmd.Parameters.Add("lastsickday", MySql.Data.MySqlClient.MySqlDbType.Date).Value = DBNull.Value
            Else
                lastSickDayDateTime = CType(usrLastSick, DateTime)
                cmd.Parameters.Add("lastSickDay", MySql.Data.MySqlClient.MySqlDbType.Date).Value = lastSickDayDateTime
            End If
            ' These two read the backing fields directly, which hold the same values as usrTCOver
            ' and usrDefaultDepartment.
            cmd.Parameters.Add("iTCOver", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = tcOver
            cmd.Parameters.Add("iDefaultDepartment", MySql.Data.MySqlClient.MySqlDbType.VarChar, 20).Value = defaultDepartment
            ' The salt and hash come from the properties, so an object made with the minimal
            ' constructor inserts salt 0 and a Nothing hash unless the caller set them.
            cmd.Parameters.Add("iSalt", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrSalt
            cmd.Parameters.Add("iHash", MySql.Data.MySqlClient.MySqlDbType.VarChar, 255).Value = usrHash
            cmd.Parameters.Add("iSrvRate", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrSrvRate
            cmd.Parameters.Add("iEmail", MySql.Data.MySqlClient.MySqlDbType.VarChar, 75).Value = usrEmail
            cmd.Parameters.Add("iAutoTC", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = usrAutoTC
            cmd.Parameters.Add("iPath", MySql.Data.MySqlClient.MySqlDbType.VarChar, 255).Value = usrIPath
            cmd.Parameters.Add("iODDiscount", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = usrODDiscount
            cmd.Parameters.Add("iColor", MySql.Data.MySqlClient.MySqlDbType.VarChar, 8).Value = usrClr

            'Execute Command
            cmd.ExecuteScalar()

            conn.Close()
        Catch ex As Exception
            ' Rethrowing as a new Exception keeps only the message, so callers can't catch a
            ' MySqlException here by its type.
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes one note row for the given user ID, using the tag and text in UsrTag and UsrNot. The
    ''' instance should come from the three-argument constructor or have both values set first.
    ''' </summary>
    Public Sub InsertNote(ByVal UserID As Integer)
        Try
            'Setup Command Object
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_InsertNote"

            'Setup Connection Object
            conn.Close()
            conn.Open()
            cmd.Connection = conn

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("iTag", MySql.Data.MySqlClient.MySqlDbType.VarChar, 30).Value = UsrTag
            ' The note type is fixed to "U" for every note written by this class.
            cmd.Parameters.Add("iType", MySql.Data.MySqlClient.MySqlDbType.VarChar, 2).Value = "U"
            cmd.Parameters.Add("iID", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = UserID
            cmd.Parameters.Add("iNotes", MySql.Data.MySqlClient.MySqlDbType.LongText).Value = UsrNot
            ' The timestamp is the local clock at the moment of the call, not a time supplied by
            ' the caller.
            cmd.Parameters.Add("iDteR", MySql.Data.MySqlClient.MySqlDbType.DateTime).Value = Now
            'Execute Command
            cmd.ExecuteScalar()

            conn.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hashes pass with the salt already stored for the user named "admin" and passes the hash to
    ''' usp_UpdateAdminPassword; the salt itself is not changed. If no "admin" row exists,
    ''' GetUserByNameAsUser returns an empty user whose salt is 0, and the hash is computed with 0.
    ''' </summary>
    Public Sub UpdateAdminPass(pass As String)
        Try
            'Set up parameters
            Dim sparam(0) As MySql.Data.MySqlClient.MySqlParameter
            ' The salt is looked up first so that the new hash matches what
            ' GetUserByUsernameAndPassword will compute at the next sign-in.
            sparam(0) = New MySql.Data.MySqlClient.MySqlParameter("iHash", ComputeSaltedHash(pass, GetUserByNameAsUser("admin").usrSalt))

            'Create data access class
            Dim da As New DataLayer.DataAccess(Me.connString)

            'Perform the update
            da.PerformCommand("usp_UpdateAdminPassword", CommandType.StoredProcedure, sparam)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like UpdateAdminPass, but for the named user. The existing salt is read by name, then
    ''' the new hash is sent together with the name to usp_UpdateUP.
    ''' </summary>
    Public Sub UpdateUserPass(iUsr As String, pass As String)
        Try
            'Set up parameters
            Dim sparam(1) As MySql.Data.MySqlClient.MySqlParameter
            sparam(0) = New MySql.Data.MySqlClient.MySqlParameter("iUsr", iUsr)
            sparam(1) = New MySql.Data.MySqlClient.MySqlParameter("iHash", ComputeSaltedHash(pass, GetUserByNameAsUser(iUsr).usrSalt))

            'Create data access class
            Dim da As New DataLayer.DataAccess(Me.connString)

            'Perform the update
            da.PerformCommand("usp_UpdateUP", CommandType.StoredProcedure, sparam)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Updates the core columns of the user with the given ID. The email comes from this instance's
    ''' eml field, not from an argument, so usrEmail must be set first. changeHash decides whether
    ''' pass is rehashed or the given hash is written back as it is.
    ''' </summary>
    Public Sub Update(ByVal id As Integer, _
    ByVal username As String, _
    ByVal accesscardno As Double, _
    ByVal pass As String, _
    ByVal securityCode As Integer, _
    ByVal fullName As String, _
    ByVal commission As Decimal, _
    ByVal accountStatus As String, _
    ByVal restricted As Boolean, _
    ByVal salt As Integer, _
    ByVal hash As String, _
    ByVal changeHash As Boolean)
        Try
            'Setup Command Object
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_UpdateUserByID"

            'Setup Connection Object
            conn.Close()
            conn.Open()
            cmd.Connection = conn

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
            cmd.Parameters.Add("Username", MySql.Data.MySqlClient.MySqlDbType.VarChar, 15).Value = username
            ' The card number is sent under the parameter name PWR.
            cmd.Parameters.Add("PWR", MySql.Data.MySqlClient.MySqlDbType.Double).Value = accesscardno
            cmd.Parameters.Add("SecurityCode", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = securityCode
            cmd.Parameters.Add("FullName", MySql.Data.MySqlClient.MySqlDbType.VarChar, 30).Value = fullName
            cmd.Parameters.Add("Commission", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = commission
            cmd.Parameters.Add("accountStatus", MySql.Data.MySqlClient.MySqlDbType.VarChar, 10).Value = accountStatus

            ' eml is read from the instance, so a ClsUsers made with the minimal constructor sends
            ' Nothing here unless usrEmail was assigned.
            cmd.Parameters.Add("iEmail", MySql.Data.MySqlClient.MySqlDbType.VarChar, 75).Value = eml
            ' A new salt is drawn only when none is supplied and the password is changing. For
            ' example, salt 0 with changeHash True stores a fresh random salt and the hash of pass
            ' with it. Salt 0 with changeHash False stores 0 and the passed-in hash unchanged.
            If salt = 0 And changeHash Then salt = CreateRandomSalt()
            cmd.Parameters.Add("iSalt", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = salt
            ' When changeHash is True, the hash always uses the salt sent on the line above, so
            ' the stored pair stays consistent.
            cmd.Parameters.Add("iHash", MySql.Data.MySqlClient.MySqlDbType.VarChar, 255).Value = If(changeHash, ComputeSaltedHash(pass, salt), hash)
            cmd.Parameters.Add("iRestricted", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = restricted


            'Execute Command
            cmd.ExecuteScalar()

            conn.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the username and the password text, not a hash, to usp_DeleteUser. The password
    ''' parameter is declared VarChar 25.
    ''' </summary>
    Public Sub Delete(ByVal user As String, pass As String)
        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_DeleteUser"

            'Setup Connection Object
            conn.Close()
            conn.Open()
            cmd.Connection = conn

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("iUser", MySql.Data.MySqlClient.MySqlDbType.VarChar, 15).Value = user
            cmd.Parameters.Add("iPass", MySql.Data.MySqlClient.MySqlDbType.VarChar, 25).Value = pass
            'Execute Command
            cmd.ExecuteScalar()

            conn.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads through DataLayer.DataAccess with one security-level parameter. Because ds is private
    ''' to this class, the result is not the shared ds that the adapter-based readers below return.
    ''' </summary>
    Public Function GetDataSetBySecurityLevelActive(ByVal iSecLevel As Integer) As DataSet
        Try
            'Set up parameters
            Dim sparam(0) As MySql.Data.MySqlClient.MySqlParameter
            sparam(0) = New MySql.Data.MySqlClient.MySqlParameter("iSecurityLevel", iSecLevel)

            'Create data access class
            Dim da As New DataLayer.DataAccess(Me.connString)

            Dim tmpds As DataSet = da.GetDataSet("usp_SelectUsersBySecurityLevelActive", CommandType.StoredProcedure, sparam)
            Return tmpds
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same shape as GetDataSetBySecurityLevelActive, but it calls usp_SelectUsersBySecurityLevel.
    ''' </summary>
    Public Function GetDataSetBySecurityLevel(ByVal iSecLevel As Integer) As DataSet
        Try
            'Set up parameters
            Dim sparam(0) As MySql.Data.MySqlClient.MySqlParameter
            sparam(0) = New MySql.Data.MySqlClient.MySqlParameter("iSecurityLevel", iSecLevel)

            'Create data access class
            Dim da As New DataLayer.DataAccess(Me.connString)

            Dim tmpds As DataSet = da.GetDataSet("usp_SelectUsersBySecurityLevel", CommandType.StoredProcedure, sparam)
            Return tmpds
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the shared connection only if it is closed, fills the shared ds from usp_SelectUsers,
    ''' and closes the connection in Finally. The returned DataSet is the instance's ds field, so
    ''' the next reader call on this instance clears it.
    ''' </summary>
    Public Function GetDataSet() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectUsers"
            cmd.Parameters.Clear()

            da.SelectCommand = cmd

            ' Clearing first stops rows from a previous query being mixed with the new ones in the
            ' same DataSet.
            ds.Clear()
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetDataSet, calling usp_SelectActiveUsers.
    ''' </summary>
    Public Function GetActiveUsers() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectActiveUsers"
            cmd.Parameters.Clear()

            da.SelectCommand = cmd

            ds.Clear()
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetDataSet, calling usp_SelectActiveUsrDDL.
    ''' </summary>
    Public Function GetActiveUsersDDL() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectActiveUsrDDL"
            cmd.Parameters.Clear()

            da.SelectCommand = cmd

            ds.Clear()
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as GetDataSet, calling usp_SelectActiveUsrID.
    ''' </summary>
    Public Function GetActiveUsrID() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectActiveUsrID"
            cmd.Parameters.Clear()

            da.SelectCommand = cmd

            ds.Clear()
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as GetDataSet, calling usp_SelectActiveUsr.
    ''' </summary>
    Public Function GetActiveUsrList() As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectActiveUsr"
            cmd.Parameters.Clear()

            da.SelectCommand = cmd

            ds.Clear()
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Looks up one user by ID and returns a new ClsUsers filled from the row. If no row matches,
    ''' the new object keeps its defaults, so usrID 0 means not found; if several rows come back,
    ''' the last row's values are kept. The card number, discount, hourly pay, commission, vacation
    ''' figures, SrvRate and ODDiscount are not read and stay at 0.
    ''' </summary>
    Public Function GetUserByID(ByVal id As Integer) As ClsUsers
        Try
            ' The result is a separate object that shares only the connection string; the instance
            ' running the query is not changed apart from its shared ds.
            Dim user As New ClsUsers(connString)
            Dim nullHelper As New ClsNullRowHelper

            'Setup Command Object
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectUserByID"

            'Setup Connection Object
            conn.Close()
            conn.Open()
            cmd.Connection = conn

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id

            'Execute Command
            ds.Clear()
            da.SelectCommand = cmd
            da.Fill(ds)

            'set data to user object
            Dim tmpTable As DataTable = ds.Tables(0)

            For Each dr As DataRow In tmpTable.Rows
                ' Numeric and boolean columns go through ClsNullRowHelper. String columns use
                ' ToString, which turns a DBNull into an empty string.
                user.usrID = nullHelper.Int(dr, "AutoID")
                user.usrUserName = dr("Username").ToString
                user.usrPass = dr("PWR").ToString
                user.usrSecurityCode = nullHelper.Int(dr, "SecurityCode")
                user.usrSuppressInLists = nullHelper.Int(dr, "SuppressInLists")
                user.usrFullName = dr("FullName").ToString
                user.usraccountStatus = dr("AccountStatus").ToString
                user.usrManage = nullHelper.Bool(dr, "Manage")
                user.usrMinInterval = nullHelper.Int(dr, "MinInterval")
                user.usrClockInComment = dr("ClockInComment").ToString
                user.usrClockOutComment = dr("ClockOutComment").ToString
                user.usrAutoPrintTCIn = nullHelper.Bool(dr, "AutoPrintTCIn")
                user.usrAutoPrintTCOut = nullHelper.Bool(dr, "AutoPrintTCOut")
                ' The dates are kept as text, and an empty string here is what Insert later turns
                ' into NULL.
                user.usrLastVac = dr("LastVac").ToString
                user.usrLastSick = dr("LastSick").ToString
                user.usrTCOver = nullHelper.Int(dr, "TCOver")
                user.usrDefaultDepartment = dr("DefaultDepartment").ToString
                user.usrRestricted = nullHelper.Bool(dr, "Restricted")
                user.usrSalt = nullHelper.Int(dr, "Salt")
                user.usrHash = dr("Hash").ToString
                user.usrEmail = dr("Email").ToString
                user.usrAutoTC = nullHelper.Bool(dr, "AutoTC")
                user.usrIPath = dr("Img").ToString
                user.usrClr = dr("ActiveColor").ToString
            Next

            conn.Close()
            Return (user)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as GetUserByID, but it matches on the access card number, sent as a Double to
    ''' usp_SelectUserByEAC. The same columns go unread and stay at 0.
    ''' </summary>
    Public Function GetUserByEAC(ByVal id As Double) As ClsUsers
        Try
            Dim user As New ClsUsers(connString)
            Dim nullHelper As New ClsNullRowHelper

            'Setup Command Object
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectUserByEAC"

            'Setup Connection Object
            conn.Close()
            conn.Open()
            cmd.Connection = conn

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Double).Value = id

            'Execute Command
            ds.Clear()
            da.SelectCommand = cmd
            da.Fill(ds)

            'set data to user object
            Dim tmpTable As DataTable = ds.Tables(0)

            For Each dr As DataRow In tmpTable.Rows
                user.usrID = nullHelper.Int(dr, "AutoID")
                user.usrUserName = dr("Username").ToString
                user.usrPass = dr("PWR").ToString
                user.usrSecurityCode = nullHelper.Int(dr, "SecurityCode")
                user.usrSuppressInLists = nullHelper.Int(dr, "SuppressInLists")
                user.usrFullName = dr("FullName").ToString
                user.usraccountStatus = dr("AccountStatus").ToString
                user.usrManage = nullHelper.Bool(dr, "Manage")
                user.usrMinInterval = nullHelper.Int(dr, "MinInterval")
                user.usrClockInComment = dr("ClockInComment").ToString
                user.usrClockOutComment = dr("ClockOutComment").ToString
                user.usrAutoPrintTCIn = nullHelper.Bool(dr, "AutoPrintTCIn")
                user.usrAutoPrintTCOut = nullHelper.Bool(dr, "AutoPrintTCOut")
                user.usrLastVac = dr("LastVac").ToString
                user.usrLastSick = dr("LastSick").ToString
                user.usrTCOver = nullHelper.Int(dr, "TCOver")
                user.usrDefaultDepartment = dr("DefaultDepartment").ToString
                user.usrRestricted = nullHelper.Bool(dr, "Restricted")
                user.usrSalt = nullHelper.Int(dr, "Salt")
                user.usrHash = dr("Hash").ToString
                user.usrEmail = dr("Email").ToString
                user.usrAutoTC = nullHelper.Bool(dr, "AutoTC")
                user.usrIPath = dr("Img").ToString
                user.usrClr = dr("ActiveColor").ToString
            Next

            conn.Close()
            Return (user)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sign-in check. It loads the user by name, hashes pass with that user's stored salt and
    ''' compares the result with the stored hash. On a match the loaded user is returned; otherwise
    ''' a fresh empty ClsUsers is returned, so callers can test usrID = 0.
    ''' </summary>
    Public Function GetUserByUsernameAndPassword(ByVal username As String, ByVal pass As String) As ClsUsers
        Try
            Dim user As ClsUsers
            Dim hash As String

            user = GetUserByNameAsUser(username)

            hash = ComputeSaltedHash(pass, user.usrSalt)

            ' For an unknown name, the loaded user has salt 0 and a Nothing hash. The computed
            ' hash is a 20-character string, and VB compares Nothing as an empty string, so the
            ' two differ and the empty user is returned.
            If hash <> user.usrHash Then
                user = New ClsUsers(connString)
            End If

            Return (user)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Does not open the connection itself; the data adapter opens a closed connection for Fill and
    ''' closes it afterwards. The returned DataSet is the shared ds field.
    ''' </summary>
    Public Function GetUserByName(ByVal user As String) As DataSet
        Try
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectUserByName"

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("iUsr", MySql.Data.MySqlClient.MySqlDbType.VarChar, 15).Value = user

            'Execute Command
            ds.Clear()
            da.SelectCommand = cmd
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the first column of the first row from usp_SelectUserFullName, or an empty string
    ''' when no row matches.
    ''' </summary>
    Public Function GetUserFullname(ByVal iUsr As String) As String
        Try
            'Set up parameters
            Dim sparam(0) As MySql.Data.MySqlClient.MySqlParameter
            sparam(0) = New MySql.Data.MySqlClient.MySqlParameter("iUsr", iUsr)

            'Create data access class
            Dim da As New DataLayer.DataAccess(Me.connString)


            Dim tmpDataTable As DataTable = da.GetDataSet("usp_SelectUserFullName", CommandType.StoredProcedure, sparam).Tables(0)

            If tmpDataTable.Rows.Count > 0 Then
                Return (tmpDataTable.Rows(0).Item(0).ToString)
            Else
                Return ("")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a ClsUsers from GetUserByName using only the identity and password columns: ID, name,
    ''' security code, full name, status, restricted flag, salt, hash and email. Other properties
    ''' stay at their defaults, and an unknown name gives usrID 0 and salt 0.
    ''' </summary>
    Public Function GetUserByNameAsUser(ByVal usr As String) As ClsUsers
        Try
            Dim user As New ClsUsers(connString)
            ' GetUserByName returns the shared ds itself, so this assignment keeps the same object
            ' in the field.
            ds = GetUserByName(usr)
            Dim tmpTable As DataTable
            Dim nullHelper As New ClsNullRowHelper

            'set data to user object
            tmpTable = ds.Tables(0)

            For Each dr As DataRow In tmpTable.Rows
                user.usrID = nullHelper.Int(dr, "AutoID")
                user.usrUserName = dr("Username").ToString
                user.usrSecurityCode = nullHelper.Int(dr, "SecurityCode")
                user.usrFullName = dr("FullName").ToString
                user.usraccountStatus = dr("AccountStatus").ToString
                user.usrRestricted = nullHelper.Bool(dr, "Restricted")
                user.usrSalt = nullHelper.Int(dr, "Salt")
                user.usrHash = dr("Hash").ToString
                user.usrEmail = dr("Email").ToString
            Next

            ' Close does nothing on a connection that Fill already closed, so this line is
            ' harmless after the adapter's own close.
            conn.Close()
            Return (user)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Hashes pass with the user's stored salt and lets usp_SelectUserByNameAndHash match the name
    ''' and hash in the database, returning whatever rows it yields. An unknown name is hashed with
    ''' salt 0.
    ''' </summary>
    Public Function GetUserByNameAndPass(ByVal user As String, pass As String) As DataSet
        Try
            Dim cus As ClsUsers = GetUserByNameAsUser(user)
            'Set up parameters
            Dim sparam(1) As MySql.Data.MySqlClient.MySqlParameter
            sparam(0) = New MySql.Data.MySqlClient.MySqlParameter("iUser", user)
            sparam(1) = New MySql.Data.MySqlClient.MySqlParameter("iHash", ComputeSaltedHash(pass, cus.usrSalt))

            'Create data access class
            Dim da As New DataLayer.DataAccess(Me.connString)

            Dim tmpds As DataSet = da.GetDataSet("usp_SelectUserByNameAndHash", CommandType.StoredProcedure, sparam)
            Return tmpds
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the user's department rows into the shared ds. Like GetUserByName, it relies on Fill
    ''' to open and close the connection.
    ''' </summary>
    Public Function GetUserDepartments(ByVal id As Integer) As DataSet
        Try
            cmd.Connection = conn
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_SelectUserDepartmentsByID"

            'Clear Parameters
            cmd.Parameters.Clear()

            'Add User Parameters
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id

            'Execute Command
            ds.Clear()
            da.SelectCommand = cmd
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Replaces the user's whole department list inside one transaction: all existing rows for id
    ''' are deleted, then names(i) is inserted with rates(i) for each index. rates must be at least
    ''' as long as names; a shorter array throws IndexOutOfRangeException partway, and the rollback
    ''' keeps the old list. An empty names array leaves the user with no departments once committed.
    ''' </summary>
    Public Sub Save(ByVal id As Integer, ByVal names As String(), ByVal rates As Decimal())
        ' Close followed by Open gives a freshly opened connection, which BeginTransaction needs.
        conn.Close()
        conn.Open()

        Dim t As MySql.Data.MySqlClient.MySqlTransaction = conn.BeginTransaction()
        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            'Delete everything in the database first
            cmd.CommandText = "usp_DeleteUserDepts"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
            ' The delete runs first so that the inserts below rebuild the list from nothing
            ' instead of adding duplicates.
            cmd.ExecuteScalar()

            'Add back in each user dept
            cmd.CommandText = "usp_InsertUserDept"
            For i As Integer = 0 To names.Length - 1
                cmd.Parameters.Clear()
                cmd.Parameters.Add("name", MySql.Data.MySqlClient.MySqlDbType.VarChar, 20).Value = names(i)
                cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
                cmd.Parameters.Add("rate", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = rates(i)
                cmd.ExecuteScalar()
            Next
            ' Commit happens only after every insert has succeeded, so the database never keeps a
            ' partly rebuilt list.
            t.Commit()
        Catch ex As Exception
            t.Rollback()
            ' Unlike the other methods, this rethrows the original exception object, so its type
            ' is kept.
            Throw ex
        Finally
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one department for the user with a NULL rate, outside any transaction. The connection
    ''' is opened only if it is closed, and Finally closes it.
    ''' </summary>
    Public Sub SaveDepartment(ByVal str As String, ByVal id As Integer)
        Try

            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            cmd.CommandText = "usp_InsertUserDept"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("name", MySql.Data.MySqlClient.MySqlDbType.VarChar, 20).Value = str
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
            cmd.Parameters.Add("rate", MySql.Data.MySqlClient.MySqlDbType.Decimal).Value = DBNull.Value
            cmd.ExecuteScalar()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Removes every department row for the user without a transaction. Open is called without
    ''' checking the state, so the shared connection must be closed when this method is called.
    ''' </summary>
    Public Sub DeleteUserDepts(ByVal id As Integer)
        Try
            conn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_DeleteUserDepts"
            cmd.Connection = conn
            cmd.Parameters.Clear()
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
            cmd.ExecuteScalar()
            conn.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Removes one named department from the user, using the same open-if-closed and
    ''' close-in-Finally pattern as SaveDepartment.
    ''' </summary>
    Public Sub DeleteSingleDept(ByVal str As String, ByVal id As Integer)
        Try

            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            cmd.CommandText = "usp_DeleteSingleUserDept"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("name", MySql.Data.MySqlClient.MySqlDbType.VarChar, 20).Value = str
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
            cmd.ExecuteScalar()

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Removes the user and their department rows with one procedure call inside a transaction, so
    ''' a failure rolls back both. The procedure receives both the name and the ID.
    ''' </summary>
    Public Sub DeleteUserAndDepts(ByVal id As Integer, ByVal user As String)
        If conn.State = ConnectionState.Closed Then
            conn.Open()
        End If
        Dim t As MySql.Data.MySqlClient.MySqlTransaction = conn.BeginTransaction()
        Try

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "usp_DeleteUserAndUserDepts"
            cmd.Connection = conn
            cmd.Parameters.Clear()
            cmd.Parameters.Add("iUser", MySql.Data.MySqlClient.MySqlDbType.VarChar, 15).Value = user
            cmd.Parameters.Add("id", MySql.Data.MySqlClient.MySqlDbType.Int24).Value = id
            cmd.ExecuteScalar()
            t.Commit()
        Catch ex As Exception
            t.Rollback()
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Lists the users of a named department into the shared ds. It opens the connection if needed
    ''' and closes it in Finally.
    ''' </summary>
    Public Function GetUsersBelongingToDepartment(ByVal str As String) As DataSet
        Try
            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn
            cmd.CommandText = "usp_SelectUsersBelongingToDepartment"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("name", MySql.Data.MySqlClient.MySqlDbType.VarChar, 20).Value = str
            ds.Clear()
            da.SelectCommand = cmd
            da.Fill(ds)

            Return (ds)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            conn.Close()
        End Try
    End Function
#Region "Password Salt and Hash"

    ''' <summary>
    ''' Fills four bytes from the cryptographic random generator and reads them as an Int32.
    ''' </summary>
    Private Function CreateRandomSalt() As Integer
        Dim saltValue(3) As Byte
        Dim rng As New Security.Cryptography.RNGCryptoServiceProvider
        rng.GetBytes(saltValue)
        ' The mask clears the sign bit, giving a value from 0 to 2147483647. For example, bytes
        ' that read as -5 (0xFFFFFFFB) become 2147483643.
        Return BitConverter.ToInt32(saltValue, 0) And Integer.MaxValue
    End Function
    ''' <summary>
    ''' Takes the ASCII bytes of the password followed by bytes from the salt, hashes them with
    ''' SHA-1, and turns the 20-byte digest into a string by ASCII decoding. Every stored hash
    ''' depends on this exact byte layout and decoding, so any change here stops existing passwords
    ''' from matching.
    ''' </summary>
    Public Function ComputeSaltedHash(ByVal _password As String, ByVal _salt As Integer) As String
        Dim asciiEncoder As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        ' ASCII encoding replaces each non-ASCII character in the password with '?', so such a
        ' password hashes as if it contained '?' in those places.
        Dim key As Byte() = asciiEncoder.GetBytes(_password)
        Dim saltBytes(4) As Byte
        saltBytes(0) = (_salt >> 24) And &HFF
        saltBytes(1) = (_salt >> 16) And &HFF
        saltBytes(2) = (_salt >> 8) And &HFF
        saltBytes(3) = 0

        Dim newKey(key.Length + saltBytes.Length) As Byte
        Array.Copy(key, 0, newKey, 0, key.Length)
        Array.Copy(saltBytes, 0, newKey, key.Length, saltBytes.Length)

        Dim hashalg As Security.Cryptography.SHA1 = Security.Cryptography.SHA1.Create()
        Dim result As Byte() = hashalg.ComputeHash(newKey)
        Dim resultString As String = asciiEncoder.GetString(result)
        Return resultString
    End Function

#End Region
End Class
