<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.btnlogin = New System.Windows.Forms.Button()
        Me.btntrans = New System.Windows.Forms.Button()
        Me.btnInventory = New System.Windows.Forms.Button()
        Me.btnbooks = New System.Windows.Forms.Button()
        Me.btnBorrower = New System.Windows.Forms.Button()
        Me.btnReports = New System.Windows.Forms.Button()
        Me.btnUser = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnlogin
        '
        Me.btnlogin.Location = New System.Drawing.Point(3, 12)
        Me.btnlogin.Name = "btnlogin"
        Me.btnlogin.Size = New System.Drawing.Size(124, 33)
        Me.btnlogin.TabIndex = 0
        Me.btnlogin.Text = "LogIn"
        Me.btnlogin.UseVisualStyleBackColor = True
        '
        'btntrans
        '
        Me.btntrans.Location = New System.Drawing.Point(3, 12)
        Me.btntrans.Name = "btntrans"
        Me.btntrans.Size = New System.Drawing.Size(124, 33)
        Me.btntrans.TabIndex = 1
        Me.btntrans.Text = "Transactions"
        Me.btntrans.UseVisualStyleBackColor = True
        Me.btntrans.Visible = False
        '
        'btnInventory
        '
        Me.btnInventory.Location = New System.Drawing.Point(3, 51)
        Me.btnInventory.Name = "btnInventory"
        Me.btnInventory.Size = New System.Drawing.Size(124, 33)
        Me.btnInventory.TabIndex = 2
        Me.btnInventory.Text = "Inventory"
        Me.btnInventory.UseVisualStyleBackColor = True
        Me.btnInventory.Visible = False
        '
        'btnbooks
        '
        Me.btnbooks.Location = New System.Drawing.Point(3, 90)
        Me.btnbooks.Name = "btnbooks"
        Me.btnbooks.Size = New System.Drawing.Size(124, 33)
        Me.btnbooks.TabIndex = 3
        Me.btnbooks.Text = "Books"
        Me.btnbooks.UseVisualStyleBackColor = True
        Me.btnbooks.Visible = False
        '
        'btnBorrower
        '
        Me.btnBorrower.Location = New System.Drawing.Point(3, 129)
        Me.btnBorrower.Name = "btnBorrower"
        Me.btnBorrower.Size = New System.Drawing.Size(124, 33)
        Me.btnBorrower.TabIndex = 4
        Me.btnBorrower.Text = "Borrowers"
        Me.btnBorrower.UseVisualStyleBackColor = True
        Me.btnBorrower.Visible = False
        '
        'btnReports
        '
        Me.btnReports.Location = New System.Drawing.Point(3, 168)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(124, 33)
        Me.btnReports.TabIndex = 5
        Me.btnReports.Text = "Reports"
        Me.btnReports.UseVisualStyleBackColor = True
        Me.btnReports.Visible = False
        '
        'btnUser
        '
        Me.btnUser.Location = New System.Drawing.Point(3, 207)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.Size = New System.Drawing.Size(124, 33)
        Me.btnUser.TabIndex = 6
        Me.btnUser.Text = "Users"
        Me.btnUser.UseVisualStyleBackColor = True
        Me.btnUser.Visible = False
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(3, 285)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(124, 33)
        Me.btnSettings.TabIndex = 7
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.UseVisualStyleBackColor = True
        Me.btnSettings.Visible = False
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(600, 330)
        Me.Controls.Add(Me.btnlogin)
        Me.Controls.Add(Me.btntrans)
        Me.Controls.Add(Me.btnInventory)
        Me.Controls.Add(Me.btnbooks)
        Me.Controls.Add(Me.btnBorrower)
        Me.Controls.Add(Me.btnReports)
        Me.Controls.Add(Me.btnUser)
        Me.Controls.Add(Me.btnSettings)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Library System"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnlogin As System.Windows.Forms.Button
    Friend WithEvents btntrans As System.Windows.Forms.Button
    Friend WithEvents btnInventory As System.Windows.Forms.Button
    Friend WithEvents btnbooks As System.Windows.Forms.Button
    Friend WithEvents btnBorrower As System.Windows.Forms.Button
    Friend WithEvents btnReports As System.Windows.Forms.Button
    Friend WithEvents btnUser As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
End Class
