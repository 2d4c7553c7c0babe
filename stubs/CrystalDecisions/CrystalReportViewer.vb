' Stand-in for Crystal Reports' viewer control: shows the report's title and every row of its data.
Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Public ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 30}
        Public ReadOnly dtgRows As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private source As Object

        Public Sub New()
            Controls.Add(dtgRows)
            Controls.Add(lblTitle)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ShowRefreshButton As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property ShowGroupTreeButton As Boolean

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                ' Here only the title and rows show, and a source that is not a ReportDocument
                ' throws; Crystal Reports renders the formatted report.
                Dim report = DirectCast(value, CrystalReports.Engine.ReportDocument)
                lblTitle.Text = report.Title
                dtgRows.DataSource = report.Table
            End Set
        End Property
    End Class
End Namespace
