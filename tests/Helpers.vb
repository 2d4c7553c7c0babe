Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    ' The tests' own database (see .ci/run), never the program's.
    Public Const TestDatabase As String = "server=localhost;user id=library;password=library;database=library_test"

    ' The program's default form instances (Form1, frmLogin ...).
    ReadOnly Property Forms As Library_SystemValnotia.My.MyProject.MyForms
        Get
            Return Library_SystemValnotia.My.MyProject.Forms
        End Get
    End Property

    ' Closes the program's forms, empties the tables and runs the given inserts.
    Sub Reset(ByVal ParamArray inserts() As String)
        selects.con = New MySqlConnection(TestDatabase)
        updates.con = New MySqlConnection(TestDatabase)
        LoginMod.con = New MySqlConnection(TestDatabase)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Forms.Form1 = Nothing : Forms.frmLogin = Nothing : Forms.frmreports = Nothing : Forms.options = Nothing
        Forms.frm_list = Nothing : Forms.frm_transaction = Nothing : Forms.frm_inventory = Nothing
        Exec("TRUNCATE user; TRUNCATE items; TRUNCATE replica_items; TRUNCATE borrowers; TRUNCATE borrow; TRUNCATE `return`; TRUNCATE penalties")
        For Each insert In inserts
            Exec(insert)
        Next
        Closer?.Dispose()
        Closer = New Timer With {.Interval = 50, .Enabled = True}
    End Sub

    Function Exec(ByVal sql As String) As Object
        Using con As New MySqlConnection(TestDatabase), cmd As New MySqlCommand(sql, con)
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private ReadOnly Said As New List(Of String)
    Private WithEvents Closer As Timer

    ' Closes each message box as a user would, and keeps what it said.
    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
            Said.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.Close()
        Next
    End Sub

    ' Runs the action; returns what its message boxes said.
    Function Answer(ByVal action As Action) As List(Of String)
        Said.Clear()
        action()
        Application.DoEvents()
        Return Said.ToList()
    End Function

    ' A library of three books, two borrowers and their loans, returns and penalties.
    Public Const Library As String =
        "INSERT INTO items VALUES (1, 'A-001', 'Noli Me Tangere', 'Rizal', 'Penguin', '1887', 350), (2, 'A-002', 'El Filibusterismo', 'Rizal', 'Penguin', '1891', 300), (3, 'B-001', 'Florante at Laura', 'Balagtas', 'Anvil', '1838', 200);" &
        "INSERT INTO replica_items VALUES (1, 'A-001', 3, 0), (2, 'A-002', 0, 5), (3, 'B-001', 2, 1);" &
        "INSERT INTO borrowers VALUES ('B-1', 'Juan', 'Cruz', 'D', 'Manila', 20, 'Male', 'Student', '1st', 0), ('B-2', 'Maria', 'Santos', 'L', 'Cebu', 19, 'Female', 'Student', '2nd', 4);" &
        "INSERT INTO borrow VALUES (1, 'A-001', 1, '2026-03-10 09:00', 'Research', 'B-1', 'Due'), (2, 'A-002', 1, '2026-03-20 10:00', 'Reading', 'B-2', 'Due'), (3, 'B-001', 1, '2026-04-01 10:00', 'Thesis', 'B-1', 'Lost'), (4, 'A-002', 1, '2026-02-01 10:00', 'Review', 'B-2', 'Replaced');" &
        "INSERT INTO `return` VALUES (1, 'A-001', 1, '2026-03-12 09:00'), (2, 'B-001', 1, '2026-04-05 10:00');" &
        "INSERT INTO penalties VALUES (1, 'B-1', 'A-001', 20, '2026-03-15 10:00'), (2, 'B-2', 'A-002', 10, '2026-05-01 10:00')"

    ' Double clicks the grid's row that holds the value, as a user does.
    Sub DoubleClick(ByVal grid As DataGridView, ByVal value As String)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) c.Value.ToString() = value)).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' The grid's values in a column, sorted and joined by commas.
    Function Column(ByVal grid As DataGridView, ByVal name As String) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(name).Value.ToString()).OrderBy(Function(v) v))
    End Function
End Module
