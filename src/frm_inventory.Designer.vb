<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_inventory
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
        Me.cboview = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtborrowerID = New System.Windows.Forms.TextBox()
        Me.btnlistBorrower = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp_strtDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtp_endDate = New System.Windows.Forms.DateTimePicker()
        Me.btnsearchdate = New System.Windows.Forms.Button()
        Me.dtginventory = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaccessionNumRep = New System.Windows.Forms.TextBox()
        Me.btnlistRep = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtcopies = New System.Windows.Forms.TextBox()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtaccessionNumLD = New System.Windows.Forms.TextBox()
        Me.btnlistLD = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        CType(Me.dtginventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "View :"
        '
        'cboview
        '
        Me.cboview.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboview.FormattingEnabled = True
        Me.cboview.Items.AddRange(New Object() {"Books", "Borrowed", "Returned", "Lost", "Replaced", "Borrowers", "Overdue", "Settled", "Penalties"})
        Me.cboview.Location = New System.Drawing.Point(60, 12)
        Me.cboview.Name = "cboview"
        Me.cboview.Size = New System.Drawing.Size(120, 21)
        Me.cboview.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(195, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Search :"
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(250, 12)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(150, 20)
        Me.txtsearch.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(415, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Borrower Id :"
        '
        'txtborrowerID
        '
        Me.txtborrowerID.Location = New System.Drawing.Point(495, 12)
        Me.txtborrowerID.Name = "txtborrowerID"
        Me.txtborrowerID.Size = New System.Drawing.Size(100, 20)
        Me.txtborrowerID.TabIndex = 5
        '
        'btnlistBorrower
        '
        Me.btnlistBorrower.Location = New System.Drawing.Point(600, 10)
        Me.btnlistBorrower.Name = "btnlistBorrower"
        Me.btnlistBorrower.Size = New System.Drawing.Size(30, 24)
        Me.btnlistBorrower.TabIndex = 6
        Me.btnlistBorrower.Text = "..."
        Me.btnlistBorrower.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "From :"
        '
        'dtp_strtDate
        '
        Me.dtp_strtDate.CustomFormat = "yyyy-MM-dd"
        Me.dtp_strtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_strtDate.Location = New System.Drawing.Point(60, 40)
        Me.dtp_strtDate.Name = "dtp_strtDate"
        Me.dtp_strtDate.Size = New System.Drawing.Size(120, 20)
        Me.dtp_strtDate.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(195, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "To :"
        '
        'dtp_endDate
        '
        Me.dtp_endDate.CustomFormat = "yyyy-MM-dd"
        Me.dtp_endDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_endDate.Location = New System.Drawing.Point(250, 40)
        Me.dtp_endDate.Name = "dtp_endDate"
        Me.dtp_endDate.Size = New System.Drawing.Size(120, 20)
        Me.dtp_endDate.TabIndex = 10
        '
        'btnsearchdate
        '
        Me.btnsearchdate.Location = New System.Drawing.Point(415, 38)
        Me.btnsearchdate.Name = "btnsearchdate"
        Me.btnsearchdate.Size = New System.Drawing.Size(110, 24)
        Me.btnsearchdate.TabIndex = 11
        Me.btnsearchdate.Text = "Search by date"
        Me.btnsearchdate.UseVisualStyleBackColor = True
        '
        'dtginventory
        '
        Me.dtginventory.AllowUserToAddRows = False
        Me.dtginventory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtginventory.Location = New System.Drawing.Point(12, 70)
        Me.dtginventory.Name = "dtginventory"
        Me.dtginventory.ReadOnly = True
        Me.dtginventory.RowHeadersVisible = False
        Me.dtginventory.Size = New System.Drawing.Size(776, 320)
        Me.dtginventory.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 403)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Accession No. :"
        '
        'txtaccessionNumRep
        '
        Me.txtaccessionNumRep.Location = New System.Drawing.Point(100, 400)
        Me.txtaccessionNumRep.Name = "txtaccessionNumRep"
        Me.txtaccessionNumRep.Size = New System.Drawing.Size(120, 20)
        Me.txtaccessionNumRep.TabIndex = 14
        '
        'btnlistRep
        '
        Me.btnlistRep.Location = New System.Drawing.Point(225, 398)
        Me.btnlistRep.Name = "btnlistRep"
        Me.btnlistRep.Size = New System.Drawing.Size(30, 24)
        Me.btnlistRep.TabIndex = 15
        Me.btnlistRep.Text = "..."
        Me.btnlistRep.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(265, 403)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Copies :"
        '
        'txtcopies
        '
        Me.txtcopies.Location = New System.Drawing.Point(320, 400)
        Me.txtcopies.Name = "txtcopies"
        Me.txtcopies.Size = New System.Drawing.Size(60, 20)
        Me.txtcopies.TabIndex = 17
        '
        'btnupdate
        '
        Me.btnupdate.Location = New System.Drawing.Point(390, 398)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(78, 24)
        Me.btnupdate.TabIndex = 18
        Me.btnupdate.Text = "Update"
        Me.btnupdate.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 433)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Accession No. :"
        '
        'txtaccessionNumLD
        '
        Me.txtaccessionNumLD.Location = New System.Drawing.Point(100, 430)
        Me.txtaccessionNumLD.Name = "txtaccessionNumLD"
        Me.txtaccessionNumLD.Size = New System.Drawing.Size(120, 20)
        Me.txtaccessionNumLD.TabIndex = 20
        '
        'btnlistLD
        '
        Me.btnlistLD.Location = New System.Drawing.Point(225, 428)
        Me.btnlistLD.Name = "btnlistLD"
        Me.btnlistLD.Size = New System.Drawing.Size(30, 24)
        Me.btnlistLD.TabIndex = 21
        Me.btnlistLD.Text = "..."
        Me.btnlistLD.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(265, 428)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(78, 24)
        Me.btndelete.TabIndex = 22
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'frm_inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 465)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.btnlistLD)
        Me.Controls.Add(Me.txtaccessionNumLD)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnupdate)
        Me.Controls.Add(Me.txtcopies)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnlistRep)
        Me.Controls.Add(Me.txtaccessionNumRep)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtginventory)
        Me.Controls.Add(Me.btnsearchdate)
        Me.Controls.Add(Me.dtp_endDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtp_strtDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnlistBorrower)
        Me.Controls.Add(Me.txtborrowerID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtsearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboview)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_inventory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory"
        CType(Me.dtginventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboview As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtborrowerID As System.Windows.Forms.TextBox
    Friend WithEvents btnlistBorrower As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_strtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_endDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnsearchdate As System.Windows.Forms.Button
    Friend WithEvents dtginventory As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaccessionNumRep As System.Windows.Forms.TextBox
    Friend WithEvents btnlistRep As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtcopies As System.Windows.Forms.TextBox
    Friend WithEvents btnupdate As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtaccessionNumLD As System.Windows.Forms.TextBox
    Friend WithEvents btnlistLD As System.Windows.Forms.Button
    Friend WithEvents btndelete As System.Windows.Forms.Button
End Class
