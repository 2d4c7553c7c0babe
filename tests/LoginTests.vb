''' <summary>
''' Logs in through Form1 and frmLogin with three SHA1-hashed accounts. It checks the greeting, the
''' role buttons shown and where the login button lands, then that logout undoes them. ModuleTests
''' then calls module routines straight from the test.
''' </summary>
Public Class LoginTests
    Private Const Accounts As String = "INSERT INTO user VALUES ('ana', SHA1('pw1'), 'Administrator', 'Ana'), ('lib', SHA1('pw2'), 'Librarian', 'Lea'), ('enc', SHA1('pw3'), 'Encoder', 'Eli')"

    ''' <summary>
    ''' Form1's button opens frmLogin while its text is not LogOut; Answer returns the texts of the
    ''' message boxes the login raised.
    ''' </summary>
    Private Function LogIn(ByVal user As String, ByVal pass As String) As List(Of String)
        Forms.Form1.Show()
        Forms.Form1.btnlogin.PerformClick()
        Forms.frmLogin.txtusername.Text = user
        Forms.frmLogin.txtpassword.Text = pass
        Return Answer(Sub() Forms.frmLogin.btnlogin.PerformClick())
    End Function

    Private Function Shown() As String
        Dim f = Forms.Form1
        ' Names of the visible role buttons, in a fixed order, so the expected strings can be
        ' compared.
        Return String.Join(",", {f.btnbooks, f.btnReports, f.btntrans, f.btnUser, f.btnBorrower, f.btnInventory, f.btnSettings}.Where(Function(b) b.Visible).Select(Function(b) b.Name))
    End Function

    <Theory>
    <InlineData("ana", "pw1", "Welcome Administrator", "btnbooks,btnReports,btntrans,btnUser,btnBorrower,btnInventory,btnSettings", 246)>
    <InlineData("lib", "pw2", "Welcome Librarian", "btnReports,btntrans,btnInventory", 129)>
    <InlineData("enc", "pw3", "Welcome Encoder", "", 12)>
    <InlineData("ana", "wrong", "Account does not exist!", "", 12)>
    Public Sub LogInShowsTheRolesButtonsAndLogOutHidesThem(user As String, pass As String, said As String, buttons As String, loginTop As Integer)
        Reset(Accounts)
        Assert.Equal({said}, LogIn(user, pass))
        Assert.Equal(buttons, Shown())
        Assert.Equal(New Rectangle(3, loginTop, 124, 33), Forms.Form1.btnlogin.Bounds)
        ' Only a login that showed buttons switches the text to LogOut, so only then is a logout
        ' tested.
        If buttons <> "" Then
            Assert.Equal("LogOut", Forms.Form1.btnlogin.Text)
            Forms.Form1.btnlogin.PerformClick()
            Assert.Equal("", Shown())
            Assert.Equal(New Rectangle(3, 12, 124, 33), Forms.Form1.btnlogin.Bounds)
        End If
        Assert.Equal("LogIn", Forms.Form1.btnlogin.Text)
    End Sub
End Class

' The rules of selects and updates that no form exercises.
Public Class ModuleTests
    <Fact>
    Public Sub SaveOrUpdateUpdatesAnExistingRowAndInsertsOtherwise()
        Reset("INSERT INTO borrowers (borrower_id, fname, lname) VALUES ('B-1', 'Juan', 'Cruz')")
        ' B-1 exists, so the update runs; B-2 does not, so the insert runs. The other statement in
        ' each call would write X, which the final check would catch.
        save_or_update("SELECT * FROM borrowers WHERE borrower_id = 'B-1'", "INSERT INTO borrowers (borrower_id, fname, lname) VALUES ('B-1', 'X', 'X')", "UPDATE borrowers SET fname = 'Juana' WHERE borrower_id = 'B-1'")
        save_or_update("SELECT * FROM borrowers WHERE borrower_id = 'B-2'", "INSERT INTO borrowers (borrower_id, fname, lname) VALUES ('B-2', 'Maria', 'Santos')", "UPDATE borrowers SET fname = 'X'")
        Assert.Equal("B-1 Juana,B-2 Maria", Exec("SELECT GROUP_CONCAT(borrower_id, ' ', fname ORDER BY borrower_id) FROM borrowers"))
    End Sub

    <Fact>
    Public Sub FillListViewAndFilltxtAutoFillTheirControlFromTheQuery()
        Reset("INSERT INTO items VALUES (1, 'A-1', 'Noli', 'Rizal', 'Penguin', '1887', 350), (2, 'A-2', 'Fili', 'Rizal', 'Penguin', '1891', 300)")
        Dim list As New ListView
        ' The first column becomes the item's text and every column becomes a subitem, so eight
        ' columns give eight subitems.
        fillListView("SELECT item_id, accessionNumber, item_title, item_author, item_publisher, copyright_yr, item_cost, 'x' FROM items ORDER BY item_id", list)
        Assert.Equal({"1", "2"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("Fili", list.Items(1).SubItems(2).Text)
        Assert.Equal(8, list.Items(1).SubItems.Count)
        Dim box As New TextBox
        filltxtAuto("SELECT item_title FROM items WHERE accessionNumber = 'A-2'", box)
        Assert.Equal("Fili", box.Text)
    End Sub

    <Fact>
    Public Sub AFailedQueryLeavesTheConnectionClosedForTheNextOne()
        Reset("INSERT INTO borrowers (borrower_id, fname, lname) VALUES ('B-1', 'Juan', 'Cruz')")
        ' Inserting B-1 again breaks the key, and the exception reaches the caller. The four later
        ' calls raise three message boxes, yet the last still reads Juan, so no failure left the
        ' connection unusable.
        Assert.Throws(Of MySqlException)(Sub() save_or_update("SELECT * FROM borrowers WHERE borrower_id = 'B-2'", "INSERT INTO borrowers (borrower_id, fname, lname) VALUES ('B-1', 'X', 'X')", ""))
        Dim box As New TextBox
        Dim said = Answer(Sub()
                              select_navigation("SELECT * FROM nowhere")
                              fillListView("SELECT fname FROM borrowers", New ListView)
                              filltxtAuto("SELECT fname FROM borrowers WHERE borrower_id = 'B-2'", box)
                              filltxtAuto("SELECT fname FROM borrowers", box)
                          End Sub)
        Assert.Equal(3, said.Count)
        Assert.Equal("Juan", box.Text)
    End Sub

    <Fact>
    Public Sub AFailingStatementInIncrementOrEditShowsTheModulesMessage()
        Reset()
        Dim said = Answer(Sub()
                              increment("UPDATE nowhere SET x = 1")
                              edit("UPDATE nowhere SET x = @p0", 1)
                          End Sub)
        Assert.Equal(2, said.Count)
        ' Each routine's message ends by naming its procedure and module.
        Assert.EndsWith(" for increment procedures in the updates modules", said(0))
        Assert.EndsWith(" for edit procedures in the updates modules", said(1))
    End Sub
End Class
