''' <summary>
''' Lending form: on load it fills the borrower combo and the accession autocomplete. Its list
''' buttons open frm_list on the matching tab, and borrow records a loan.
''' </summary>
Public Class frm_transaction

    Private Sub frm_transaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillCombo("SELECT borrower_id FROM borrowers", cboBorrowerId, "borrower_id")
        auto_sugest("SELECT accessionNumber FROM items", txtAccesionNumBorrow)
    End Sub

    Private Sub btnlistBorrower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistBorrower.Click
        frm_list.ShowTab(frm_list.tabBorrowers)
    End Sub

    Private Sub btnlistBooks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistBooks.Click
        frm_list.ShowTab(frm_list.tabBooks)
    End Sub

    Private Sub btnborrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnborrow.Click
        ' One call runs three statements: it logs the loan, takes a copy off the book, and adds
        ' one to the book's and the borrower's borrow counts. For example, B-001 goes from 2
        ' copies and 1 borrowed to 1 and 2.
        edit("INSERT INTO borrow (accessionNumber, no_copy, dateBorrow, purpose, borrowers_id) VALUES (@p0, 1, NOW(), @p1, @p2);" &
             " UPDATE replica_items SET copy = copy - 1, statistic = statistic + 1 WHERE accessionNumber = @p0;" &
             " UPDATE borrowers SET statistic = statistic + 1 WHERE borrower_id = @p2", txtAccesionNumBorrow.Text, txtpurpose.Text, cboBorrowerId.Text)
        txtAccesionNumBorrow.Clear()
        txtpurpose.Clear()
    End Sub
End Class
