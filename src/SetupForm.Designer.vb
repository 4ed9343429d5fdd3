<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupForm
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
	Public WithEvents OverlapWindow As System.Windows.Forms.TextBox
    Public WithEvents MaxMatchesPerMeet As System.Windows.Forms.TextBox
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents SkillScroll As System.Windows.Forms.HScrollBar
	Public WithEvents ExprScroll As System.Windows.Forms.HScrollBar
	Public WithEvents WeightScroll As System.Windows.Forms.HScrollBar
    Public WithEvents AgeDiff As System.Windows.Forms.TextBox
	Public WithEvents AgeScroll As System.Windows.Forms.HScrollBar
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents SetHomeTeam As System.Windows.Forms.Button
	Public cdlgColor As System.Windows.Forms.ColorDialog
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WMatBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents MatSetupGrid As System.Windows.Forms.DataGridView
    Friend WithEvents OutputDir As System.Windows.Forms.TextBox
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MatNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinExperienceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxExperienceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents HomeTeamRule As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxExperience As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MinAgeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxAge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoubleBufferCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents XslBrowse As System.Windows.Forms.Button
    Friend WithEvents XslFileNameBox As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OverlapWindow = New System.Windows.Forms.TextBox
        Me.MaxMatchesPerMeet = New System.Windows.Forms.TextBox
        Me.Done = New System.Windows.Forms.Button
        Me.AgeDiff = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SetHomeTeam = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.SkillScroll = New System.Windows.Forms.HScrollBar
        Me.ExprScroll = New System.Windows.Forms.HScrollBar
        Me.WeightScroll = New System.Windows.Forms.HScrollBar
        Me.AgeScroll = New System.Windows.Forms.HScrollBar
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.HomeTeamRule = New System.Windows.Forms.CheckBox
        Me.cdlgColor = New System.Windows.Forms.ColorDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.MatSetupGrid = New System.Windows.Forms.DataGridView
        Me.ColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxExperience = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MaxAge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutputDir = New System.Windows.Forms.TextBox
        Me.Browse = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DoubleBufferCheckbox = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.XslBrowse = New System.Windows.Forms.Button
        Me.XslFileNameBox = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MinAgeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WMatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Frame1.SuspendLayout()
        CType(Me.MatSetupGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.WMatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OverlapWindow
        '
        Me.OverlapWindow.AcceptsReturn = True
        Me.OverlapWindow.BackColor = System.Drawing.SystemColors.Window
        Me.OverlapWindow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OverlapWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverlapWindow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OverlapWindow.Location = New System.Drawing.Point(476, 128)
        Me.OverlapWindow.MaxLength = 0
        Me.OverlapWindow.Name = "OverlapWindow"
        Me.OverlapWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OverlapWindow.Size = New System.Drawing.Size(43, 22)
        Me.OverlapWindow.TabIndex = 46
        Me.OverlapWindow.Text = "Text3"
        Me.ToolTip1.SetToolTip(Me.OverlapWindow, "On ""Mat assignments"" page, highligt any wrestlers with two matches within this nu" & _
                "mber ")
        '
        'MaxMatchesPerMeet
        '
        Me.MaxMatchesPerMeet.AcceptsReturn = True
        Me.MaxMatchesPerMeet.BackColor = System.Drawing.SystemColors.Window
        Me.MaxMatchesPerMeet.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MaxMatchesPerMeet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxMatchesPerMeet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MaxMatchesPerMeet.Location = New System.Drawing.Point(478, 72)
        Me.MaxMatchesPerMeet.MaxLength = 0
        Me.MaxMatchesPerMeet.Name = "MaxMatchesPerMeet"
        Me.MaxMatchesPerMeet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxMatchesPerMeet.Size = New System.Drawing.Size(43, 22)
        Me.MaxMatchesPerMeet.TabIndex = 33
        Me.MaxMatchesPerMeet.Text = "Text3"
        Me.ToolTip1.SetToolTip(Me.MaxMatchesPerMeet, "The most matches any wrestler will be allowed for a single meet")
        '
        'Done
        '
        Me.Done.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Done.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Done.Location = New System.Drawing.Point(596, 580)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(93, 35)
        Me.Done.TabIndex = 0
        Me.Done.Text = "Done"
        Me.ToolTip1.SetToolTip(Me.Done, "Finished setup")
        Me.Done.UseVisualStyleBackColor = False
        '
        'AgeDiff
        '
        Me.AgeDiff.AcceptsReturn = True
        Me.AgeDiff.BackColor = System.Drawing.SystemColors.Window
        Me.AgeDiff.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AgeDiff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgeDiff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AgeDiff.Location = New System.Drawing.Point(114, 215)
        Me.AgeDiff.MaxLength = 0
        Me.AgeDiff.Name = "AgeDiff"
        Me.AgeDiff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgeDiff.Size = New System.Drawing.Size(41, 22)
        Me.AgeDiff.TabIndex = 10
        Me.AgeDiff.Text = "Text3"
        Me.ToolTip1.SetToolTip(Me.AgeDiff, "Don't auto-select any bouts where the difference between the two wrestler's ages " & _
                "is greater than this amount")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(62, 145)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(51, 16)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Skill:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label18, "Relative importance of SKILL in auto-picking matches")
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(22, 116)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(93, 19)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Experience:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Relative importance of EXPERIENCE in auto-picking matches")
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(17, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(96, 20)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Weight:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label15, "Relative importance of WEIGHT in auto-picking matches")
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(78, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(37, 16)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Age:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label12, "Relative importance of AGE in auto-picking matches")
        '
        'SetHomeTeam
        '
        Me.SetHomeTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.SetHomeTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetHomeTeam.Location = New System.Drawing.Point(465, 580)
        Me.SetHomeTeam.Name = "SetHomeTeam"
        Me.SetHomeTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetHomeTeam.Size = New System.Drawing.Size(118, 35)
        Me.SetHomeTeam.TabIndex = 6
        Me.SetHomeTeam.Text = "Set Home Team"
        Me.ToolTip1.SetToolTip(Me.SetHomeTeam, "Change the file name, etc. for the HOME team")
        Me.SetHomeTeam.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.SkillScroll)
        Me.Frame1.Controls.Add(Me.ExprScroll)
        Me.Frame1.Controls.Add(Me.WeightScroll)
        Me.Frame1.Controls.Add(Me.AgeDiff)
        Me.Frame1.Controls.Add(Me.AgeScroll)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.Label18)
        Me.Frame1.Controls.Add(Me.Label16)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(22, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(323, 264)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Automatic Pairing Settings"
        Me.ToolTip1.SetToolTip(Me.Frame1, "Determines the way automatically generated bouts are paired")
        '
        'SkillScroll
        '
        Me.SkillScroll.Cursor = System.Windows.Forms.Cursors.Default
        Me.SkillScroll.LargeChange = 1
        Me.SkillScroll.Location = New System.Drawing.Point(131, 141)
        Me.SkillScroll.Maximum = 32767
        Me.SkillScroll.Name = "SkillScroll"
        Me.SkillScroll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SkillScroll.Size = New System.Drawing.Size(125, 20)
        Me.SkillScroll.TabIndex = 40
        Me.SkillScroll.TabStop = True
        '
        'ExprScroll
        '
        Me.ExprScroll.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExprScroll.LargeChange = 1
        Me.ExprScroll.Location = New System.Drawing.Point(131, 115)
        Me.ExprScroll.Maximum = 32767
        Me.ExprScroll.Name = "ExprScroll"
        Me.ExprScroll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExprScroll.Size = New System.Drawing.Size(125, 20)
        Me.ExprScroll.TabIndex = 38
        Me.ExprScroll.TabStop = True
        '
        'WeightScroll
        '
        Me.WeightScroll.Cursor = System.Windows.Forms.Cursors.Default
        Me.WeightScroll.LargeChange = 1
        Me.WeightScroll.Location = New System.Drawing.Point(132, 87)
        Me.WeightScroll.Maximum = 32767
        Me.WeightScroll.Name = "WeightScroll"
        Me.WeightScroll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WeightScroll.Size = New System.Drawing.Size(125, 20)
        Me.WeightScroll.TabIndex = 36
        Me.WeightScroll.TabStop = True
        '
        'AgeScroll
        '
        Me.AgeScroll.LargeChange = 1
        Me.AgeScroll.Location = New System.Drawing.Point(132, 63)
        Me.AgeScroll.Maximum = 32767
        Me.AgeScroll.Name = "AgeScroll"
        Me.AgeScroll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgeScroll.Size = New System.Drawing.Size(125, 19)
        Me.AgeScroll.TabIndex = 2
        Me.AgeScroll.TabStop = True
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(216, 171)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(41, 19)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Max"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(129, 171)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(38, 19)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Min"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(174, 215)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(68, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "year(s)"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(280, 33)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Limit automatically selected bouts to an age difference of:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(277, 27)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Relative Importance for automatic pairing:"
        '
        'HomeTeamRule
        '
        Me.HomeTeamRule.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeTeamRule.Location = New System.Drawing.Point(369, 169)
        Me.HomeTeamRule.Name = "HomeTeamRule"
        Me.HomeTeamRule.Size = New System.Drawing.Size(343, 47)
        Me.HomeTeamRule.TabIndex = 54
        Me.HomeTeamRule.Text = "Assign Home Team wrestlers' matches so they are all on the same mat"
        Me.ToolTip1.SetToolTip(Me.HomeTeamRule, "This helps recruit table helpers so their child's matches are on their mat")
        Me.HomeTeamRule.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(525, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "matches"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(366, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(346, 40)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Flag as conflict if same wrestler has two matches within"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(525, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(117, 16)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "matches per meet"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(366, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(125, 19)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Limit wrestlers to"
        '
        'MatSetupGrid
        '
        Me.MatSetupGrid.AllowUserToAddRows = False
        Me.MatSetupGrid.AllowUserToDeleteRows = False
        Me.MatSetupGrid.AllowUserToResizeRows = False
        Me.MatSetupGrid.AutoGenerateColumns = False
        Me.MatSetupGrid.CausesValidation = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MatSetupGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.MatSetupGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MatSetupGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.ColorDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn2, Me.MaxExperience, Me.MinAgeDataGridViewTextBoxColumn, Me.MaxAge})
        Me.MatSetupGrid.DataSource = Me.WMatBindingSource
        Me.MatSetupGrid.Location = New System.Drawing.Point(36, 21)
        Me.MatSetupGrid.Name = "MatSetupGrid"
        Me.MatSetupGrid.RowHeadersVisible = False
        Me.MatSetupGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MatSetupGrid.Size = New System.Drawing.Size(534, 172)
        Me.MatSetupGrid.TabIndex = 49
        '
        'ColorDataGridViewTextBoxColumn
        '
        Me.ColorDataGridViewTextBoxColumn.HeaderText = "Color"
        Me.ColorDataGridViewTextBoxColumn.Name = "ColorDataGridViewTextBoxColumn"
        Me.ColorDataGridViewTextBoxColumn.ReadOnly = True
        Me.ColorDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColorDataGridViewTextBoxColumn.Width = 50
        '
        'MaxExperience
        '
        Me.MaxExperience.DataPropertyName = "MaxExperience"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.MaxExperience.DefaultCellStyle = DataGridViewCellStyle2
        Me.MaxExperience.HeaderText = "Maximum Experience"
        Me.MaxExperience.Name = "MaxExperience"
        '
        'MaxAge
        '
        Me.MaxAge.DataPropertyName = "MaxAge"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.MaxAge.DefaultCellStyle = DataGridViewCellStyle3
        Me.MaxAge.HeaderText = "Maximum Age"
        Me.MaxAge.Name = "MaxAge"
        '
        'OutputDir
        '
        Me.OutputDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputDir.Location = New System.Drawing.Point(201, 298)
        Me.OutputDir.Name = "OutputDir"
        Me.OutputDir.Size = New System.Drawing.Size(407, 22)
        Me.OutputDir.TabIndex = 50
        '
        'Browse
        '
        Me.Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browse.Location = New System.Drawing.Point(614, 294)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(75, 30)
        Me.Browse.TabIndex = 51
        Me.Browse.Text = "Browse"
        Me.Browse.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 284)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 46)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Default Folder For Meet files:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MatSetupGrid)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(65, 371)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 203)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mat Setup"
        '
        'DoubleBufferCheckbox
        '
        Me.DoubleBufferCheckbox.AutoSize = True
        Me.DoubleBufferCheckbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoubleBufferCheckbox.Location = New System.Drawing.Point(369, 231)
        Me.DoubleBufferCheckbox.Name = "DoubleBufferCheckbox"
        Me.DoubleBufferCheckbox.Size = New System.Drawing.Size(164, 20)
        Me.DoubleBufferCheckbox.TabIndex = 55
        Me.DoubleBufferCheckbox.Text = "Reduce Screen Flicker"
        Me.DoubleBufferCheckbox.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(44, 329)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 32)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Pairings XSL file:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XslBrowse
        '
        Me.XslBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XslBrowse.Location = New System.Drawing.Point(614, 329)
        Me.XslBrowse.Name = "XslBrowse"
        Me.XslBrowse.Size = New System.Drawing.Size(75, 30)
        Me.XslBrowse.TabIndex = 57
        Me.XslBrowse.Text = "Browse"
        Me.XslBrowse.UseVisualStyleBackColor = True
        '
        'XslFileNameBox
        '
        Me.XslFileNameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XslFileNameBox.Location = New System.Drawing.Point(201, 334)
        Me.XslFileNameBox.Name = "XslFileNameBox"
        Me.XslFileNameBox.Size = New System.Drawing.Size(407, 22)
        Me.XslFileNameBox.TabIndex = 56
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "MatNumber"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Mat #"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "MinExperience"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Minimum Experience"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'MinAgeDataGridViewTextBoxColumn
        '
        Me.MinAgeDataGridViewTextBoxColumn.DataPropertyName = "MinAge"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.MinAgeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.MinAgeDataGridViewTextBoxColumn.HeaderText = "Minimum Age"
        Me.MinAgeDataGridViewTextBoxColumn.Name = "MinAgeDataGridViewTextBoxColumn"
        '
        'WMatBindingSource
        '
        Me.WMatBindingSource.DataSource = GetType(Pairings.WMat)
        '
        'SetupForm
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(717, 622)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.XslBrowse)
        Me.Controls.Add(Me.XslFileNameBox)
        Me.Controls.Add(Me.DoubleBufferCheckbox)
        Me.Controls.Add(Me.HomeTeamRule)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Browse)
        Me.Controls.Add(Me.OutputDir)
        Me.Controls.Add(Me.OverlapWindow)
        Me.Controls.Add(Me.MaxMatchesPerMeet)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.SetHomeTeam)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "SetupForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set Up Pairings Program"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.MatSetupGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.WMatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
