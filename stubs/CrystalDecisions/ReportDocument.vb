' Stand-in for Crystal Reports' ReportDocument: a report file here is plain text whose first
' line is the report's title; the rows come from SetDataSource.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Public Property Title As String
        Public Property Table As DataTable

        ' Fails, as the real one does, when the file is missing.
        Public Sub Load(ByVal filename As String)
            Title = System.IO.File.ReadAllLines(filename)(0)
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Table = dataTable
        End Sub
    End Class
End Namespace
