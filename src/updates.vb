Imports MySql.Data.MySqlClient
''' <summary>
''' Executes SQL statements that return no rows through a shared connection and command, either as
''' plain text or with positional parameters.
''' </summary>
Module updates
    Public con As MySqlConnection = connection.strConnection
    Dim cmd As New MySqlCommand
    Public Sub increment(ByVal sql As String)
        ' Open is outside the Try, so connection failures reach the caller; statement errors only
        ' show a message box.
        con.Open()
        Try
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message & " for increment procedures in the updates modules", MsgBoxStyle.Information)
        End Try
        con.Close()
    End Sub
    Public Sub edit(ByVal sql As String, ByVal ParamArray values() As Object)
        con.Open()
        Try
            With cmd
                .Connection = con
                .CommandText = sql
                ' cmd is shared, so earlier parameters are removed first; values bind in order as
                ' @p0, @p1 and so on, e.g. two values fill @p0 and @p1.
                .Parameters.Clear()
                For i As Integer = 0 To values.Length - 1
                    .Parameters.AddWithValue("@p" & i, values(i))
                Next
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message & " for edit procedures in the updates modules", MsgBoxStyle.Information)
        End Try
        con.Close()
    End Sub
End Module
