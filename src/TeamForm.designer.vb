<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TeamForm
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
	Public WithEvents RosterFile As System.Windows.Forms.TextBox
	Public WithEvents findFile As System.Windows.Forms.Button
	Public WithEvents TeamColor As System.Windows.Forms.Button
	Public WithEvents symbol As System.Windows.Forms.TextBox
	Public WithEvents LongName As System.Windows.Forms.TextBox
	Public WithEvents Cancel As System.Windows.Forms.Button
	Public WithEvents ok As System.Windows.Forms.Button
	Public WithEvents tSymbol As System.Windows.Forms.Label
	Public WithEvents tName As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TeamForm))
        Me.RosterFile = New System.Windows.Forms.TextBox()
        Me.findFile = New System.Windows.Forms.Button()
        Me.TeamColor = New System.Windows.Forms.Button()
        Me.symbol = New System.Windows.Forms.TextBox()
        Me.LongName = New System.Windows.Forms.TextBox()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.ok = New System.Windows.Forms.Button()
        Me.tSymbol = New System.Windows.Forms.Label()
        Me.tName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'RosterFile
        '
        Me.RosterFile.AcceptsReturn = True
        Me.RosterFile.BackColor = System.Drawing.SystemColors.Window
        Me.RosterFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RosterFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RosterFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RosterFile.Location = New System.Drawing.Point(161, 97)
        Me.RosterFile.Margin = New System.Windows.Forms.Padding(4)
        Me.RosterFile.MaxLength = 0
        Me.RosterFile.Name = "RosterFile"
        Me.RosterFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RosterFile.Size = New System.Drawing.Size(456, 22)
        Me.RosterFile.TabIndex = 3
        '
        'findFile
        '
        Me.findFile.BackColor = System.Drawing.SystemColors.Control
        Me.findFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.findFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.findFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.findFile.Location = New System.Drawing.Point(637, 90)
        Me.findFile.Margin = New System.Windows.Forms.Padding(4)
        Me.findFile.Name = "findFile"
        Me.findFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.findFile.Size = New System.Drawing.Size(97, 36)
        Me.findFile.TabIndex = 4
        Me.findFile.Text = "Browse"
        Me.findFile.UseVisualStyleBackColor = True
        '
        'TeamColor
        '
        Me.TeamColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TeamColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.TeamColor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TeamColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TeamColor.Location = New System.Drawing.Point(391, 48)
        Me.TeamColor.Margin = New System.Windows.Forms.Padding(4)
        Me.TeamColor.Name = "TeamColor"
        Me.TeamColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TeamColor.Size = New System.Drawing.Size(32, 30)
        Me.TeamColor.TabIndex = 2
        Me.TeamColor.UseVisualStyleBackColor = False
        '
        'symbol
        '
        Me.symbol.AcceptsReturn = True
        Me.symbol.BackColor = System.Drawing.SystemColors.Window
        Me.symbol.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.symbol.ForeColor = System.Drawing.SystemColors.WindowText
        Me.symbol.Location = New System.Drawing.Point(161, 50)
        Me.symbol.Margin = New System.Windows.Forms.Padding(4)
        Me.symbol.MaxLength = 0
        Me.symbol.Name = "symbol"
        Me.symbol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.symbol.Size = New System.Drawing.Size(75, 22)
        Me.symbol.TabIndex = 1
        '
        'LongName
        '
        Me.LongName.AcceptsReturn = True
        Me.LongName.BackColor = System.Drawing.SystemColors.Window
        Me.LongName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LongName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LongName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LongName.Location = New System.Drawing.Point(161, 18)
        Me.LongName.Margin = New System.Windows.Forms.Padding(4)
        Me.LongName.MaxLength = 0
        Me.LongName.Name = "LongName"
        Me.LongName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LongName.Size = New System.Drawing.Size(456, 22)
        Me.LongName.TabIndex = 0
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel.CausesValidation = False
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(626, 154)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancel.Size = New System.Drawing.Size(108, 33)
        Me.Cancel.TabIndex = 6
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'ok
        '
        Me.ok.BackColor = System.Drawing.SystemColors.Control
        Me.ok.Cursor = System.Windows.Forms.Cursors.Default
        Me.ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ok.Location = New System.Drawing.Point(509, 154)
        Me.ok.Margin = New System.Windows.Forms.Padding(4)
        Me.ok.Name = "ok"
        Me.ok.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ok.Size = New System.Drawing.Size(108, 33)
        Me.ok.TabIndex = 7
        Me.ok.Text = "OK"
        Me.ok.UseVisualStyleBackColor = False
        '
        'tSymbol
        '
        Me.tSymbol.BackColor = System.Drawing.SystemColors.Control
        Me.tSymbol.Cursor = System.Windows.Forms.Cursors.Default
        Me.tSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tSymbol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tSymbol.Location = New System.Drawing.Point(16, 54)
        Me.tSymbol.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tSymbol.Name = "tSymbol"
        Me.tSymbol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tSymbol.Size = New System.Drawing.Size(137, 23)
        Me.tSymbol.TabIndex = 9
        Me.tSymbol.Text = "Team Symbol:"
        Me.tSymbol.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tName
        '
        Me.tName.BackColor = System.Drawing.SystemColors.Control
        Me.tName.Cursor = System.Windows.Forms.Cursors.Default
        Me.tName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tName.Location = New System.Drawing.Point(16, 22)
        Me.tName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tName.Name = "tName"
        Me.tName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tName.Size = New System.Drawing.Size(137, 23)
        Me.tName.TabIndex = 8
        Me.tName.Text = "Team Name:"
        Me.tName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(19, 100)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(134, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Import roster from file:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(245, 54)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(137, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Team Color:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TeamForm
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(753, 207)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RosterFile)
        Me.Controls.Add(Me.findFile)
        Me.Controls.Add(Me.TeamColor)
        Me.Controls.Add(Me.symbol)
        Me.Controls.Add(Me.LongName)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.tSymbol)
        Me.Controls.Add(Me.tName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "TeamForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Team information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
#End Region
End Class
