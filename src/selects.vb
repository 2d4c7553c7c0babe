Imports MySql.Data.MySqlClient
''' <summary>
''' Runs SQL text against MySQL through one shared connection, command and adapter, and puts the
''' results into WinForms controls, the public dt or a Crystal report. Each method opens con, fills
''' a new DataTable (a DataSet for reports), then closes con. dt and ds are public and replaced on
''' every call, so callers of select_navigation and fillSpecifictxt read their rows from dt
''' afterwards, and any later call here overwrites them. save_or_update differs: it runs a probe
''' query to choose between an insert and an update statement.
''' </summary>
Module selects
    Public sql As String
    Public con As MySqlConnection = connection.strConnection
    Dim cmd As New MySqlCommand
    Dim da As New MySqlDataAdapter
    ''' <summary>
    ''' Holds the rows of the latest query; methods here assign a new DataTable, so a reference
    ''' taken earlier keeps the old rows.
    ''' </summary>
    Public dt As New DataTable
    Public ds As New DataSet
    ''' <summary>
    ''' The probe sql decides the branch: one or more rows runs edit, none runs add, e.g. a probe
    ''' returning 1 row executes edit. With no Catch, a failing statement reaches the caller after
    ''' Finally closes the connection.
    ''' </summary>
    Public Sub save_or_update(ByVal sql As String, ByVal add As String, ByVal edit As String)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            dt = New DataTable
            da = New MySqlDataAdapter(sql, con)
            da.Fill(dt)
            con.Close()
            If dt.Rows.Count() > 0 Then
                con.Open()
                With cmd
                    .Connection = con
                    .CommandText = edit
                    cmd.ExecuteNonQuery()
                End With
                con.Close()
            Else
                con.Open()
                With cmd
                    .Connection = con
                    .CommandText = add
                    cmd.ExecuteNonQuery()
                End With
            End If
        Finally
            ' Close on an already closed connection does nothing, so this covers both branches and
            ' any exception.
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only fills the public dt for the caller to read; errors show a message box and are not
    ''' rethrown.
    ''' </summary>
    Public Sub select_navigation(ByVal sql As String)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With

            da = New MySqlDataAdapter(sql, con)
            dt = New DataTable
            da.Fill(dt)
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " select_navigation procedures in the selects modules.", MsgBoxStyle.Information)
        Finally
            con.Close()
        End Try
    End Sub
    '--Fill Combo box
    Public Sub fillCombo(ByVal sql As String, ByVal cbo As ComboBox, ByVal value As String)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            ' The shared adapter is pointed at cmd, so it runs the CommandText set just above.
            da.SelectCommand = cmd
            dt = New DataTable
            da.Fill(dt)
            With cbo
                .DataSource = dt
                ' value names one column used as both stored value and shown text, so it must be a
                ' column that sql returns.
                .ValueMember = value
                .DisplayMember = value
            End With
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " fillCombo procedures in the selects modules.", MsgBoxStyle.Information)
        Finally
            con.Close()
        End Try
    End Sub
    '-End fill in the combo box
    '-Fill a ListView
    Public Sub fillListView(ByVal sql As String, ByVal lst As ListView)
        Try
            con.Open()
            ' Cleared before the query runs, so a failing query leaves the list empty or partly
            ' filled.
            lst.Items.Clear()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            da = New MySqlDataAdapter(sql, con)
            dt = New DataTable
            da.Fill(dt)
            For Each row As DataRow In dt.Rows
                ' Column 0 becomes the item text and columns 1 to 7 its subitems, so sql must
                ' return at least eight columns; fewer throws and ends in the message box.
                With lst.Items.Add(row.Item(0))
                    .subitems.add(row.Item(1))
                    .subitems.add(row.Item(2))
                    .subitems.add(row.Item(3))
                    .subitems.add(row.Item(4))
                    .subitems.add(row.Item(5))
                    .subitems.add(row.Item(6))
                    .subitems.add(row.Item(7))
                End With
            Next
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " fillListView procedures in the selects modules.", MsgBoxStyle.Information)
        Finally
            con.Close()
        End Try
    End Sub
    '--end of fillin the listview
    '--Begin filling a Transaction Control Grid
    Public Sub fillGrid(ByVal sql As String, ByVal dtg As DataGridView)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            da = New MySqlDataAdapter(sql, con)
            dt = New DataTable
            da.Fill(dt)
            dtg.DataSource = dt
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " fillGrid procedures in the selects modules.", MsgBoxStyle.Information)
        Finally
            con.Close()
        End Try
    End Sub

    '--End filling a grid
    '--Fill a Specific controls
    Public Sub filltxtAuto(ByVal sql As String, ByVal txt As Object)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            da = New MySqlDataAdapter(sql, con)
            dt = New DataTable
            da.Fill(dt)
            ' Takes the first column of the first row; an empty result throws, leaving the text
            ' unchanged. txt is late bound, so any object with a Text property works.
            txt.Text = dt.Rows(0).Item(0)
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " filltxtAuto procedures in the selects modules.", MsgBoxStyle.Information)
        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Like select_navigation, this only fills the public dt for the caller.
    ''' </summary>
    Public Sub fillSpecifictxt(ByVal sql As String)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            da = New MySqlDataAdapter(sql, con)
            dt = New DataTable
            da.Fill(dt)
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " fillSpecifictxt procedures in the selects modules.", MsgBoxStyle.Information)
        Finally
            con.Close()
        End Try
    End Sub
    '--autosugest
    Public Sub auto_sugest(ByVal sql As String, ByVal txt As Object)
        Try
            con.Open()
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            dt = New DataTable
            da = New MySqlDataAdapter(sql, con)
            da.Fill(dt)
            ' txt is late bound and needs an AutoCompleteCustomSource; old suggestions are dropped
            ' so only this result is offered, and DBNull values become empty strings through
            ' ToString.
            txt.AutoCompleteCustomSource.Clear()
            For Each row As DataRow In dt.Rows
                txt.AutoCompleteCustomSource.Add(row(0).ToString)
            Next
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & " auto_sugest in the select modules")
        Finally
            con.Close()
        End Try
    End Sub
    '--Display Report in Crystal Reports
    Public Sub reports(ByVal sql As String, ByVal rptname As String, ByVal crystalRpt As Object)
        ' Open is outside the Try, so a connection failure reaches the caller rather than the
        ' message box.
        con.Open()
        Try
            With cmd
                .Connection = con
                .CommandText = sql
            End With
            ds = New DataSet
            da = New MySqlDataAdapter(sql, con)
            da.Fill(ds)
            Dim RptNew As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The file is looked up in a reports folder beside the executable, e.g. rptname
            ' "invoice" gives StartupPath\reports\invoice.rpt.
            Dim newPath As String = Application.StartupPath & "\reports\" & rptname & ".rpt"

            With RptNew
                .Load(newPath)
                ' Only the first table of the filled DataSet is bound to the report.
                .SetDataSource(ds.Tables(0))
            End With

            With crystalRpt
                .ShowRefreshButton = False
                .ShowCloseButton = False
                .ShowGroupTreeButton = False
                .ReportSource = RptNew
            End With
        Catch ex As Exception
            ' Any exception, including a missing .rpt file or a bad query, shows this same text
            ' after its message.
            MsgBox(ex.Message & "No Crystal Reports have been Installed")
        End Try
        ' Reached in every case, since the Catch takes all exceptions.
        con.Close()
        da.Dispose()
    End Sub
End Module
