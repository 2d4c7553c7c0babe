''' <summary>
''' Tests frm_list as opened from frm_transaction: searching both lists, picking a book or borrower
''' by double click, and the records a borrow writes.
''' </summary>
Public Class LendingTests
    ''' <summary>
    ''' Resets to the Library data, shows the lending form and opens the list through the given
    ''' button.
    ''' </summary>
    Private Shared Function OpenList(ByVal button As Button) As frm_list
        Reset(Library)
        Forms.frm_transaction.Show()
        button.PerformClick()
        Return Forms.frm_list
    End Function

    <Fact>
    Public Sub ASearchNarrowsTheBooksAndTheBorrowersLists()
        Dim list = OpenList(Forms.frm_transaction.btnlistBooks)
        Assert.Same(list.tabBooks, list.TabControl1.SelectedTab)
        list.txtSearch.Text = "Rizal"
        Assert.Equal("A-001,A-002", Column(list.dtgListBooks, "Accession#"))
        list.txtSearch.Text = "Laura"
        Assert.Equal("B-001", Column(list.dtgListBooks, "Accession#"))
        list.txtSearchBorrower.Text = "Santos"
        Assert.Equal("B-2", Column(list.dtgListBorrower, "Id"))
    End Sub

    <Theory>
    <InlineData("A-001", "A-001", 0)>
    <InlineData("A-002", "", 1)>
    Public Sub DoubleClickingABookFillsTheTransactionUnlessNoCopyIsLeft(book As String, filled As String, refusals As Integer)
        Dim list = OpenList(Forms.frm_transaction.btnlistBooks)
        list.txtSearch.Text = "Rizal"
        Dim said = Answer(Sub() DoubleClick(list.dtgListBooks, book))
        Assert.Equal(Enumerable.Repeat("The selected book is out of stock.", refusals), said)
        Assert.Equal(filled, Forms.frm_transaction.txtAccesionNumBorrow.Text)
        Assert.Equal(refusals = 0, list.IsDisposed)
    End Sub

    <Fact>
    Public Sub DoubleClickingABorrowerFillsBothForms()
        Dim list = OpenList(Forms.frm_transaction.btnlistBorrower)
        Assert.Same(list.tabBorrowers, list.TabControl1.SelectedTab)
        list.txtSearchBorrower.Text = "Maria"
        DoubleClick(list.dtgListBorrower, "B-2")
        Assert.Equal("B-2", Forms.frm_transaction.cboBorrowerId.Text)
        ' Picking a borrower also fills the borrower box on frm_inventory, although that form was
        ' never shown.
        Assert.Equal("B-2", Forms.frm_inventory.txtborrowerID.Text)
    End Sub

    <Fact>
    Public Sub BorrowRecordsTheLoanAndTheTwoCounts()
        ' Opening and closing the list only resets and shows the lending form, whose Load filled
        ' the combo and the autocomplete.
        OpenList(Forms.frm_transaction.btnlistBooks).Close()
        With Forms.frm_transaction
            Assert.Equal({"B-1", "B-2"}, .cboBorrowerId.Items.Cast(Of DataRowView).Select(Function(r) r(0)))
            Assert.Contains("B-001", .txtAccesionNumBorrow.AutoCompleteCustomSource.Cast(Of String))
            .cboBorrowerId.Text = "B-2"
            .txtAccesionNumBorrow.Text = "B-001"
            .txtpurpose.Text = "Homework"
            .btnborrow.PerformClick()
        End With
        ' Library holds loans 1 to 4, so the new one is 5.
        Assert.Equal("B-001 1 Homework B-2", Exec("SELECT CONCAT_WS(' ', accessionNumber, no_copy, purpose, borrowers_id) FROM borrow WHERE borrow_id = 5"))
        Assert.Equal(1L, Exec("SELECT COUNT(*) FROM borrow WHERE borrow_id = 5 AND dateBorrow > NOW() - INTERVAL 1 MINUTE"))
        Assert.Equal("1 2", Exec("SELECT CONCAT_WS(' ', copy, statistic) FROM replica_items WHERE accessionNumber = 'B-001'"))
        ' Maria's count goes from 4 to 5.
        Assert.Equal(5, Exec("SELECT statistic FROM borrowers WHERE borrower_id = 'B-2'"))
    End Sub
End Class
