<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class options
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnborrowed = New System.Windows.Forms.Button()
        Me.btnreturned = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Report of the books :"
        '
        'btnborrowed
        '
        Me.btnborrowed.Location = New System.Drawing.Point(12, 40)
        Me.btnborrowed.Name = "btnborrowed"
        Me.btnborrowed.Size = New System.Drawing.Size(78, 28)
        Me.btnborrowed.TabIndex = 1
        Me.btnborrowed.Text = "Borrowed"
        Me.btnborrowed.UseVisualStyleBackColor = True
        '
        'btnreturned
        '
        Me.btnreturned.Location = New System.Drawing.Point(100, 40)
        Me.btnreturned.Name = "btnreturned"
        Me.btnreturned.Size = New System.Drawing.Size(78, 28)
        Me.btnreturned.TabIndex = 2
        Me.btnreturned.Text = "Returned"
        Me.btnreturned.UseVisualStyleBackColor = True
        '
        'options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(192, 82)
        Me.Controls.Add(Me.btnreturned)
        Me.Controls.Add(Me.btnborrowed)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnborrowed As System.Windows.Forms.Button
    Friend WithEvents btnreturned As System.Windows.Forms.Button
End Class
