Imports MySql.Data.MySqlClient
Module LoginMod
    ''' <summary>
    ''' The connection is created once, when the module is first used. LogIns opens and closes it,
    ''' so calling LogIns while it is already open makes Open throw, and the Catch reports the
    ''' error.
    ''' </summary>
    Public con As MySqlConnection = connection.strConnection()
    Dim cmd As New MySqlCommand()
    Dim da As New MySqlDataAdapter()
    ''' <summary>
    ''' Holds the number of matching user rows from the latest attempt; any value above zero means
    ''' the name and password matched.
    ''' </summary>
    Public maxrow As Integer
    Sub LogIns(ByVal username As TextBox, ByVal pass As TextBox)
        Dim userType, name As String
        Try

            con.Open()
            ' MySQL hashes the supplied password with sha() and compares the result to the stored
            ' value. Both inputs are sent as parameters.
            sql = "SELECT * FROM user WHERE  `user_name` = @user_name AND `pass` = sha(@pass)"
            With cmd
                .Connection = con
                .CommandText = sql
            End With

            da = New MySqlDataAdapter(sql, con)
            da.SelectCommand.Parameters.AddWithValue("@user_name", username.Text)
            da.SelectCommand.Parameters.AddWithValue("@pass", pass.Text)
            dt = New DataTable()
            da.Fill(dt)

            maxrow = dt.Rows.Count

            If maxrow > 0 Then

                ' Only the first matching row is read, and its type decides which Form1 buttons
                ' are shown and where they sit.
                userType = dt.Rows(0)("type")

                '***** checking of user type and privileges ******
                name = dt.Rows(0)("name")
                MsgBox("Welcome " + userType)
                If userType = "Administrator" Then
                    With Form1
                        .btnlogin.SetBounds(3, 246, 124, 33)
                        .btnReports.SetBounds(3, 168, 124, 33)
                        .btnlogin.Text = "LogOut"
                        .btnbooks.Visible = True
                        .btnReports.Visible = True
                        .btntrans.Visible = True
                        .btnUser.Visible = True
                        .btnBorrower.Visible = True
                        .btnInventory.Visible = True
                        .btnSettings.Visible = True

                    End With
                ElseIf userType = "Encoder" Then
                    'do nothing
                ElseIf userType = "Librarian" Then
                    With Form1
                        .btnlogin.SetBounds(3, 129, 124, 33)
                        .btnReports.SetBounds(3, 90, 124, 33)
                        .btnlogin.Text = "LogOut"
                        .btnReports.Visible = True
                        .btntrans.Visible = True
                        .btnInventory.Visible = True

                    End With
                End If
                ' Runs for every matched user, including Encoder and any unlisted type, whose
                ' buttons stay unchanged.
                frmLogin.Close()

            Else
                MsgBox("Account does not exist!", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' Runs after both success and a caught error, so the adapter and connection are always
        ' released.
        da.Dispose()
        con.Close()
    End Sub

End Module
