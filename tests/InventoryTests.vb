''' <summary>
''' Drives frm_inventory over the Library data. A theory checks each view's full list, text search
''' and fourteen-day date filter. Three facts pick rows in frm_list to update a book's copies,
''' delete a book and filter the borrowers view.
''' </summary>
Public Class InventoryTests
    ''' <summary>
    ''' Reset disposes the forms, so each test gets a fresh frm_inventory; choosing the view raises
    ''' the combo handler, which fills the grid before the test looks.
    ''' </summary>
    Private Shared Function Open(ByVal view As String) As frm_inventory
        Reset(Library)
        Dim inventory = Forms.frm_inventory
        inventory.Show()
        inventory.cboview.SelectedItem = view
        Return inventory
    End Function

    ''' <summary>
    ''' A Nothing search or start date means the view has no such filter. For Borrowed from
    ''' 2026-03-01 the window ends 03-15, so of loans dated 03-10, 03-20, 04-01 and 02-01, only
    ''' A-001 remains.
    ''' </summary>
    <Theory>
    <InlineData("Books", "Accession Number", "A-001,A-002,B-001", "Balagtas", "B-001", Nothing, Nothing)>
    <InlineData("Borrowed", "Accession Number", "A-001,A-002,A-002,B-001", "Noli", "A-001", "2026-03-01", "A-001")>
    <InlineData("Returned", "Accession Number", "A-001,B-001", "Florante", "B-001", "2026-03-01", "A-001")>
    <InlineData("Lost", "Accession Number", "B-001", Nothing, Nothing, Nothing, Nothing)>
    <InlineData("Replaced", "Accession Number", "A-002", Nothing, Nothing, Nothing, Nothing)>
    <InlineData("Borrowers", "Name", "Juan Cruz,Maria Santos", "B-2", "Maria Santos", Nothing, Nothing)>
    <InlineData("Overdue", "Accession Number", "A-001,A-002", "Santos", "A-002", "2026-03-01", "A-001")>
    <InlineData("Settled", "Accession Number", "A-001,A-002", "Cruz", "A-001", "2026-04-20", "A-002")>
    <InlineData("Penalties", "Accession Number", "A-001,A-002", "Santos", "A-002", "2026-03-15", "A-002")>
    Public Sub EachViewListsSearchesAndFiltersByDate(view As String, column As String, all As String, search As String, found As String, from As String, inRange As String)
        Dim inventory = Open(view)
        Assert.Equal(all, Helpers.Column(inventory.dtginventory, column))
        If search IsNot Nothing Then
            ' The Borrowers view searches by id through its own box, so B-2 finds Maria Santos.
            If view = "Borrowers" Then inventory.txtborrowerID.Text = search Else inventory.txtsearch.Text = search
            Assert.Equal(found, Helpers.Column(inventory.dtginventory, column))
        End If
        If from IsNot Nothing Then
            inventory.dtp_strtDate.Value = Date.Parse(from)
            inventory.dtp_endDate.Value = Date.Parse(from).AddDays(14)
            inventory.btnsearchdate.PerformClick()
            Assert.Equal(inRange, Helpers.Column(inventory.dtginventory, column))
        End If
    End Sub

    <Fact>
    Public Sub UpdateSetsTheCopiesOfTheBookPickedFromTheReplicaList()
        Dim inventory = Open("Books")
        inventory.btnlistRep.PerformClick()
        Assert.Equal(8, Forms.frm_list.dtgListBooks.Columns.Count)
        DoubleClick(Forms.frm_list.dtgListBooks, "A-002")
        Assert.Equal("A-002", inventory.txtaccessionNumRep.Text)
        inventory.txtcopies.Text = "7"
        inventory.btnupdate.PerformClick()
        ' Rows are sorted by their first cell; only A-002's copies change, from 0 to 7.
        Assert.Equal("3,7,2", String.Join(",", inventory.dtginventory.Rows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Cells(0).Value).Select(Function(r) r.Cells("Copy").Value)))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheBookPickedFromTheListOfBooks()
        Dim inventory = Open("Books")
        inventory.btnlistLD.PerformClick()
        Assert.Equal(9, Forms.frm_list.dtgListBooks.Columns.Count)
        DoubleClick(Forms.frm_list.dtgListBooks, "B-001")
        Assert.Equal("B-001", inventory.txtaccessionNumLD.Text)
        inventory.btndelete.PerformClick()
        Assert.Equal("A-001,A-002", Helpers.Column(inventory.dtginventory, "Accession Number"))
        ' With other rows left in both tables, a zero count over this cross join means B-001 is
        ' gone from items and replica_items alike.
        Assert.Equal(0L, Exec("SELECT COUNT(*) FROM items i, replica_items r WHERE i.accessionNumber = 'B-001' OR r.accessionNumber = 'B-001'"))
    End Sub

    <Fact>
    Public Sub ABorrowerPickedInTheListFiltersTheBorrowersView()
        Dim inventory = Open("Borrowers")
        inventory.btnlistBorrower.PerformClick()
        ' Narrowing the list to Juan leaves B-1 to double click, which copies the id into
        ' txtborrowerID and so filters the view.
        Forms.frm_list.txtSearchBorrower.Text = "Juan"
        DoubleClick(Forms.frm_list.dtgListBorrower, "B-1")
        Assert.Equal("Juan Cruz", Helpers.Column(inventory.dtginventory, "Name"))
    End Sub
End Class
