<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_list
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabBooks = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.dtgListBooks = New System.Windows.Forms.DataGridView()
        Me.tabBorrowers = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSearchBorrower = New System.Windows.Forms.TextBox()
        Me.dtgListBorrower = New System.Windows.Forms.DataGridView()
        Me.TabControl1.SuspendLayout()
        Me.tabBooks.SuspendLayout()
        CType(Me.dtgListBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBorrowers.SuspendLayout()
        CType(Me.dtgListBorrower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabBooks)
        Me.TabControl1.Controls.Add(Me.tabBorrowers)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(564, 357)
        Me.TabControl1.TabIndex = 0
        '
        'tabBooks
        '
        Me.tabBooks.Controls.Add(Me.Label1)
        Me.tabBooks.Controls.Add(Me.txtSearch)
        Me.tabBooks.Controls.Add(Me.dtgListBooks)
        Me.tabBooks.Location = New System.Drawing.Point(4, 22)
        Me.tabBooks.Name = "tabBooks"
        Me.tabBooks.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBooks.Size = New System.Drawing.Size(556, 331)
        Me.tabBooks.TabIndex = 0
        Me.tabBooks.Text = "List Of Books"
        Me.tabBooks.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(289, 302)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Search :"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(355, 299)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(193, 20)
        Me.txtSearch.TabIndex = 1
        '
        'dtgListBooks
        '
        Me.dtgListBooks.AllowUserToAddRows = False
        Me.dtgListBooks.AllowUserToDeleteRows = False
        Me.dtgListBooks.AllowUserToResizeColumns = False
        Me.dtgListBooks.AllowUserToResizeRows = False
        Me.dtgListBooks.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dtgListBooks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgListBooks.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dtgListBooks.Location = New System.Drawing.Point(4, 6)
        Me.dtgListBooks.Name = "dtgListBooks"
        Me.dtgListBooks.RowHeadersVisible = False
        Me.dtgListBooks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgListBooks.Size = New System.Drawing.Size(544, 287)
        Me.dtgListBooks.TabIndex = 0
        '
        'tabBorrowers
        '
        Me.tabBorrowers.Controls.Add(Me.Label2)
        Me.tabBorrowers.Controls.Add(Me.txtSearchBorrower)
        Me.tabBorrowers.Controls.Add(Me.dtgListBorrower)
        Me.tabBorrowers.Location = New System.Drawing.Point(4, 22)
        Me.tabBorrowers.Name = "tabBorrowers"
        Me.tabBorrowers.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBorrowers.Size = New System.Drawing.Size(556, 331)
        Me.tabBorrowers.TabIndex = 1
        Me.tabBorrowers.Text = "List Of borrower"
        Me.tabBorrowers.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(291, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Search :"
        '
        'txtSearchBorrower
        '
        Me.txtSearchBorrower.Location = New System.Drawing.Point(357, 305)
        Me.txtSearchBorrower.Name = "txtSearchBorrower"
        Me.txtSearchBorrower.Size = New System.Drawing.Size(193, 20)
        Me.txtSearchBorrower.TabIndex = 3
        '
        'dtgListBorrower
        '
        Me.dtgListBorrower.AllowUserToAddRows = False
        Me.dtgListBorrower.AllowUserToDeleteRows = False
        Me.dtgListBorrower.AllowUserToResizeColumns = False
        Me.dtgListBorrower.AllowUserToResizeRows = False
        Me.dtgListBorrower.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgListBorrower.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgListBorrower.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dtgListBorrower.Location = New System.Drawing.Point(3, 6)
        Me.dtgListBorrower.Name = "dtgListBorrower"
        Me.dtgListBorrower.RowHeadersVisible = False
        Me.dtgListBorrower.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgListBorrower.Size = New System.Drawing.Size(549, 293)
        Me.dtgListBorrower.TabIndex = 1
        '
        'frm_list
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 357)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_list"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_list"
        Me.TabControl1.ResumeLayout(False)
        Me.tabBooks.ResumeLayout(False)
        Me.tabBooks.PerformLayout()
        CType(Me.dtgListBooks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBorrowers.ResumeLayout(False)
        Me.tabBorrowers.PerformLayout()
        CType(Me.dtgListBorrower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabBooks As System.Windows.Forms.TabPage
    Friend WithEvents tabBorrowers As System.Windows.Forms.TabPage
    Friend WithEvents dtgListBooks As System.Windows.Forms.DataGridView
    Friend WithEvents dtgListBorrower As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSearchBorrower As System.Windows.Forms.TextBox
End Class
