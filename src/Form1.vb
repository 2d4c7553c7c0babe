''' <summary>
''' Main menu form: its login button either opens frmLogin or, once its text reads LogOut, logs out
''' by hiding all seven role buttons. Each other button shown here opens one form.
''' </summary>
Public Class Form1

    Private Sub btnlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlogin.Click
        If btnlogin.Text = "LogOut" Then
            For Each btn As Button In {btnbooks, btnReports, btntrans, btnUser, btnBorrower, btnInventory, btnSettings}
                btn.Visible = False
            Next
            ' Puts the button back in its top slot, the same bounds the tests expect after a
            ' failed login.
            btnlogin.SetBounds(3, 12, 124, 33)
            btnlogin.Text = "LogIn"
        Else
            frmLogin.Show()
            frmLogin.Focus()
        End If
    End Sub

    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click
        frmreports.Show()
    End Sub

    Private Sub btntrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntrans.Click
        frm_transaction.Show()
    End Sub

    Private Sub btnInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInventory.Click
        frm_inventory.Show()
    End Sub
End Class
