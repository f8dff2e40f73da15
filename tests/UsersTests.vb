''' <summary>Users, their departments and notes, through ClsUsers as a library caller uses it.</summary>
<TestFixture>
Public Class UsersTests
    ''' <summary>
    ''' Shared instance for lookups and changes; inserts and a few re-checks build fresh ClsUsers
    ''' objects instead.
    ''' </summary>
    Private ReadOnly users As New ClsUsers(TestDb.ConnString)

    ''' <summary>Inserts a user made with the long constructor and returns its ID.</summary>
    Private Function AddUser(name As String, card As Double, pass As String, level As Integer, status As String) As Integer
        Call New ClsUsers(TestDb.ConnString, name, card, pass, level, 0, 0, 15D, "Full " & name, 0, status, False, 0, "", "",
                     0, 0, 0, 0, False, False, 0, "Kitchen", "", "", 0, name & "@example.com", False, "", 0, "Red").Insert()
        ' Relies on usernames being unique. The SetUp purge below keeps the name lookup from
        ' matching rows left by earlier runs.
        Return New ClsUsers(TestDb.ConnString).GetUserByNameAsUser(name).usrID
    End Function

    <SetUp>
    Public Sub RemoveOldUsers()
        ' Runs before every test and removes every "u8" user and "admin", so each test starts with
        ' none of its names in use.
        TestDb.Exec("DELETE FROM tblusers WHERE Username LIKE 'u8%' OR Username = 'admin'")
    End Sub

    Private Function Depts(id As Integer) As String
        ' Yields "Dept=Rate" pairs joined by spaces, such as "u8Bar=12.50 u8Grill=15.00", and an
        ' empty string when the user has no rows.
        Return String.Join(" ", users.GetUserDepartments(id).Tables(0).Rows.Cast(Of DataRow).
            Select(Function(r) r("Department").ToString & "=" & r("Rate").ToString))
    End Function

    <Test>
    Public Sub UserIsFoundAuthenticatedUpdatedRepasswordedAndDeleted()
        Dim id = AddUser("u8ann", 81001, "pw1", 3, "Active")
        Assert.AreEqual("Full u8ann", users.GetUserByID(id).usrFullName)
        Assert.AreEqual(id, users.GetUserByNameAsUser("u8ann").usrID)
        Assert.AreEqual(id, users.GetUserByEAC(81001).usrID)
        Assert.AreEqual(id, users.GetUserByUsernameAndPassword("u8ann", "pw1").usrID)
        ' A wrong password or an unknown name gives back a user object whose usrID is 0, not
        ' Nothing.
        Assert.AreEqual(0, users.GetUserByUsernameAndPassword("u8ann", "pw2").usrID)
        Assert.AreEqual(0, users.GetUserByUsernameAndPassword("u8nobody", "pw1").usrID)
        ' The DataSet form returns one row for a match and no rows otherwise.
        Assert.AreEqual({1, 0}, {users.GetUserByNameAndPass("u8ann", "pw1").Tables(0).Rows.Count, users.GetUserByNameAndPass("u8ann", "pw2").Tables(0).Rows.Count})
        ' 510 is 255 + 255, so the stored salt must be larger than any sum of two byte values.
        Assert.That(TestDb.Exec("SELECT Salt FROM tblusers WHERE AutoID = @p0", values:={id}), [Is].GreaterThan(510), "salt beyond two bytes' sum")

        Dim u = users.GetUserByID(id)
        ' Passes an empty password with the existing salt and hash, so the old password must keep
        ' working, as the check two lines down shows.
        u.Update(id, "u8ann", 81002, "", 4, "Ann Two", 0, "Active", True, u.usrSalt, u.usrHash, False)
        u = users.GetUserByID(id)
        ' usrPass is expected to read back 81002, the card number given to Update.
        Assert.AreEqual("Ann Two|4|81002|u8ann@example.com|True",
                        String.Join("|", users.GetUserFullname("u8ann"), u.usrSecurityCode, u.usrPass, u.usrEmail, u.usrRestricted))
        Assert.AreEqual(id, users.GetUserByUsernameAndPassword("u8ann", "pw1").usrID)

        users.UpdateUserPass("u8ann", "pw2")
        Assert.AreEqual(id, users.GetUserByUsernameAndPassword("u8ann", "pw2").usrID)
        Assert.AreEqual(0, users.GetUserByUsernameAndPassword("u8ann", "pw1").usrID)

        ' The card number is now 81002, so deleting with the old 81001 must leave the row in
        ' place.
        users.Delete("u8ann", "81001")
        Assert.AreEqual(id, New ClsUsers(TestDb.ConnString).GetUserByID(id).usrID, "wrong card number deletes nothing")
        users.Delete("u8ann", u.usrPass)
        Assert.AreEqual(0, users.GetUserByID(id).usrID)
    End Sub

    <Test>
    Public Sub AdminAndSaltZeroUserKeepTheirLoginThroughPasswordChangeAndUpdate()
        Dim admin = AddUser("admin", 0, "old", 9, "Active")
        ' Takes no username and acts on the "admin" row.
        users.UpdateAdminPass("new")
        Assert.AreEqual(admin, users.GetUserByUsernameAndPassword("admin", "new").usrID)
        Dim id = AddUser("u8zero", 0, "x", 1, "Active")
        ' Forces a salt of 0 with a matching hash. The Update that follows must keep that login
        ' valid.
        TestDb.Exec("UPDATE tblusers SET Salt = 0, Hash = @p0 WHERE AutoID = @p1", values:={users.ComputeSaltedHash("pw", 0), id})
        Dim u = users.GetUserByID(id)
        u.Update(id, "u8zero", 0, "", 1, "Zero", 0, "Active", False, u.usrSalt, u.usrHash, False)
        Assert.AreEqual(id, users.GetUserByUsernameAndPassword("u8zero", "pw").usrID)
    End Sub

    <Test>
    Public Sub ListsKeepToTheSecurityLevelAndActiveUsers()
        AddUser("u8on", 0, "x", 97, "Active")
        AddUser("u8off", 0, "x", 97, "Inactive")
        ' Counts both the active and the inactive user, so no other user may sit at level 97.
        Assert.AreEqual(2, users.GetDataSetBySecurityLevel(97).Tables(0).Rows.Count)
        Assert.AreEqual("u8on", users.GetDataSetBySecurityLevelActive(97).Tables(0).Rows(0)("Username"))
        Dim active = users.GetActiveUsers().Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("Username").ToString).ToList()
        Assert.That(active, Does.Contain("u8on").And.Not.Contain("u8off"))
    End Sub

    <Test>
    Public Sub DepartmentsAreSavedListedAndDeleted()
        Dim id = AddUser("u8dep", 0, "x", 1, "Active")
        users.SaveDepartment("u8Patio", id)
        ' The two arrays pair up by index: u8Bar gets 12.5 and u8Grill gets 15. The earlier
        ' u8Patio row is expected to be gone.
        users.Save(id, {"u8Bar", "u8Grill"}, {12.5D, 15D})
        Assert.AreEqual("u8Bar=12.50 u8Grill=15.00", Depts(id), "Save replaces what the user had")
        Assert.AreEqual("u8dep", users.GetUsersBelongingToDepartment("u8Grill").Tables(0).Rows(0)("Username"))

        users.DeleteSingleDept("u8Bar", id)
        Assert.AreEqual("u8Grill=15.00", Depts(id))
        users.DeleteUserDepts(id)
        Assert.AreEqual("", Depts(id))

        users.SaveDepartment("u8Patio", id)
        ' Removes the user and its department rows in one call.
        users.DeleteUserAndDepts(id, "u8dep")
        Assert.AreEqual("", Depts(id))
        Assert.AreEqual(0, users.GetUserByID(id).usrID)
    End Sub

    <Test>
    Public Sub NoteIsStoredForTheUser()
        Dim id = AddUser("u8note", 0, "x", 1, "Active")
        ' The short constructor carries the tag and the note text. InsertNote stores them with
        ' Type 'U' and RefID set to the user ID.
        Call New ClsUsers(TestDb.ConnString, "u8tag", "Works Sundays").InsertNote(id)
        Assert.AreEqual("Works Sundays", TestDb.Exec("SELECT Notes FROM tblnotes WHERE Type = 'U' AND Tag = 'u8tag' AND RefID = @p0", values:={id}))
    End Sub
End Class
