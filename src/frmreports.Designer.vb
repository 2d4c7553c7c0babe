<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmreports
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
        Me.dtp_strtDate = New System.Windows.Forms.DateTimePicker
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdo_daily = New System.Windows.Forms.RadioButton
        Me.rdo_Monthly = New System.Windows.Forms.RadioButton
        Me.rdo_weekly = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoreturn = New System.Windows.Forms.RadioButton
        Me.rdoborrow = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtp_endDate = New System.Windows.Forms.DateTimePicker
        Me.btn_preview = New System.Windows.Forms.Button
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtp_strtDate
        '
        Me.dtp_strtDate.CustomFormat = "yyyy-MM-dd"
        Me.dtp_strtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_strtDate.Location = New System.Drawing.Point(16, 122)
        Me.dtp_strtDate.Name = "dtp_strtDate"
        Me.dtp_strtDate.Size = New System.Drawing.Size(132, 20)
        Me.dtp_strtDate.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(176, 517)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdo_daily)
        Me.GroupBox2.Controls.Add(Me.rdo_Monthly)
        Me.GroupBox2.Controls.Add(Me.rdo_weekly)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 148)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "The report of all the returned books in this Month"
        '
        'rdo_daily
        '
        Me.rdo_daily.AutoSize = True
        Me.rdo_daily.Location = New System.Drawing.Point(19, 44)
        Me.rdo_daily.Name = "rdo_daily"
        Me.rdo_daily.Size = New System.Drawing.Size(88, 17)
        Me.rdo_daily.TabIndex = 2
        Me.rdo_daily.TabStop = True
        Me.rdo_daily.Text = "Daily Reports"
        Me.rdo_daily.UseVisualStyleBackColor = True
        '
        'rdo_Monthly
        '
        Me.rdo_Monthly.AutoSize = True
        Me.rdo_Monthly.Location = New System.Drawing.Point(19, 98)
        Me.rdo_Monthly.Name = "rdo_Monthly"
        Me.rdo_Monthly.Size = New System.Drawing.Size(102, 17)
        Me.rdo_Monthly.TabIndex = 3
        Me.rdo_Monthly.TabStop = True
        Me.rdo_Monthly.Text = "Monthly Reports"
        Me.rdo_Monthly.UseVisualStyleBackColor = True
        '
        'rdo_weekly
        '
        Me.rdo_weekly.AutoSize = True
        Me.rdo_weekly.Location = New System.Drawing.Point(19, 71)
        Me.rdo_weekly.Name = "rdo_weekly"
        Me.rdo_weekly.Size = New System.Drawing.Size(101, 17)
        Me.rdo_weekly.TabIndex = 3
        Me.rdo_weekly.TabStop = True
        Me.rdo_weekly.Text = "Weekly Reports"
        Me.rdo_weekly.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoreturn)
        Me.GroupBox1.Controls.Add(Me.rdoborrow)
        Me.GroupBox1.Controls.Add(Me.dtp_strtDate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtp_endDate)
        Me.GroupBox1.Controls.Add(Me.btn_preview)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 189)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 240)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search for the spicific date that the books borrowed and returned"
        '
        'rdoreturn
        '
        Me.rdoreturn.AutoSize = True
        Me.rdoreturn.Location = New System.Drawing.Point(19, 81)
        Me.rdoreturn.Name = "rdoreturn"
        Me.rdoreturn.Size = New System.Drawing.Size(69, 17)
        Me.rdoreturn.TabIndex = 16
        Me.rdoreturn.TabStop = True
        Me.rdoreturn.Text = "Returned"
        Me.rdoreturn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdoreturn.UseVisualStyleBackColor = True
        '
        'rdoborrow
        '
        Me.rdoborrow.AutoSize = True
        Me.rdoborrow.Location = New System.Drawing.Point(19, 58)
        Me.rdoborrow.Name = "rdoborrow"
        Me.rdoborrow.Size = New System.Drawing.Size(70, 17)
        Me.rdoborrow.TabIndex = 15
        Me.rdoborrow.TabStop = True
        Me.rdoborrow.Text = "Borrowed"
        Me.rdoborrow.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rdoborrow.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Start Date :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "End Date :"
        '
        'dtp_endDate
        '
        Me.dtp_endDate.CustomFormat = "yyyy-MM-dd"
        Me.dtp_endDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_endDate.Location = New System.Drawing.Point(16, 170)
        Me.dtp_endDate.Name = "dtp_endDate"
        Me.dtp_endDate.Size = New System.Drawing.Size(132, 20)
        Me.dtp_endDate.TabIndex = 12
        '
        'btn_preview
        '
        Me.btn_preview.Location = New System.Drawing.Point(70, 201)
        Me.btn_preview.Name = "btn_preview"
        Me.btn_preview.Size = New System.Drawing.Size(78, 28)
        Me.btn_preview.TabIndex = 9
        Me.btn_preview.Text = "Preview"
        Me.btn_preview.UseVisualStyleBackColor = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(176, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(546, 517)
        Me.CrystalReportViewer1.TabIndex = 1
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'frmreports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 517)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmreports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmreports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtp_strtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdo_Monthly As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_weekly As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_daily As System.Windows.Forms.RadioButton
    Friend WithEvents btn_preview As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp_endDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoreturn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoborrow As System.Windows.Forms.RadioButton

End Class
