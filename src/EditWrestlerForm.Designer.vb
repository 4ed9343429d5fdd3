<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class EditWrestlerForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents DoneButton As System.Windows.Forms.Button
	Public WithEvents skill As System.Windows.Forms.ComboBox
	Public WithEvents experience As System.Windows.Forms.ComboBox
	Public WithEvents weight As System.Windows.Forms.TextBox
	Public WithEvents LastName As System.Windows.Forms.TextBox
	Public WithEvents FirstName As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents BirthdayLabel As System.Windows.Forms.Label
	Public WithEvents WeightLabel As System.Windows.Forms.Label
	Public WithEvents LastNameLabel As System.Windows.Forms.Label
	Public WithEvents FirstNameLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWrestlerForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DoneButton = New System.Windows.Forms.Button()
        Me.skill = New System.Windows.Forms.ComboBox()
        Me.experience = New System.Windows.Forms.ComboBox()
        Me.weight = New System.Windows.Forms.TextBox()
        Me.LastName = New System.Windows.Forms.TextBox()
        Me.FirstName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BirthdayLabel = New System.Windows.Forms.Label()
        Me.WeightLabel = New System.Windows.Forms.Label()
        Me.LastNameLabel = New System.Windows.Forms.Label()
        Me.FirstNameLabel = New System.Windows.Forms.Label()
        Me.DoCancel = New System.Windows.Forms.Button()
        Me.BirthdayPicker = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'DoneButton
        '
        Me.DoneButton.BackColor = System.Drawing.SystemColors.Control
        Me.DoneButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoneButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoneButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DoneButton.Location = New System.Drawing.Point(207, 155)
        Me.DoneButton.Name = "DoneButton"
        Me.DoneButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoneButton.Size = New System.Drawing.Size(99, 32)
        Me.DoneButton.TabIndex = 12
        Me.DoneButton.Text = "Add Wrestler"
        Me.DoneButton.UseVisualStyleBackColor = True
        '
        'skill
        '
        Me.skill.BackColor = System.Drawing.SystemColors.Window
        Me.skill.Cursor = System.Windows.Forms.Cursors.Default
        Me.skill.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.skill.ForeColor = System.Drawing.SystemColors.WindowText
        Me.skill.Location = New System.Drawing.Point(112, 165)
        Me.skill.Name = "skill"
        Me.skill.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.skill.Size = New System.Drawing.Size(73, 24)
        Me.skill.TabIndex = 5
        Me.skill.Text = "Combo1"
        '
        'experience
        '
        Me.experience.BackColor = System.Drawing.SystemColors.Window
        Me.experience.Cursor = System.Windows.Forms.Cursors.Default
        Me.experience.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.experience.ForeColor = System.Drawing.SystemColors.WindowText
        Me.experience.Location = New System.Drawing.Point(112, 134)
        Me.experience.Name = "experience"
        Me.experience.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.experience.Size = New System.Drawing.Size(73, 24)
        Me.experience.TabIndex = 4
        Me.experience.Text = "Combo1"
        '
        'weight
        '
        Me.weight.AcceptsReturn = True
        Me.weight.BackColor = System.Drawing.SystemColors.Window
        Me.weight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.weight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.weight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.weight.Location = New System.Drawing.Point(112, 71)
        Me.weight.MaxLength = 0
        Me.weight.Name = "weight"
        Me.weight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.weight.Size = New System.Drawing.Size(61, 22)
        Me.weight.TabIndex = 2
        '
        'LastName
        '
        Me.LastName.AcceptsReturn = True
        Me.LastName.BackColor = System.Drawing.SystemColors.Window
        Me.LastName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LastName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LastName.Location = New System.Drawing.Point(112, 43)
        Me.LastName.MaxLength = 0
        Me.LastName.Name = "LastName"
        Me.LastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LastName.Size = New System.Drawing.Size(206, 22)
        Me.LastName.TabIndex = 1
        '
        'FirstName
        '
        Me.FirstName.AcceptsReturn = True
        Me.FirstName.BackColor = System.Drawing.SystemColors.Window
        Me.FirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FirstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FirstName.Location = New System.Drawing.Point(112, 15)
        Me.FirstName.MaxLength = 0
        Me.FirstName.Name = "FirstName"
        Me.FirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstName.Size = New System.Drawing.Size(206, 22)
        Me.FirstName.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(94, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Skill:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(94, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Experience:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BirthdayLabel
        '
        Me.BirthdayLabel.BackColor = System.Drawing.SystemColors.Control
        Me.BirthdayLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BirthdayLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BirthdayLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BirthdayLabel.Location = New System.Drawing.Point(12, 107)
        Me.BirthdayLabel.Name = "BirthdayLabel"
        Me.BirthdayLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BirthdayLabel.Size = New System.Drawing.Size(94, 16)
        Me.BirthdayLabel.TabIndex = 8
        Me.BirthdayLabel.Text = "Birthday:"
        Me.BirthdayLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'WeightLabel
        '
        Me.WeightLabel.AutoSize = True
        Me.WeightLabel.BackColor = System.Drawing.SystemColors.Control
        Me.WeightLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.WeightLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeightLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WeightLabel.Location = New System.Drawing.Point(53, 77)
        Me.WeightLabel.Name = "WeightLabel"
        Me.WeightLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WeightLabel.Size = New System.Drawing.Size(53, 16)
        Me.WeightLabel.TabIndex = 7
        Me.WeightLabel.Text = "Weight:"
        Me.WeightLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LastNameLabel
        '
        Me.LastNameLabel.AutoSize = True
        Me.LastNameLabel.BackColor = System.Drawing.SystemColors.Control
        Me.LastNameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LastNameLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LastNameLabel.Location = New System.Drawing.Point(35, 49)
        Me.LastNameLabel.Name = "LastNameLabel"
        Me.LastNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LastNameLabel.Size = New System.Drawing.Size(73, 16)
        Me.LastNameLabel.TabIndex = 6
        Me.LastNameLabel.Text = "Last name:"
        Me.LastNameLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FirstNameLabel
        '
        Me.FirstNameLabel.AutoSize = True
        Me.FirstNameLabel.BackColor = System.Drawing.SystemColors.Control
        Me.FirstNameLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FirstNameLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FirstNameLabel.Location = New System.Drawing.Point(32, 21)
        Me.FirstNameLabel.Name = "FirstNameLabel"
        Me.FirstNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FirstNameLabel.Size = New System.Drawing.Size(74, 16)
        Me.FirstNameLabel.TabIndex = 5
        Me.FirstNameLabel.Text = "First name:"
        Me.FirstNameLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DoCancel
        '
        Me.DoCancel.BackColor = System.Drawing.SystemColors.Control
        Me.DoCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DoCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DoCancel.Location = New System.Drawing.Point(312, 155)
        Me.DoCancel.Name = "DoCancel"
        Me.DoCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoCancel.Size = New System.Drawing.Size(89, 32)
        Me.DoCancel.TabIndex = 14
        Me.DoCancel.Text = "Done"
        Me.DoCancel.UseVisualStyleBackColor = True
        '
        'BirthdayPicker
        '
        Me.BirthdayPicker.CustomFormat = ""
        Me.BirthdayPicker.Location = New System.Drawing.Point(112, 102)
        Me.BirthdayPicker.Name = "BirthdayPicker"
        Me.BirthdayPicker.Size = New System.Drawing.Size(100, 22)
        Me.BirthdayPicker.TabIndex = 3
        '
        'EditWrestlerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.DoCancel
        Me.ClientSize = New System.Drawing.Size(421, 208)
        Me.Controls.Add(Me.BirthdayPicker)
        Me.Controls.Add(Me.DoCancel)
        Me.Controls.Add(Me.DoneButton)
        Me.Controls.Add(Me.skill)
        Me.Controls.Add(Me.experience)
        Me.Controls.Add(Me.weight)
        Me.Controls.Add(Me.LastName)
        Me.Controls.Add(Me.FirstName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BirthdayLabel)
        Me.Controls.Add(Me.WeightLabel)
        Me.Controls.Add(Me.LastNameLabel)
        Me.Controls.Add(Me.FirstNameLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "EditWrestlerForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add New Wrestlers To Roster"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents DoCancel As System.Windows.Forms.Button
    Friend WithEvents BirthdayPicker As System.Windows.Forms.DateTimePicker
#End Region 
End Class
