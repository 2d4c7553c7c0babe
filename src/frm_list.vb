''' <summary>
''' A picker window that lists books and borrowers. Double-clicking a row copies that row's key into
''' a field on the inventory or transaction form, then closes the window. For books, the number of
''' grid columns decides which field receives the key, so whatever code last filled dtgListBooks
''' sets the mode. The search boxes refill the grids through selects.fillGrid on every keystroke.
''' ShowTab picks the tab before showing the window.
''' </summary>
Public Class frm_list

    ' Opens the list on the given tab (books or borrowers).
    Public Sub ShowTab(ByVal page As TabPage)
        TabControl1.SelectedTab = page
        Show()
    End Sub

    Private Sub dtgListBooks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgListBooks.DoubleClick
        Try

            ' The search query below yields ten columns (item_id through Count of Borrowed), so a
            ' grid filled by searching falls to the Else branch and feeds the borrow field.
            If dtgListBooks.Columns.Count = 8 Then 'double click in replica table for updating:
                frm_inventory.txtaccessionNumRep.Text = dtgListBooks.CurrentRow.Cells(1).Value 'load the selected accession number into the inventory form for updating

            ElseIf dtgListBooks.Columns.Count = 9 Then 'double click in Listof books table for deleting:

                'this code is for LOADING the ACCESSION NUMBER from List of Books datagrid into replica_table_deleting
                frm_inventory.txtaccessionNumLD.Text = dtgListBooks.CurrentRow.Cells(1).Value

            Else

                ' Status is computed in SQL from copy=0, and Exit Sub leaves the list open so
                ' another book can be picked.
                If dtgListBooks.CurrentRow.Cells("Status").Value = "Not available" Then
                    MsgBox("The selected book is out of stock.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                frm_transaction.txtAccesionNumBorrow.Text = dtgListBooks.CurrentRow.Cells(1).Value
            End If


            ' Closed after the event: Mono's grid still reads its handle when the handler returns.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))

        Catch ex As Exception
            ' Errors such as no current row are only shown in a message box, and the window stays
            ' open.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub dtgListBorrower_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgListBorrower.DoubleClick
        Try
            ' Cells(0) is the borrower Id, written to both forms whichever one opened the list.
            frm_transaction.cboBorrowerId.Text = dtgListBorrower.CurrentRow.Cells(0).Value
            frm_inventory.txtborrowerID.Text = dtgListBorrower.CurrentRow.Cells(0).Value
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Try
            ' Escaping the text keeps a typed quote from ending the SQL string literal; empty text
            ' becomes LIKE '%%' and matches every row.
            Dim search As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtSearch.Text)
            selects.sql = "SELECT item_id,i.`accessionNumber` AS 'Accession#', `item_title` AS 'Title', `item_author` AS 'Author',`item_publisher` AS 'Publisher', `copyright_yr` AS 'Copyright Year' , `copy` as 'Copy', `item_cost` AS 'Cost',case when copy=0 then 'Not available' else 'Available' end as 'Status' ,r.statistic as 'Count of Borrowed' FROM `items`  i,  `replica_items` r WHERE  i.`accessionNumber` = r.`accessionNumber` and item_id = items_id AND ( r.accessionNumber LIKE '%" & search & "%' OR item_title LIKE '%" & search & "%' OR item_author LIKE '%" & search & "%')"
            selects.fillGrid(selects.sql, dtgListBooks)
            ' Hiding item_id leaves Accession# in Cells(1), which the double-click handler reads.
            dtgListBooks.Columns(0).Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSearchBorrower_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchBorrower.TextChanged
        Try
            Dim search As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtSearchBorrower.Text)
            ' Matches on id, last name or first name.
            selects.fillGrid("SELECT `borrower_id` as 'Id', concat(`lname` , ', ' ,`fname`) as 'Name',address as 'Address',sex as 'Gender' FROM borrowers where borrower_id LIKE '%" & search & "%' or  lname LIKE '%" & search & "%' or fname LIKE '%" & search & "%'", dtgListBorrower)

        Catch ex As Exception

        End Try
    End Sub
End Class
