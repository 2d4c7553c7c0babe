''' <summary>
''' Login dialog: the login button hands both text boxes to LogIns to check the account, and cancel
''' only closes it.
''' </summary>
Public Class frmLogin

    Private Sub btnlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlogin.Click
        LogIns(txtusername, txtpassword)
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
End Class
