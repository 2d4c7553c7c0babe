Imports MySql.Data.MySqlClient
''' <summary>
''' Each sub builds its SELECT into the shared sql variable and passes it with the target grid to
''' fillGrid. It then hides the id column that leads the result. The alias after each AS is the
''' header text the grid shows.
''' </summary>
Module INVENTORY
    '==============BOOKS=============================
    Sub allBooks(ByVal dtg As DataGridView)
        ' Tables joined with commas and a WHERE act as an inner join, so an item appears only when
        ' a replica_items row matches both its accession number and its item id. DISTINCT covers
        ' the whole selected row, not just the bracketed column, so two replica rows merge only
        ' when every shown value is equal.
        sql = "SELECT  distinct(i.`accessionNumber`) as 'Accession Number',i.`item_id`, `item_title` as 'Title', `item_author` as 'Author',`copyright_yr` AS 'Copyright Year', `copy` as 'Copy', `item_cost` AS 'Cost',statistic as 'Statistic' FROM `items`  i,  `replica_items` r WHERE  i.`accessionNumber` = r.`accessionNumber` AND i.item_id=r.items_id"
        fillGrid(sql, dtg)
        ' Index 1 is item_id, because Accession Number comes first in this query. The hide follows
        ' fillGrid so that it acts on the columns this query produced.
        dtg.Columns(1).Visible = False
    End Sub
    Sub searchAllBooks(ByVal dtg As DataGridView, ByVal txt As TextBox)
        ' The typed text is escaped and wrapped in % on both sides, so it can match anywhere
        ' inside the accession number, title or author. For example, typing "ring" gives LIKE
        ' '%ring%', which finds "Boring Tales". Empty text gives '%%', which matches any non-null
        ' value, so the list becomes the same as allBooks.
        sql = "SELECT  distinct(i.`accessionNumber`) as 'Accession Number',i.`item_id`, `item_title` as 'Title', `item_author` as 'Author',`copyright_yr` AS 'Copyright Year', `copy` as 'Copy', `item_cost` AS 'Cost',statistic as 'Statistic' FROM `items`  i,  `replica_items` r WHERE  i.`accessionNumber` = r.`accessionNumber` AND i.item_id=r.items_id AND (i.`accessionNumber` LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%' OR item_title LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%' OR item_author LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%')"
        fillGrid(sql, dtg)
        dtg.Columns(1).Visible = False
    End Sub
    '==============Borrowed=============================
    Sub allBorrowed(ByVal dtg As DataGridView)
        ' A borrow record is listed only when its accession number exists in items; otherwise it
        ' drops out of the join.
        sql = "SELECT distinct(`borrow_id`),i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',`no_copy` AS 'Copy',`dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b WHERE  i.`accessionNumber`=b.`accessionNumber`"
        fillGrid(sql, dtg)
        ' Here borrow_id is column 0, so index 0 is hidden rather than index 1 as in the book
        ' lists.
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchAllBorrowed(ByVal dtg As DataGridView, ByVal txt As TextBox)
        ' The three LIKE tests are grouped in brackets because AND binds tighter than OR. Without
        ' the brackets, a title or author match would bypass the join condition.
        sql = "SELECT  distinct(`borrow_id`),i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',`no_copy` AS 'Copy',`dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b WHERE  i.`accessionNumber`=b.`accessionNumber` AND  (i.`accessionNumber` LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%' OR item_title LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%' OR item_author LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%')"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    ''' <summary>
    ''' strdate and enddate are taken as Object and their text is read late bound, so any control
    ''' with a text property can be passed. Appending "" turns a Nothing text into an empty string
    ''' before escaping.
    ''' </summary>
    Sub searchBorrowdate(ByVal dtg As DataGridView, ByVal strdate As Object, ByVal enddate As Object)
        ' date() drops the time part, so BETWEEN includes both end days in full: a borrow late in
        ' the evening of the end day still matches. The two texts need to be in a form MySQL reads
        ' as a date, such as year-month-day.
        sql = "SELECT  distinct(`borrow_id`),i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',`no_copy` AS 'Copy',`dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b WHERE  i.`accessionNumber`=b.`accessionNumber` AND date(dateBorrow)  BETWEEN '" & MySqlHelper.EscapeString(strdate.text & "") & "' and '" & MySqlHelper.EscapeString(enddate.text & "") & "'"

        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    '==============RETURNED============================
    Sub allReturned(ByVal dtg As DataGridView)
        ' The table name `return` is quoted in backticks because RETURN is a reserved word in
        ' MySQL.
        sql = "SELECT distinct(`return_id`), i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',r.`noCopy` AS 'Copy', r.`dateReturned` AS 'DATE AND TIME' FROM `items`  i, `return` r  WHERE  i.`accessionNumber`=r.`accessionNumber` "
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchAllReturned(ByVal dtg As DataGridView, ByVal txt As TextBox)
        ' Uses the same bracketed three-column substring search as the other lists, run against
        ' return rows.
        sql = "SELECT distinct(`return_id`), i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',r.`noCopy` AS 'Copy', r.`dateReturned` AS 'DATE AND TIME' FROM `items`  i, `return` r  WHERE  i.`accessionNumber`=r.`accessionNumber` AND  (i.`accessionNumber` LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%' OR item_title LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%' OR item_author LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%')"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchreturndate(ByVal dtg As DataGridView, ByVal strdate As Object, ByVal enddate As Object)
        ' Filters on the day part of dateReturned, inclusive at both ends.
        sql = "SELECT distinct(`return_id`), i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',r.`noCopy` AS 'Copy', r.`dateReturned` AS 'DATE AND TIME' FROM `items`  i, `return` r  WHERE  i.`accessionNumber`=r.`accessionNumber`  AND date(dateReturned)  BETWEEN '" & MySqlHelper.EscapeString(strdate.text & "") & "' and '" & MySqlHelper.EscapeString(enddate.text & "") & "'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub Lost(ByVal dtg As DataGridView)
        ' Lost and Replaced reuse the borrow list query and differ only in the status literal they
        ' keep. A borrow row with any other status shows in neither list.
        sql = "SELECT distinct(`borrow_id`),i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',`no_copy` AS 'Copy',`dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b WHERE  i.`accessionNumber`=b.`accessionNumber` AND `status` = 'Lost'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub Replaced(ByVal dtg As DataGridView)
        sql = "SELECT distinct(`borrow_id`),i.`accessionNumber`as 'Accession Number', `item_title` as 'Title', `item_author` as 'Author',`no_copy` AS 'Copy',`dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b WHERE  i.`accessionNumber`=b.`accessionNumber` AND `status` = 'Replaced'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    '=============borrowers============================
    Sub allborrowers(ByVal dtg As DataGridView)
        ' Borrowers have no id column in this result, so nothing is hidden after filling.
        sql = "SELECT concat(`fname`,' ', `lname`) as 'Name' , `address` As 'Address', `age` as 'Age', `sex` as 'Gender', `type` as 'Type' FROM `borrowers` "
        fillGrid(sql, dtg)
    End Sub
    Sub allSearchborrowers(ByVal dtg As DataGridView, ByVal txt As Object)
        ' Besides fname and lname, the text is matched against borrower_id, so part of an id also
        ' finds a borrower. This result also carries a Statistic column that allborrowers does not
        ' select.
        sql = "SELECT concat(`fname`,' ', `lname`) as 'Name' , `address` As 'Address', `age` as 'Age', `sex` as 'Gender', `type` as 'Type',statistic as 'Statistic' FROM `borrowers`  WHERE borrower_id like '%" & MySqlHelper.EscapeString(txt.text & "") & "%'" & " OR fname like '%" & MySqlHelper.EscapeString(txt.text & "") & "%'" & " OR lname like '%" & MySqlHelper.EscapeString(txt.text & "") & "%'"
        fillGrid(sql, dtg)
    End Sub
    '============OVERDUE BOOK===========================
    Sub AllOverdue(ByVal dtg As DataGridView)
        ' The borrowers join links each borrow to its borrower through borrowers_id, so a borrow
        ' without a matching borrower row is not listed. CONCAT yields NULL when fname, lname or
        ' mname is NULL, which leaves Full Name blank for that row.
        sql = "SELECT distinct(`borrow_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` as 'Year',i.`accessionNumber`as 'Accession Number', `item_title` as 'Title',`item_author` as 'Author',`no_copy` AS 'Copy', `dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b, borrowers bs WHERE  i.`accessionNumber`=b.`accessionNumber` AND bs.borrower_id=b.borrowers_id AND status = 'Due'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchAllOverdue(ByVal dtg As DataGridView, ByVal txt As TextBox)
        ' The search covers first and last names but not mname, so a middle name on its own finds
        ' nothing.
        sql = "SELECT distinct(`borrow_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` as 'Year',i.`accessionNumber`as 'Accession Number', `item_title` as 'Title',`item_author` as 'Author',`no_copy` AS 'Copy', `dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b, borrowers bs WHERE  i.`accessionNumber`=b.`accessionNumber` AND bs.borrower_id=b.borrowers_id AND status = 'Due' AND (i.`accessionNumber` LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR item_title  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR item_author  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR fname  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR lname  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%') "
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchOverdueddate(ByVal dtg As DataGridView, ByVal strdate As Object, ByVal enddate As Object)
        ' Overdue rows are narrowed by the day the item was borrowed, not by any due date.
        sql = "SELECT distinct(`borrow_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` as 'Year',i.`accessionNumber`as 'Accession Number', `item_title` as 'Title',`item_author` as 'Author',`no_copy` AS 'Copy', `dateBorrow` AS 'DATE AND TIME', `purpose` AS 'Purpose' FROM `items`  i, `borrow` b, borrowers bs WHERE  i.`accessionNumber`=b.`accessionNumber` AND bs.borrower_id=b.borrowers_id AND status = 'Due' AND date(dateBorrow) BETWEEN '" & MySqlHelper.EscapeString(strdate.text & "") & "' and '" & MySqlHelper.EscapeString(enddate.text & "") & "'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    '============SETTLED BOOK===========================
    Sub AllSettled(ByVal dtg As DataGridView)
        ' Each penalty row is joined to its borrower by borrower_id and to its item by accession
        ' number. Amount Paid and Date Settled come from the penalty row itself.
        sql = "SELECT distinct(`penalty_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` as 'Year',i.`accessionNumber`as 'Accession Number',`item_title` as 'TitleOfBooks', `item_author` as 'Author',payments AS 'Amount Paid',datePay as 'Date Settled' FROM `penalties` p, `borrowers` b,`items` i   WHERE  b.`borrower_id`=p.`borrower_id` AND p.`accessionNumber`=i.`accessionNumber` "
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchAllSettled(ByVal dtg As DataGridView, ByVal txt As TextBox)
        sql = "SELECT distinct(`penalty_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` as 'Year',i.`accessionNumber`as 'Accession Number',`item_title` as 'TitleOfBooks', `item_author` as 'Author',payments AS 'Amount Paid',datePay as 'Date Settled' FROM `penalties` p, `borrowers` b,`items` i   WHERE  b.`borrower_id`=p.`borrower_id` AND p.`accessionNumber`=i.`accessionNumber`  AND (i.`accessionNumber` LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR item_title  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR item_author  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR fname  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR lname  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%') "
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchSettleddate(ByVal dtg As DataGridView, ByVal strdate As Object, ByVal enddate As Object)
        ' Filters on the day part of datePay, inclusive at both ends.
        sql = "SELECT distinct(`penalty_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` as 'Year',i.`accessionNumber`as 'Accession Number',`item_title` as 'TitleOfBooks', `item_author` as 'Author',payments AS 'Amount Paid',datePay as 'Date Settled' FROM `penalties` p, `borrowers` b,`items` i   WHERE  b.`borrower_id`=p.`borrower_id` AND p.`accessionNumber`=i.`accessionNumber`  AND date(datePay) BETWEEN '" & MySqlHelper.EscapeString(strdate.text & "") & "' and '" & MySqlHelper.EscapeString(enddate.text & "") & "'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    '===========PENALTIES
    Sub Allpenalties(ByVal dtg As DataGridView)
        ' Selects the same rows as AllOverdue (status 'Due', with the item and borrower joins) but
        ' without the Copy and Purpose columns.
        sql = "SELECT distinct(`borrow_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` AS 'Year',i.`accessionNumber`as 'Accession Number',`item_title` AS 'TitleOfBooks', `item_author` AS 'Author',`dateBorrow` as 'DateBorrow' FROM `borrow` b,  `borrowers`  bs,`items` i   WHERE  bs.`borrower_id`=b.`borrowers_id` AND b.`accessionNumber`=i.`accessionNumber`  AND `status`  = 'Due'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchAllPenalties(ByVal dtg As DataGridView, ByVal txt As TextBox)
        ' Uses the same five-column substring search as searchAllOverdue, so a middle name is not
        ' searched here either.
        sql = "SELECT distinct(`borrow_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` AS 'Year',i.`accessionNumber`as 'Accession Number',`item_title` AS 'TitleOfBooks', `item_author` AS 'Author',`dateBorrow` as 'DateBorrow' FROM `borrow` b,  `borrowers`  bs,`items` i   WHERE  bs.`borrower_id`=b.`borrowers_id`  AND b.`accessionNumber`=i.`accessionNumber`  AND `status`  = 'Due' AND (i.`accessionNumber` LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR item_title  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR item_author  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR fname  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%'  OR lname  LIKE '%" & MySqlHelper.EscapeString(txt.Text) & "%') "
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
    Sub searchPenaltiesdate(ByVal dtg As DataGridView, ByVal strdate As Object, ByVal enddate As Object)
        ' Narrows the Due rows by borrow day, inclusive at both ends.
        sql = "SELECT distinct(`borrow_id`), CONCAT (`fname`,' ', `lname`,' ', `mname`) as 'Full Name' ,`yr` AS 'Year',i.`accessionNumber`as 'Accession Number',`item_title` AS 'TitleOfBooks',  `item_author` AS 'Author',`dateBorrow` as 'DateBorrow' FROM `borrow` b,  `borrowers`  bs,`items` i   WHERE  bs.`borrower_id`=b.`borrowers_id`  AND b.`accessionNumber`=i.`accessionNumber`  AND `status`  = 'Due' AND date(dateBorrow) BETWEEN '" & MySqlHelper.EscapeString(strdate.text & "") & "' and '" & MySqlHelper.EscapeString(enddate.text & "") & "'"
        fillGrid(sql, dtg)
        dtg.Columns(0).Visible = False
    End Sub
End Module
