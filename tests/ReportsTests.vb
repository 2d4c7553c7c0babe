''' <summary>
''' Checks the preview in frmreports: rows dated on the chosen start and end days appear for borrows
''' or returns, and each period preset in options shows that period's rows.
''' </summary>
Public Class ReportsTests
    Private Shared Function Shown() As String
        Return Column(Forms.frmreports.CrystalReportViewer1.dtgRows, "accessionNumber")
    End Function

    <Theory>
    <InlineData(True, "borrow (accessionNumber, no_copy, dateBorrow, borrowers_id) VALUES ('{0}', 1, '{1}', 'B-1')", "Books Borrowed")>
    <InlineData(False, "`return` (accessionNumber, noCopy, dateReturned) VALUES ('{0}', 1, '{1}')", "Books Returned")>
    Public Sub PreviewShowsTheRowsBetweenTheTwoDates(borrowed As Boolean, insert As String, title As String)
        Reset("INSERT INTO items (accessionNumber, item_title) VALUES ('A-1', 'Before'), ('A-2', 'First day'), ('A-3', 'Last day'), ('A-4', 'After')")
        ' A-1 is a minute before the start and A-4 the midnight after the end; expecting A-2 and
        ' A-3 shows that both whole days are kept.
        For Each row In {"A-1 2026-03-09 23:59", "A-2 2026-03-10 00:00", "A-3 2026-03-20 23:59", "A-4 2026-03-21 00:00"}
            Exec("INSERT INTO " & String.Format(insert, row.Substring(0, 3), row.Substring(4)))
        Next
        With Forms.frmreports
            .Show()
            .dtp_strtDate.Value = #3/10/2026#
            .dtp_endDate.Value = #3/20/2026#
            .rdoborrow.Checked = borrowed
            .rdoreturn.Checked = Not borrowed
            .btn_preview.PerformClick()
            Assert.Equal(title, .CrystalReportViewer1.lblTitle.Text)
        End With
        Assert.Equal("A-2,A-3", Shown())
    End Sub

    <Theory>
    <InlineData("rdo_daily", "btnborrowed", 0)>
    <InlineData("rdo_weekly", "btnreturned", 6)>
    <InlineData("rdo_Monthly", "btnborrowed", -1)>
    Public Sub APeriodChosenThroughOptionsShowsThatPeriodsRows(period As String, choice As String, daysBack As Integer)
        ' Days back from today: daily keeps D00, weekly keeps D00, D03 and D06 but not D07, and
        ' monthly keeps whatever falls on or after the first of the month.
        Dim ages = {0, 3, 6, 7, 40}
        Reset("INSERT INTO items (accessionNumber, item_title) VALUES " & String.Join(",", ages.Select(Function(d) $"('D{d:00}', 'Book')")))
        For Each d In ages
            Dim day = Today.AddDays(-d).ToString("yyyy-MM-dd 12:00")
            Exec($"INSERT INTO borrow (accessionNumber, no_copy, dateBorrow, borrowers_id) VALUES ('D{d:00}', 1, '{day}', 'B-1'); INSERT INTO `return` (accessionNumber, noCopy, dateReturned) VALUES ('D{d:00}', 1, '{day}')")
        Next
        Forms.frmreports.Show()
        ' Searches nested controls too, since the radio button need not sit on the form itself.
        CType(Forms.frmreports.Controls.Find(period, True)(0), RadioButton).Checked = True
        ' Reading Forms.options creates the dialog without showing it; its button is found by
        ' name.
        CType(Forms.options.Controls(choice), Button).PerformClick()
        ' A negative daysBack stands for the monthly preset.
        Dim start = If(daysBack < 0, New Date(Today.Year, Today.Month, 1), Today.AddDays(-daysBack))
        Assert.Equal(String.Join(",", ages.Where(Function(d) Today.AddDays(-d) >= start).Select(Function(d) $"D{d:00}")), Shown())
        Assert.Equal(choice = "btnborrowed", Forms.frmreports.rdoborrow.Checked)
    End Sub
End Class
