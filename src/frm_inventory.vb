''' <summary>
''' Inventory browser: the text of cboview picks one of nine views, and a module routine fills
''' dtginventory with it. The same text decides what the search boxes and the date button do, so
''' they filter whichever view is on show. The list buttons open frm_list on its books or borrowers
''' tab. Update and delete change replica_items and items, then rerun the combo handler to reload
''' the current view.
''' </summary>
Public Class frm_inventory

    Private Sub cboview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboview.SelectedIndexChanged
        ' Only these exact texts fill the grid; any other text leaves it as it was.
        Select Case cboview.Text
            Case "Books" : allBooks(dtginventory)
            Case "Borrowed" : allBorrowed(dtginventory)
            Case "Returned" : allReturned(dtginventory)
            Case "Lost" : Lost(dtginventory)
            Case "Replaced" : Replaced(dtginventory)
            Case "Borrowers" : allborrowers(dtginventory)
            Case "Overdue" : AllOverdue(dtginventory)
            Case "Settled" : AllSettled(dtginventory)
            Case "Penalties" : Allpenalties(dtginventory)
        End Select
    End Sub

    ''' <summary>
    ''' Shared by both text boxes: Borrowers searches by txtborrowerID and the rest by txtsearch.
    ''' Lost and Replaced have no search, so typing leaves their grid unchanged.
    ''' </summary>
    Private Sub txtsearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearch.TextChanged, txtborrowerID.TextChanged
        Select Case cboview.Text
            Case "Books" : searchAllBooks(dtginventory, txtsearch)
            Case "Borrowed" : searchAllBorrowed(dtginventory, txtsearch)
            Case "Returned" : searchAllReturned(dtginventory, txtsearch)
            Case "Borrowers" : allSearchborrowers(dtginventory, txtborrowerID)
            Case "Overdue" : searchAllOverdue(dtginventory, txtsearch)
            Case "Settled" : searchAllSettled(dtginventory, txtsearch)
            Case "Penalties" : searchAllPenalties(dtginventory, txtsearch)
        End Select
    End Sub

    Private Sub btnsearchdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearchdate.Click
        ' Books, Lost, Replaced and Borrowers have no date filter, so the button does nothing for
        ' them.
        Select Case cboview.Text
            Case "Borrowed" : searchBorrowdate(dtginventory, dtp_strtDate, dtp_endDate)
            Case "Returned" : searchreturndate(dtginventory, dtp_strtDate, dtp_endDate)
            Case "Overdue" : searchOverdueddate(dtginventory, dtp_strtDate, dtp_endDate)
            Case "Settled" : searchSettleddate(dtginventory, dtp_strtDate, dtp_endDate)
            Case "Penalties" : searchPenaltiesdate(dtginventory, dtp_strtDate, dtp_endDate)
        End Select
    End Sub

    Private Sub btnlistBorrower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistBorrower.Click
        frm_list.ShowTab(frm_list.tabBorrowers)
    End Sub

    Private Sub btnlistRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistRep.Click
        ' The inner join lists only books that have a replica_items row, and gives no cost column.
        listBooks("SELECT items_id, r.accessionNumber AS 'Accession#', item_title AS 'Title', item_author AS 'Author', item_publisher AS 'Publisher', copyright_yr AS 'Copyright Year', copy AS 'Copy', r.statistic AS 'Count of Borrowed' FROM items i, replica_items r WHERE i.item_id = r.items_id")
    End Sub

    Private Sub btnlistLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistLD.Click
        ' The left join keeps books without a replica_items row, whose borrow count then comes
        ' back empty.
        listBooks("SELECT item_id, i.accessionNumber AS 'Accession#', item_title AS 'Title', item_author AS 'Author', item_publisher AS 'Publisher', copyright_yr AS 'Copyright Year', copy AS 'Copy', item_cost AS 'Cost', r.statistic AS 'Count of Borrowed' FROM items i LEFT JOIN replica_items r ON i.item_id = r.items_id")
    End Sub

    ' frm_list tells the two lists apart by their column count: 8 for the replica rows, 9 for the books.
    Private Sub listBooks(ByVal query As String)
        frm_list.ShowTab(frm_list.tabBooks)
        fillGrid(query, frm_list.dtgListBooks)
        ' Hides the id column, which comes first in both queries.
        frm_list.dtgListBooks.Columns(0).Visible = False
    End Sub

    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click
        ' @p0 is the new copy count and @p1 the accession number; setting A-002 to 7 turns copies
        ' 3, 0, 2 into 3, 7, 2.
        edit("UPDATE replica_items SET copy = @p0 WHERE accessionNumber = @p1", txtcopies.Text, txtaccessionNumRep.Text)
        ' Reruns the view handler so the grid shows the change; the handler ignores sender and e.
        cboview_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        ' Both statements go in one call and reuse @p0, so the replica row and the book row with
        ' that accession number are both removed.
        edit("DELETE FROM replica_items WHERE accessionNumber = @p0; DELETE FROM items WHERE accessionNumber = @p0", txtaccessionNumLD.Text)
        cboview_SelectedIndexChanged(sender, e)
    End Sub
End Class
