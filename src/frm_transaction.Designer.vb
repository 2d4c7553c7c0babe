<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_transaction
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
        Me.cboBorrowerId = New System.Windows.Forms.ComboBox()
        Me.btnlistBorrower = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAccesionNumBorrow = New System.Windows.Forms.TextBox()
        Me.btnlistBooks = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtpurpose = New System.Windows.Forms.TextBox()
        Me.btnborrow = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Borrower Id :"
        '
        'cboBorrowerId
        '
        Me.cboBorrowerId.FormattingEnabled = True
        Me.cboBorrowerId.Location = New System.Drawing.Point(100, 12)
        Me.cboBorrowerId.Name = "cboBorrowerId"
        Me.cboBorrowerId.Size = New System.Drawing.Size(160, 21)
        Me.cboBorrowerId.TabIndex = 1
        '
        'btnlistBorrower
        '
        Me.btnlistBorrower.Location = New System.Drawing.Point(266, 10)
        Me.btnlistBorrower.Name = "btnlistBorrower"
        Me.btnlistBorrower.Size = New System.Drawing.Size(30, 24)
        Me.btnlistBorrower.TabIndex = 2
        Me.btnlistBorrower.Text = "..."
        Me.btnlistBorrower.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Accession No. :"
        '
        'txtAccesionNumBorrow
        '
        Me.txtAccesionNumBorrow.Location = New System.Drawing.Point(100, 41)
        Me.txtAccesionNumBorrow.Name = "txtAccesionNumBorrow"
        Me.txtAccesionNumBorrow.Size = New System.Drawing.Size(160, 20)
        Me.txtAccesionNumBorrow.TabIndex = 4
        Me.txtAccesionNumBorrow.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAccesionNumBorrow.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        '
        'btnlistBooks
        '
        Me.btnlistBooks.Location = New System.Drawing.Point(266, 39)
        Me.btnlistBooks.Name = "btnlistBooks"
        Me.btnlistBooks.Size = New System.Drawing.Size(30, 24)
        Me.btnlistBooks.TabIndex = 5
        Me.btnlistBooks.Text = "..."
        Me.btnlistBooks.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Purpose :"
        '
        'txtpurpose
        '
        Me.txtpurpose.Location = New System.Drawing.Point(100, 70)
        Me.txtpurpose.Name = "txtpurpose"
        Me.txtpurpose.Size = New System.Drawing.Size(196, 20)
        Me.txtpurpose.TabIndex = 7
        '
        'btnborrow
        '
        Me.btnborrow.Location = New System.Drawing.Point(218, 100)
        Me.btnborrow.Name = "btnborrow"
        Me.btnborrow.Size = New System.Drawing.Size(78, 28)
        Me.btnborrow.TabIndex = 8
        Me.btnborrow.Text = "Borrow"
        Me.btnborrow.UseVisualStyleBackColor = True
        '
        'frm_transaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 140)
        Me.Controls.Add(Me.btnborrow)
        Me.Controls.Add(Me.txtpurpose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnlistBooks)
        Me.Controls.Add(Me.txtAccesionNumBorrow)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnlistBorrower)
        Me.Controls.Add(Me.cboBorrowerId)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frm_transaction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transactions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboBorrowerId As System.Windows.Forms.ComboBox
    Friend WithEvents btnlistBorrower As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAccesionNumBorrow As System.Windows.Forms.TextBox
    Friend WithEvents btnlistBooks As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtpurpose As System.Windows.Forms.TextBox
    Friend WithEvents btnborrow As System.Windows.Forms.Button
End Class
