''' <summary>
''' Builds a borrow or return listing for a chosen date range and passes the query, a report key and
''' the form's Crystal Reports viewer to the reports routine. Loading the form clears every radio
''' button and sets the end date one month ahead. Picking any period button brings the options form
''' forward.
''' </summary>
Public Class frmreports


    ''' <summary>
    ''' Only the checked radio button picks a query, and with neither checked the click does
    ''' nothing. Both picker texts are compared against DATE() of the stored timestamp, so BETWEEN
    ''' includes whole start and end days.
    ''' </summary>
    Private Sub Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_preview.Click
        If rdoborrow.Checked = True Then
            reports("SELECT DISTINCT (borrow_id), item_id, i.accessionNumber, item_title, item_author, `dateBorrow` FROM items i, borrow b WHERE b.accessionNumber = i.accessionNumber AND  DATE(dateBorrow) BETWEEN '" & dtp_strtDate.Text & "' AND '" & dtp_endDate.Text & "' ", "dateb", CrystalReportViewer1)
        ElseIf rdoreturn.Checked = True Then
            ' The table name is backquoted because RETURN is a reserved word in MySQL.
            reports("SELECT DISTINCT (return_id), item_id, i.accessionNumber, item_title, item_author,  `dateReturned` FROM items i, `return` r   WHERE r.accessionNumber = i.accessionNumber   AND DATE(dateReturned) BETWEEN '" & dtp_strtDate.Text & "' AND '" & dtp_endDate.Text & "'", "dater", CrystalReportViewer1)
        End If
    End Sub
    ''' <summary>
    ''' Handles both CheckedChanged and Click, so this also runs when the button becomes unchecked.
    ''' </summary>
    Private Sub rdo_daily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_daily.CheckedChanged, rdo_daily.Click
        options.Show()
        options.Focus()
    End Sub

    Private Sub rdo_weekly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_weekly.CheckedChanged, rdo_weekly.Click
        options.Show()
        options.Focus()
    End Sub

    Private Sub rdo_Monthly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Monthly.CheckedChanged, rdo_Monthly.Click
        options.Show()
        options.Focus()
    End Sub

    Private Sub report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdo_Monthly.Checked = False
        rdo_weekly.Checked = False
        rdo_daily.Checked = False
        rdoborrow.Checked = False
        rdoreturn.Checked = False
        ' DateAdd keeps the day of the month, and on the 31st it clamps to the last day of a
        ' shorter following month.
        dtp_endDate.Value = DateAdd(DateInterval.Month, 1, Now)
    End Sub


End Class
