Imports MySql.Data.MySqlClient
Module connection
    Public Function strConnection() As MySqlConnection
        ' Each call builds a new, unopened connection from the saved setting.
        Return New MySqlConnection(My.Settings.ConnectionString)
    End Function
End Module
