<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCostData
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		AddHandler chkUseFEA.CheckedChanged, AddressOf chkUseFEA_CheckedChanged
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
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _txtCost_17 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_17 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_16 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_16 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_15 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_15 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_14 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_14 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_13 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_13 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_12 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_12 As System.Windows.Forms.TextBox
	Public WithEvents _Label4_12 As System.Windows.Forms.Label
	Public WithEvents _Label4_11 As System.Windows.Forms.Label
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents _txtCost_11 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_11 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_10 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_10 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_6 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_6 As System.Windows.Forms.TextBox
	Public WithEvents _Label4_10 As System.Windows.Forms.Label
	Public WithEvents _Label4_9 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents _txtCost_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtCost_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtThickness_0 As System.Windows.Forms.TextBox
	Public WithEvents _Label4_8 As System.Windows.Forms.Label
	Public WithEvents _Label4_7 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblPipe As System.Windows.Forms.Label
	Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents txtCost As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtThickness As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me._txtCost_17 = New System.Windows.Forms.TextBox()
        Me._txtThickness_17 = New System.Windows.Forms.TextBox()
        Me._txtCost_16 = New System.Windows.Forms.TextBox()
        Me._txtThickness_16 = New System.Windows.Forms.TextBox()
        Me._txtCost_15 = New System.Windows.Forms.TextBox()
        Me._txtThickness_15 = New System.Windows.Forms.TextBox()
        Me._txtCost_14 = New System.Windows.Forms.TextBox()
        Me._txtThickness_14 = New System.Windows.Forms.TextBox()
        Me._txtCost_13 = New System.Windows.Forms.TextBox()
        Me._txtThickness_13 = New System.Windows.Forms.TextBox()
        Me._txtCost_12 = New System.Windows.Forms.TextBox()
        Me._txtThickness_12 = New System.Windows.Forms.TextBox()
        Me._Label4_12 = New System.Windows.Forms.Label()
        Me._Label4_11 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._txtCost_11 = New System.Windows.Forms.TextBox()
        Me._txtThickness_11 = New System.Windows.Forms.TextBox()
        Me._txtCost_10 = New System.Windows.Forms.TextBox()
        Me._txtThickness_10 = New System.Windows.Forms.TextBox()
        Me._txtCost_9 = New System.Windows.Forms.TextBox()
        Me._txtThickness_9 = New System.Windows.Forms.TextBox()
        Me._txtCost_8 = New System.Windows.Forms.TextBox()
        Me._txtThickness_8 = New System.Windows.Forms.TextBox()
        Me._txtCost_7 = New System.Windows.Forms.TextBox()
        Me._txtThickness_7 = New System.Windows.Forms.TextBox()
        Me._txtCost_6 = New System.Windows.Forms.TextBox()
        Me._txtThickness_6 = New System.Windows.Forms.TextBox()
        Me._Label4_10 = New System.Windows.Forms.Label()
        Me._Label4_9 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me._txtCost_5 = New System.Windows.Forms.TextBox()
        Me._txtCost_4 = New System.Windows.Forms.TextBox()
        Me._txtCost_3 = New System.Windows.Forms.TextBox()
        Me._txtCost_2 = New System.Windows.Forms.TextBox()
        Me._txtCost_1 = New System.Windows.Forms.TextBox()
        Me._txtCost_0 = New System.Windows.Forms.TextBox()
        Me._txtThickness_5 = New System.Windows.Forms.TextBox()
        Me._txtThickness_4 = New System.Windows.Forms.TextBox()
        Me._txtThickness_3 = New System.Windows.Forms.TextBox()
        Me._txtThickness_2 = New System.Windows.Forms.TextBox()
        Me._txtThickness_1 = New System.Windows.Forms.TextBox()
        Me._txtThickness_0 = New System.Windows.Forms.TextBox()
        Me._Label4_8 = New System.Windows.Forms.Label()
        Me._Label4_7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPipe = New System.Windows.Forms.Label()
        Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txtCost = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.txtThickness = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.chkUseFEA = New System.Windows.Forms.CheckBox()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(408, 240)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(89, 25)
        Me.cmdSave.TabIndex = 48
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(312, 240)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
        Me.cmdCancel.TabIndex = 47
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Frame7.Controls.Add(Me._txtCost_17)
        Me.Frame7.Controls.Add(Me._txtThickness_17)
        Me.Frame7.Controls.Add(Me._txtCost_16)
        Me.Frame7.Controls.Add(Me._txtThickness_16)
        Me.Frame7.Controls.Add(Me._txtCost_15)
        Me.Frame7.Controls.Add(Me._txtThickness_15)
        Me.Frame7.Controls.Add(Me._txtCost_14)
        Me.Frame7.Controls.Add(Me._txtThickness_14)
        Me.Frame7.Controls.Add(Me._txtCost_13)
        Me.Frame7.Controls.Add(Me._txtThickness_13)
        Me.Frame7.Controls.Add(Me._txtCost_12)
        Me.Frame7.Controls.Add(Me._txtThickness_12)
        Me.Frame7.Controls.Add(Me._Label4_12)
        Me.Frame7.Controls.Add(Me._Label4_11)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(336, 36)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(165, 193)
        Me.Frame7.TabIndex = 30
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Triple Layer"
        '
        '_txtCost_17
        '
        Me._txtCost_17.AcceptsReturn = True
        Me._txtCost_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_17, CType(17, Short))
        Me._txtCost_17.Location = New System.Drawing.Point(92, 160)
        Me._txtCost_17.MaxLength = 0
        Me._txtCost_17.Name = "_txtCost_17"
        Me._txtCost_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_17.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_17.TabIndex = 42
        Me._txtCost_17.Text = "0.00"
        Me._txtCost_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_17
        '
        Me._txtThickness_17.AcceptsReturn = True
        Me._txtThickness_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_17, CType(17, Short))
        Me._txtThickness_17.Location = New System.Drawing.Point(20, 160)
        Me._txtThickness_17.MaxLength = 0
        Me._txtThickness_17.Name = "_txtThickness_17"
        Me._txtThickness_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_17.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_17.TabIndex = 41
        Me._txtThickness_17.Text = "0"
        Me._txtThickness_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_16
        '
        Me._txtCost_16.AcceptsReturn = True
        Me._txtCost_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_16, CType(16, Short))
        Me._txtCost_16.Location = New System.Drawing.Point(92, 136)
        Me._txtCost_16.MaxLength = 0
        Me._txtCost_16.Name = "_txtCost_16"
        Me._txtCost_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_16.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_16.TabIndex = 40
        Me._txtCost_16.Text = "0.00"
        Me._txtCost_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_16
        '
        Me._txtThickness_16.AcceptsReturn = True
        Me._txtThickness_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_16, CType(16, Short))
        Me._txtThickness_16.Location = New System.Drawing.Point(20, 136)
        Me._txtThickness_16.MaxLength = 0
        Me._txtThickness_16.Name = "_txtThickness_16"
        Me._txtThickness_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_16.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_16.TabIndex = 39
        Me._txtThickness_16.Text = "10"
        Me._txtThickness_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_15
        '
        Me._txtCost_15.AcceptsReturn = True
        Me._txtCost_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_15, CType(15, Short))
        Me._txtCost_15.Location = New System.Drawing.Point(92, 112)
        Me._txtCost_15.MaxLength = 0
        Me._txtCost_15.Name = "_txtCost_15"
        Me._txtCost_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_15.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_15.TabIndex = 38
        Me._txtCost_15.Text = "0.00"
        Me._txtCost_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_15
        '
        Me._txtThickness_15.AcceptsReturn = True
        Me._txtThickness_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_15, CType(15, Short))
        Me._txtThickness_15.Location = New System.Drawing.Point(20, 112)
        Me._txtThickness_15.MaxLength = 0
        Me._txtThickness_15.Name = "_txtThickness_15"
        Me._txtThickness_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_15.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_15.TabIndex = 37
        Me._txtThickness_15.Text = "9"
        Me._txtThickness_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_14
        '
        Me._txtCost_14.AcceptsReturn = True
        Me._txtCost_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_14, CType(14, Short))
        Me._txtCost_14.Location = New System.Drawing.Point(92, 88)
        Me._txtCost_14.MaxLength = 0
        Me._txtCost_14.Name = "_txtCost_14"
        Me._txtCost_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_14.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_14.TabIndex = 36
        Me._txtCost_14.Text = "0.00"
        Me._txtCost_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_14
        '
        Me._txtThickness_14.AcceptsReturn = True
        Me._txtThickness_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_14, CType(14, Short))
        Me._txtThickness_14.Location = New System.Drawing.Point(20, 88)
        Me._txtThickness_14.MaxLength = 0
        Me._txtThickness_14.Name = "_txtThickness_14"
        Me._txtThickness_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_14.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_14.TabIndex = 35
        Me._txtThickness_14.Text = "8"
        Me._txtThickness_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_13
        '
        Me._txtCost_13.AcceptsReturn = True
        Me._txtCost_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_13, CType(13, Short))
        Me._txtCost_13.Location = New System.Drawing.Point(92, 64)
        Me._txtCost_13.MaxLength = 0
        Me._txtCost_13.Name = "_txtCost_13"
        Me._txtCost_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_13.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_13.TabIndex = 34
        Me._txtCost_13.Text = "0.00"
        Me._txtCost_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_13
        '
        Me._txtThickness_13.AcceptsReturn = True
        Me._txtThickness_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_13, CType(13, Short))
        Me._txtThickness_13.Location = New System.Drawing.Point(20, 64)
        Me._txtThickness_13.MaxLength = 0
        Me._txtThickness_13.Name = "_txtThickness_13"
        Me._txtThickness_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_13.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_13.TabIndex = 33
        Me._txtThickness_13.Text = "7"
        Me._txtThickness_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_12
        '
        Me._txtCost_12.AcceptsReturn = True
        Me._txtCost_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_12, CType(12, Short))
        Me._txtCost_12.Location = New System.Drawing.Point(92, 40)
        Me._txtCost_12.MaxLength = 0
        Me._txtCost_12.Name = "_txtCost_12"
        Me._txtCost_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_12.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_12.TabIndex = 32
        Me._txtCost_12.Text = "0.00"
        Me._txtCost_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_12
        '
        Me._txtThickness_12.AcceptsReturn = True
        Me._txtThickness_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_12, CType(12, Short))
        Me._txtThickness_12.Location = New System.Drawing.Point(20, 40)
        Me._txtThickness_12.MaxLength = 0
        Me._txtThickness_12.Name = "_txtThickness_12"
        Me._txtThickness_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_12.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_12.TabIndex = 31
        Me._txtThickness_12.Text = "6"
        Me._txtThickness_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label4_12
        '
        Me._Label4_12.BackColor = System.Drawing.Color.Transparent
        Me._Label4_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_12, CType(12, Short))
        Me._Label4_12.Location = New System.Drawing.Point(88, 20)
        Me._Label4_12.Name = "_Label4_12"
        Me._Label4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_12.Size = New System.Drawing.Size(57, 17)
        Me._Label4_12.TabIndex = 44
        Me._Label4_12.Text = "Cost"
        Me._Label4_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label4_11
        '
        Me._Label4_11.BackColor = System.Drawing.Color.Transparent
        Me._Label4_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_11, CType(11, Short))
        Me._Label4_11.Location = New System.Drawing.Point(16, 20)
        Me._Label4_11.Name = "_Label4_11"
        Me._Label4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_11.Size = New System.Drawing.Size(57, 17)
        Me._Label4_11.TabIndex = 43
        Me._Label4_11.Text = "Thick"
        Me._Label4_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Frame6.Controls.Add(Me._txtCost_11)
        Me.Frame6.Controls.Add(Me._txtThickness_11)
        Me.Frame6.Controls.Add(Me._txtCost_10)
        Me.Frame6.Controls.Add(Me._txtThickness_10)
        Me.Frame6.Controls.Add(Me._txtCost_9)
        Me.Frame6.Controls.Add(Me._txtThickness_9)
        Me.Frame6.Controls.Add(Me._txtCost_8)
        Me.Frame6.Controls.Add(Me._txtThickness_8)
        Me.Frame6.Controls.Add(Me._txtCost_7)
        Me.Frame6.Controls.Add(Me._txtThickness_7)
        Me.Frame6.Controls.Add(Me._txtCost_6)
        Me.Frame6.Controls.Add(Me._txtThickness_6)
        Me.Frame6.Controls.Add(Me._Label4_10)
        Me.Frame6.Controls.Add(Me._Label4_9)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(172, 36)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(165, 193)
        Me.Frame6.TabIndex = 15
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Double Layer"
        '
        '_txtCost_11
        '
        Me._txtCost_11.AcceptsReturn = True
        Me._txtCost_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_11, CType(11, Short))
        Me._txtCost_11.Location = New System.Drawing.Point(92, 160)
        Me._txtCost_11.MaxLength = 0
        Me._txtCost_11.Name = "_txtCost_11"
        Me._txtCost_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_11.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_11.TabIndex = 27
        Me._txtCost_11.Text = "0.00"
        Me._txtCost_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_11
        '
        Me._txtThickness_11.AcceptsReturn = True
        Me._txtThickness_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_11, CType(11, Short))
        Me._txtThickness_11.Location = New System.Drawing.Point(20, 160)
        Me._txtThickness_11.MaxLength = 0
        Me._txtThickness_11.Name = "_txtThickness_11"
        Me._txtThickness_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_11.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_11.TabIndex = 26
        Me._txtThickness_11.Text = "0"
        Me._txtThickness_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_10
        '
        Me._txtCost_10.AcceptsReturn = True
        Me._txtCost_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_10, CType(10, Short))
        Me._txtCost_10.Location = New System.Drawing.Point(92, 136)
        Me._txtCost_10.MaxLength = 0
        Me._txtCost_10.Name = "_txtCost_10"
        Me._txtCost_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_10.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_10.TabIndex = 25
        Me._txtCost_10.Text = "0.00"
        Me._txtCost_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_10
        '
        Me._txtThickness_10.AcceptsReturn = True
        Me._txtThickness_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_10, CType(10, Short))
        Me._txtThickness_10.Location = New System.Drawing.Point(20, 136)
        Me._txtThickness_10.MaxLength = 0
        Me._txtThickness_10.Name = "_txtThickness_10"
        Me._txtThickness_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_10.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_10.TabIndex = 24
        Me._txtThickness_10.Text = "0"
        Me._txtThickness_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_9
        '
        Me._txtCost_9.AcceptsReturn = True
        Me._txtCost_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_9, CType(9, Short))
        Me._txtCost_9.Location = New System.Drawing.Point(92, 112)
        Me._txtCost_9.MaxLength = 0
        Me._txtCost_9.Name = "_txtCost_9"
        Me._txtCost_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_9.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_9.TabIndex = 23
        Me._txtCost_9.Text = "30.48"
        Me._txtCost_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_9
        '
        Me._txtThickness_9.AcceptsReturn = True
        Me._txtThickness_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_9, CType(9, Short))
        Me._txtThickness_9.Location = New System.Drawing.Point(20, 112)
        Me._txtThickness_9.MaxLength = 0
        Me._txtThickness_9.Name = "_txtThickness_9"
        Me._txtThickness_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_9.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_9.TabIndex = 22
        Me._txtThickness_9.Text = "6"
        Me._txtThickness_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_8
        '
        Me._txtCost_8.AcceptsReturn = True
        Me._txtCost_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_8, CType(8, Short))
        Me._txtCost_8.Location = New System.Drawing.Point(92, 88)
        Me._txtCost_8.MaxLength = 0
        Me._txtCost_8.Name = "_txtCost_8"
        Me._txtCost_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_8.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_8.TabIndex = 21
        Me._txtCost_8.Text = "25.20"
        Me._txtCost_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_8
        '
        Me._txtThickness_8.AcceptsReturn = True
        Me._txtThickness_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_8, CType(8, Short))
        Me._txtThickness_8.Location = New System.Drawing.Point(20, 88)
        Me._txtThickness_8.MaxLength = 0
        Me._txtThickness_8.Name = "_txtThickness_8"
        Me._txtThickness_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_8.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_8.TabIndex = 20
        Me._txtThickness_8.Text = "5"
        Me._txtThickness_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_7
        '
        Me._txtCost_7.AcceptsReturn = True
        Me._txtCost_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_7, CType(7, Short))
        Me._txtCost_7.Location = New System.Drawing.Point(92, 64)
        Me._txtCost_7.MaxLength = 0
        Me._txtCost_7.Name = "_txtCost_7"
        Me._txtCost_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_7.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_7.TabIndex = 19
        Me._txtCost_7.Text = "19.92"
        Me._txtCost_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_7
        '
        Me._txtThickness_7.AcceptsReturn = True
        Me._txtThickness_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_7, CType(7, Short))
        Me._txtThickness_7.Location = New System.Drawing.Point(20, 64)
        Me._txtThickness_7.MaxLength = 0
        Me._txtThickness_7.Name = "_txtThickness_7"
        Me._txtThickness_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_7.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_7.TabIndex = 18
        Me._txtThickness_7.Text = "4"
        Me._txtThickness_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_6
        '
        Me._txtCost_6.AcceptsReturn = True
        Me._txtCost_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_6, CType(6, Short))
        Me._txtCost_6.Location = New System.Drawing.Point(92, 40)
        Me._txtCost_6.MaxLength = 0
        Me._txtCost_6.Name = "_txtCost_6"
        Me._txtCost_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_6.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_6.TabIndex = 17
        Me._txtCost_6.Text = "14.80"
        Me._txtCost_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_6
        '
        Me._txtThickness_6.AcceptsReturn = True
        Me._txtThickness_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_6, CType(6, Short))
        Me._txtThickness_6.Location = New System.Drawing.Point(20, 40)
        Me._txtThickness_6.MaxLength = 0
        Me._txtThickness_6.Name = "_txtThickness_6"
        Me._txtThickness_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_6.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_6.TabIndex = 16
        Me._txtThickness_6.Text = "3"
        Me._txtThickness_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label4_10
        '
        Me._Label4_10.BackColor = System.Drawing.Color.Transparent
        Me._Label4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_10, CType(10, Short))
        Me._Label4_10.Location = New System.Drawing.Point(88, 20)
        Me._Label4_10.Name = "_Label4_10"
        Me._Label4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_10.Size = New System.Drawing.Size(57, 17)
        Me._Label4_10.TabIndex = 29
        Me._Label4_10.Text = "Cost"
        Me._Label4_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label4_9
        '
        Me._Label4_9.BackColor = System.Drawing.Color.Transparent
        Me._Label4_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_9, CType(9, Short))
        Me._Label4_9.Location = New System.Drawing.Point(16, 20)
        Me._Label4_9.Name = "_Label4_9"
        Me._Label4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_9.Size = New System.Drawing.Size(57, 17)
        Me._Label4_9.TabIndex = 28
        Me._Label4_9.Text = "Thick"
        Me._Label4_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Frame5.Controls.Add(Me._txtCost_5)
        Me.Frame5.Controls.Add(Me._txtCost_4)
        Me.Frame5.Controls.Add(Me._txtCost_3)
        Me.Frame5.Controls.Add(Me._txtCost_2)
        Me.Frame5.Controls.Add(Me._txtCost_1)
        Me.Frame5.Controls.Add(Me._txtCost_0)
        Me.Frame5.Controls.Add(Me._txtThickness_5)
        Me.Frame5.Controls.Add(Me._txtThickness_4)
        Me.Frame5.Controls.Add(Me._txtThickness_3)
        Me.Frame5.Controls.Add(Me._txtThickness_2)
        Me.Frame5.Controls.Add(Me._txtThickness_1)
        Me.Frame5.Controls.Add(Me._txtThickness_0)
        Me.Frame5.Controls.Add(Me._Label4_8)
        Me.Frame5.Controls.Add(Me._Label4_7)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 36)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(165, 193)
        Me.Frame5.TabIndex = 0
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Single Layer"
        '
        '_txtCost_5
        '
        Me._txtCost_5.AcceptsReturn = True
        Me._txtCost_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_5, CType(5, Short))
        Me._txtCost_5.Location = New System.Drawing.Point(92, 160)
        Me._txtCost_5.MaxLength = 0
        Me._txtCost_5.Name = "_txtCost_5"
        Me._txtCost_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_5.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_5.TabIndex = 12
        Me._txtCost_5.Text = "16.63"
        Me._txtCost_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_4
        '
        Me._txtCost_4.AcceptsReturn = True
        Me._txtCost_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_4, CType(4, Short))
        Me._txtCost_4.Location = New System.Drawing.Point(92, 136)
        Me._txtCost_4.MaxLength = 0
        Me._txtCost_4.Name = "_txtCost_4"
        Me._txtCost_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_4.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_4.TabIndex = 11
        Me._txtCost_4.Text = "11.26"
        Me._txtCost_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_3
        '
        Me._txtCost_3.AcceptsReturn = True
        Me._txtCost_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_3, CType(3, Short))
        Me._txtCost_3.Location = New System.Drawing.Point(92, 112)
        Me._txtCost_3.MaxLength = 0
        Me._txtCost_3.Name = "_txtCost_3"
        Me._txtCost_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_3.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_3.TabIndex = 10
        Me._txtCost_3.Text = "10.06"
        Me._txtCost_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_2
        '
        Me._txtCost_2.AcceptsReturn = True
        Me._txtCost_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_2, CType(2, Short))
        Me._txtCost_2.Location = New System.Drawing.Point(92, 88)
        Me._txtCost_2.MaxLength = 0
        Me._txtCost_2.Name = "_txtCost_2"
        Me._txtCost_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_2.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_2.TabIndex = 9
        Me._txtCost_2.Text = "9.12"
        Me._txtCost_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_1
        '
        Me._txtCost_1.AcceptsReturn = True
        Me._txtCost_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_1, CType(1, Short))
        Me._txtCost_1.Location = New System.Drawing.Point(92, 64)
        Me._txtCost_1.MaxLength = 0
        Me._txtCost_1.Name = "_txtCost_1"
        Me._txtCost_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_1.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_1.TabIndex = 8
        Me._txtCost_1.Text = "7.48"
        Me._txtCost_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtCost_0
        '
        Me._txtCost_0.AcceptsReturn = True
        Me._txtCost_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtCost_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCost_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCost_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCost.SetIndex(Me._txtCost_0, CType(0, Short))
        Me._txtCost_0.Location = New System.Drawing.Point(92, 40)
        Me._txtCost_0.MaxLength = 0
        Me._txtCost_0.Name = "_txtCost_0"
        Me._txtCost_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCost_0.Size = New System.Drawing.Size(49, 23)
        Me._txtCost_0.TabIndex = 7
        Me._txtCost_0.Text = "5.98"
        Me._txtCost_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_5
        '
        Me._txtThickness_5.AcceptsReturn = True
        Me._txtThickness_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_5, CType(5, Short))
        Me._txtThickness_5.Location = New System.Drawing.Point(20, 160)
        Me._txtThickness_5.MaxLength = 0
        Me._txtThickness_5.Name = "_txtThickness_5"
        Me._txtThickness_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_5.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_5.TabIndex = 6
        Me._txtThickness_5.Text = "4"
        Me._txtThickness_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_4
        '
        Me._txtThickness_4.AcceptsReturn = True
        Me._txtThickness_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_4, CType(4, Short))
        Me._txtThickness_4.Location = New System.Drawing.Point(20, 136)
        Me._txtThickness_4.MaxLength = 0
        Me._txtThickness_4.Name = "_txtThickness_4"
        Me._txtThickness_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_4.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_4.TabIndex = 5
        Me._txtThickness_4.Text = "3"
        Me._txtThickness_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_3
        '
        Me._txtThickness_3.AcceptsReturn = True
        Me._txtThickness_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_3, CType(3, Short))
        Me._txtThickness_3.Location = New System.Drawing.Point(20, 112)
        Me._txtThickness_3.MaxLength = 0
        Me._txtThickness_3.Name = "_txtThickness_3"
        Me._txtThickness_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_3.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_3.TabIndex = 4
        Me._txtThickness_3.Text = "2.5"
        Me._txtThickness_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_2
        '
        Me._txtThickness_2.AcceptsReturn = True
        Me._txtThickness_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_2, CType(2, Short))
        Me._txtThickness_2.Location = New System.Drawing.Point(20, 88)
        Me._txtThickness_2.MaxLength = 0
        Me._txtThickness_2.Name = "_txtThickness_2"
        Me._txtThickness_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_2.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_2.TabIndex = 3
        Me._txtThickness_2.Text = "2"
        Me._txtThickness_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_1
        '
        Me._txtThickness_1.AcceptsReturn = True
        Me._txtThickness_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_1, CType(1, Short))
        Me._txtThickness_1.Location = New System.Drawing.Point(20, 64)
        Me._txtThickness_1.MaxLength = 0
        Me._txtThickness_1.Name = "_txtThickness_1"
        Me._txtThickness_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_1.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_1.TabIndex = 2
        Me._txtThickness_1.Text = "1.5"
        Me._txtThickness_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtThickness_0
        '
        Me._txtThickness_0.AcceptsReturn = True
        Me._txtThickness_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtThickness_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtThickness_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtThickness_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtThickness.SetIndex(Me._txtThickness_0, CType(0, Short))
        Me._txtThickness_0.Location = New System.Drawing.Point(20, 40)
        Me._txtThickness_0.MaxLength = 0
        Me._txtThickness_0.Name = "_txtThickness_0"
        Me._txtThickness_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtThickness_0.Size = New System.Drawing.Size(49, 23)
        Me._txtThickness_0.TabIndex = 1
        Me._txtThickness_0.Text = "1"
        Me._txtThickness_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label4_8
        '
        Me._Label4_8.BackColor = System.Drawing.Color.Transparent
        Me._Label4_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_8, CType(8, Short))
        Me._Label4_8.Location = New System.Drawing.Point(88, 20)
        Me._Label4_8.Name = "_Label4_8"
        Me._Label4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_8.Size = New System.Drawing.Size(57, 17)
        Me._Label4_8.TabIndex = 14
        Me._Label4_8.Text = "Cost"
        Me._Label4_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label4_7
        '
        Me._Label4_7.BackColor = System.Drawing.Color.Transparent
        Me._Label4_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_7, CType(7, Short))
        Me._Label4_7.Location = New System.Drawing.Point(16, 20)
        Me._Label4_7.Name = "_Label4_7"
        Me._Label4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_7.Size = New System.Drawing.Size(57, 17)
        Me._Label4_7.TabIndex = 13
        Me._Label4_7.Text = "Thick"
        Me._Label4_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(155, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(265, 17)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "1/2"""
        '
        'lblPipe
        '
        Me.lblPipe.BackColor = System.Drawing.Color.Transparent
        Me.lblPipe.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPipe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPipe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me.lblPipe, CType(13, Short))
        Me.lblPipe.Location = New System.Drawing.Point(12, 8)
        Me.lblPipe.Name = "lblPipe"
        Me.lblPipe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPipe.Size = New System.Drawing.Size(137, 25)
        Me.lblPipe.TabIndex = 45
        Me.lblPipe.Text = "Pipe Size: "
        Me.lblPipe.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkUseFEA
        '
        Me.chkUseFEA.AutoSize = True
        Me.chkUseFEA.Checked = True
        Me.chkUseFEA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseFEA.Location = New System.Drawing.Point(10, 237)
        Me.chkUseFEA.Name = "chkUseFEA"
        Me.chkUseFEA.Size = New System.Drawing.Size(151, 20)
        Me.chkUseFEA.TabIndex = 49
        Me.chkUseFEA.Text = "Use FEA Cost Data"
        Me.chkUseFEA.UseVisualStyleBackColor = True
        '
        'frmCostData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(509, 272)
        'Mono sizes a form without a control box as if it had no title bar, which then hides the bottom: grow to fit the controls
        Me.AutoSize = True
        Me.ControlBox = False
        Me.Controls.Add(Me.chkUseFEA)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPipe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCostData"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cost Data"
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThickness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkUseFEA As System.Windows.Forms.CheckBox
#End Region
End Class
