<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeSheetSample3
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblHours = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblResource = New System.Windows.Forms.Label
        Me.dtpEntryDate = New System.Windows.Forms.DateTimePicker
        Me.cboResource = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.cboCustomer = New System.Windows.Forms.ComboBox
        Me.txtHours = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(223, 259)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 35)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(1, 145)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(100, 20)
        Me.lblDescription.TabIndex = 8
        Me.lblDescription.Text = "Description"
        '
        'lblHours
        '
        Me.lblHours.AutoSize = True
        Me.lblHours.Location = New System.Drawing.Point(1, 113)
        Me.lblHours.Name = "lblHours"
        Me.lblHours.Size = New System.Drawing.Size(57, 20)
        Me.lblHours.TabIndex = 6
        Me.lblHours.Text = "Hours"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(117, 145)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(264, 98)
        Me.txtDescription.TabIndex = 9
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Location = New System.Drawing.Point(1, 79)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(86, 20)
        Me.lblCustomer.TabIndex = 4
        Me.lblCustomer.Text = "Customer"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(1, 47)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(95, 20)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "Entry Date"
        '
        'lblResource
        '
        Me.lblResource.AutoSize = True
        Me.lblResource.Location = New System.Drawing.Point(1, 15)
        Me.lblResource.Name = "lblResource"
        Me.lblResource.Size = New System.Drawing.Size(86, 20)
        Me.lblResource.TabIndex = 0
        Me.lblResource.Text = "Resource"
        '
        'dtpEntryDate
        '
        Me.dtpEntryDate.CustomFormat = "MM/dd/yyyy"
        Me.dtpEntryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEntryDate.Location = New System.Drawing.Point(117, 44)
        Me.dtpEntryDate.Name = "dtpEntryDate"
        Me.dtpEntryDate.Size = New System.Drawing.Size(139, 26)
        Me.dtpEntryDate.TabIndex = 3
        '
        'cboResource
        '
        Me.cboResource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResource.FormattingEnabled = True
        Me.cboResource.Location = New System.Drawing.Point(117, 7)
        Me.cboResource.Name = "cboResource"
        Me.cboResource.Size = New System.Drawing.Size(264, 28)
        Me.cboResource.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(306, 259)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 35)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'cboCustomer
        '
        Me.cboCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomer.FormattingEnabled = True
        Me.cboCustomer.Location = New System.Drawing.Point(117, 79)
        Me.cboCustomer.Name = "cboCustomer"
        Me.cboCustomer.Size = New System.Drawing.Size(264, 28)
        Me.cboCustomer.TabIndex = 5
        '
        'txtHours
        '
        Me.txtHours.Location = New System.Drawing.Point(117, 113)
        Me.txtHours.Name = "txtHours"
        Me.txtHours.Size = New System.Drawing.Size(88, 26)
        Me.txtHours.TabIndex = 7
        Me.txtHours.Text = "0"
        '
        'frmTimeSheetSample3
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(393, 300)
        Me.Controls.Add(Me.txtHours)
        Me.Controls.Add(Me.cboCustomer)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblHours)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblCustomer)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblResource)
        Me.Controls.Add(Me.dtpEntryDate)
        Me.Controls.Add(Me.cboResource)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmTimeSheetSample3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TimeSheet Entry - Sample 3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblHours As System.Windows.Forms.Label
    Private WithEvents txtDescription As System.Windows.Forms.TextBox
    Private WithEvents lblCustomer As System.Windows.Forms.Label
    Private WithEvents lblDate As System.Windows.Forms.Label
    Private WithEvents lblResource As System.Windows.Forms.Label
    Private WithEvents dtpEntryDate As System.Windows.Forms.DateTimePicker
    Private WithEvents cboResource As System.Windows.Forms.ComboBox
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents cboCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents txtHours As System.Windows.Forms.TextBox

End Class
