''' <summary>
''' Preset period dialog: it sets the date range in frmreports from the period radio, ticks borrow
''' or return by the clicked button, previews, then closes.
''' </summary>
Public Class options

    Private Sub btnborrowed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnborrowed.Click, btnreturned.Click
        With frmreports
            .dtp_endDate.Value = Today
            If .rdo_daily.Checked Then
                .dtp_strtDate.Value = Today
            ElseIf .rdo_weekly.Checked Then
                ' Six days back gives seven days counting today; the last branch starts on the
                ' first day of the month.
                .dtp_strtDate.Value = Today.AddDays(-6)
            Else
                .dtp_strtDate.Value = New Date(Today.Year, Today.Month, 1)
            End If
            .rdoborrow.Checked = sender Is btnborrowed
            .rdoreturn.Checked = sender Is btnreturned
            .btn_preview.PerformClick()
        End With
        Me.Close()
    End Sub
End Class
