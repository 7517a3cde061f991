<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectSurfaces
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
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents _chkSurface_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_5 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_6 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_7 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_8 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_9 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_10 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_11 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_12 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_13 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_14 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_15 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_16 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_17 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_18 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_19 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_20 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_21 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_22 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_23 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_24 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_25 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_26 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_27 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_28 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSurface_0 As System.Windows.Forms.CheckBox
	Public WithEvents chkSurface As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button
        Me._chkSurface_1 = New System.Windows.Forms.CheckBox
        Me._chkSurface_2 = New System.Windows.Forms.CheckBox
        Me._chkSurface_3 = New System.Windows.Forms.CheckBox
        Me._chkSurface_4 = New System.Windows.Forms.CheckBox
        Me._chkSurface_5 = New System.Windows.Forms.CheckBox
        Me._chkSurface_6 = New System.Windows.Forms.CheckBox
        Me._chkSurface_7 = New System.Windows.Forms.CheckBox
        Me._chkSurface_8 = New System.Windows.Forms.CheckBox
        Me._chkSurface_9 = New System.Windows.Forms.CheckBox
        Me._chkSurface_10 = New System.Windows.Forms.CheckBox
        Me._chkSurface_11 = New System.Windows.Forms.CheckBox
        Me._chkSurface_12 = New System.Windows.Forms.CheckBox
        Me._chkSurface_13 = New System.Windows.Forms.CheckBox
        Me._chkSurface_14 = New System.Windows.Forms.CheckBox
        Me._chkSurface_15 = New System.Windows.Forms.CheckBox
        Me._chkSurface_16 = New System.Windows.Forms.CheckBox
        Me._chkSurface_17 = New System.Windows.Forms.CheckBox
        Me._chkSurface_18 = New System.Windows.Forms.CheckBox
        Me._chkSurface_19 = New System.Windows.Forms.CheckBox
        Me._chkSurface_20 = New System.Windows.Forms.CheckBox
        Me._chkSurface_21 = New System.Windows.Forms.CheckBox
        Me._chkSurface_22 = New System.Windows.Forms.CheckBox
        Me._chkSurface_23 = New System.Windows.Forms.CheckBox
        Me._chkSurface_24 = New System.Windows.Forms.CheckBox
        Me._chkSurface_25 = New System.Windows.Forms.CheckBox
        Me._chkSurface_26 = New System.Windows.Forms.CheckBox
        Me._chkSurface_27 = New System.Windows.Forms.CheckBox
        Me._chkSurface_28 = New System.Windows.Forms.CheckBox
        Me._chkSurface_0 = New System.Windows.Forms.CheckBox
        Me.chkSurface = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        CType(Me.chkSurface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(381, 189)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(117, 29)
        Me.cmdClose.TabIndex = 29
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        '_chkSurface_1
        '
        Me._chkSurface_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_1, CType(1, Short))
        Me._chkSurface_1.Location = New System.Drawing.Point(588, 33)
        Me._chkSurface_1.Name = "_chkSurface_1"
        Me._chkSurface_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_1.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_1.TabIndex = 28
        Me._chkSurface_1.Text = "0.75"""
        Me._chkSurface_1.UseVisualStyleBackColor = False
        '
        '_chkSurface_2
        '
        Me._chkSurface_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_2, CType(2, Short))
        Me._chkSurface_2.Location = New System.Drawing.Point(588, 57)
        Me._chkSurface_2.Name = "_chkSurface_2"
        Me._chkSurface_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_2.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_2.TabIndex = 27
        Me._chkSurface_2.Text = "1"""
        Me._chkSurface_2.UseVisualStyleBackColor = False
        '
        '_chkSurface_3
        '
        Me._chkSurface_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_3, CType(3, Short))
        Me._chkSurface_3.Location = New System.Drawing.Point(588, 81)
        Me._chkSurface_3.Name = "_chkSurface_3"
        Me._chkSurface_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_3.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_3.TabIndex = 26
        Me._chkSurface_3.Text = "1.25"""
        Me._chkSurface_3.UseVisualStyleBackColor = False
        '
        '_chkSurface_4
        '
        Me._chkSurface_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_4, CType(4, Short))
        Me._chkSurface_4.Location = New System.Drawing.Point(588, 105)
        Me._chkSurface_4.Name = "_chkSurface_4"
        Me._chkSurface_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_4.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_4.TabIndex = 25
        Me._chkSurface_4.Text = "1.5"""
        Me._chkSurface_4.UseVisualStyleBackColor = False
        '
        '_chkSurface_5
        '
        Me._chkSurface_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_5, CType(5, Short))
        Me._chkSurface_5.Location = New System.Drawing.Point(588, 129)
        Me._chkSurface_5.Name = "_chkSurface_5"
        Me._chkSurface_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_5.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_5.TabIndex = 24
        Me._chkSurface_5.Text = "2"""
        Me._chkSurface_5.UseVisualStyleBackColor = False
        '
        '_chkSurface_6
        '
        Me._chkSurface_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_6, CType(6, Short))
        Me._chkSurface_6.Location = New System.Drawing.Point(588, 153)
        Me._chkSurface_6.Name = "_chkSurface_6"
        Me._chkSurface_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_6.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_6.TabIndex = 23
        Me._chkSurface_6.Text = "2.5"""
        Me._chkSurface_6.UseVisualStyleBackColor = False
        '
        '_chkSurface_7
        '
        Me._chkSurface_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_7, CType(7, Short))
        Me._chkSurface_7.Location = New System.Drawing.Point(588, 177)
        Me._chkSurface_7.Name = "_chkSurface_7"
        Me._chkSurface_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_7.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_7.TabIndex = 22
        Me._chkSurface_7.Text = "3"""
        Me._chkSurface_7.UseVisualStyleBackColor = False
        '
        '_chkSurface_8
        '
        Me._chkSurface_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_8, CType(8, Short))
        Me._chkSurface_8.Location = New System.Drawing.Point(588, 201)
        Me._chkSurface_8.Name = "_chkSurface_8"
        Me._chkSurface_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_8.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_8.TabIndex = 21
        Me._chkSurface_8.Text = "3.5"""
        Me._chkSurface_8.UseVisualStyleBackColor = False
        '
        '_chkSurface_9
        '
        Me._chkSurface_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_9, CType(9, Short))
        Me._chkSurface_9.Location = New System.Drawing.Point(712, 9)
        Me._chkSurface_9.Name = "_chkSurface_9"
        Me._chkSurface_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_9.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_9.TabIndex = 20
        Me._chkSurface_9.Text = "4"""
        Me._chkSurface_9.UseVisualStyleBackColor = False
        '
        '_chkSurface_10
        '
        Me._chkSurface_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_10, CType(10, Short))
        Me._chkSurface_10.Location = New System.Drawing.Point(712, 33)
        Me._chkSurface_10.Name = "_chkSurface_10"
        Me._chkSurface_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_10.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_10.TabIndex = 19
        Me._chkSurface_10.Text = "4.5"""
        Me._chkSurface_10.UseVisualStyleBackColor = False
        '
        '_chkSurface_11
        '
        Me._chkSurface_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_11, CType(11, Short))
        Me._chkSurface_11.Location = New System.Drawing.Point(712, 57)
        Me._chkSurface_11.Name = "_chkSurface_11"
        Me._chkSurface_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_11.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_11.TabIndex = 18
        Me._chkSurface_11.Text = "5"""
        Me._chkSurface_11.UseVisualStyleBackColor = False
        '
        '_chkSurface_12
        '
        Me._chkSurface_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_12, CType(12, Short))
        Me._chkSurface_12.Location = New System.Drawing.Point(712, 81)
        Me._chkSurface_12.Name = "_chkSurface_12"
        Me._chkSurface_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_12.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_12.TabIndex = 17
        Me._chkSurface_12.Text = "6"""
        Me._chkSurface_12.UseVisualStyleBackColor = False
        '
        '_chkSurface_13
        '
        Me._chkSurface_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_13, CType(13, Short))
        Me._chkSurface_13.Location = New System.Drawing.Point(712, 105)
        Me._chkSurface_13.Name = "_chkSurface_13"
        Me._chkSurface_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_13.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_13.TabIndex = 16
        Me._chkSurface_13.Text = "7"""
        Me._chkSurface_13.UseVisualStyleBackColor = False
        '
        '_chkSurface_14
        '
        Me._chkSurface_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_14, CType(14, Short))
        Me._chkSurface_14.Location = New System.Drawing.Point(712, 129)
        Me._chkSurface_14.Name = "_chkSurface_14"
        Me._chkSurface_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_14.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_14.TabIndex = 15
        Me._chkSurface_14.Text = "8"""
        Me._chkSurface_14.UseVisualStyleBackColor = False
        '
        '_chkSurface_15
        '
        Me._chkSurface_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_15, CType(15, Short))
        Me._chkSurface_15.Location = New System.Drawing.Point(712, 153)
        Me._chkSurface_15.Name = "_chkSurface_15"
        Me._chkSurface_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_15.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_15.TabIndex = 14
        Me._chkSurface_15.Text = "9"""
        Me._chkSurface_15.UseVisualStyleBackColor = False
        '
        '_chkSurface_16
        '
        Me._chkSurface_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_16, CType(16, Short))
        Me._chkSurface_16.Location = New System.Drawing.Point(712, 177)
        Me._chkSurface_16.Name = "_chkSurface_16"
        Me._chkSurface_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_16.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_16.TabIndex = 13
        Me._chkSurface_16.Text = "10"""
        Me._chkSurface_16.UseVisualStyleBackColor = False
        '
        '_chkSurface_17
        '
        Me._chkSurface_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_17, CType(17, Short))
        Me._chkSurface_17.Location = New System.Drawing.Point(712, 201)
        Me._chkSurface_17.Name = "_chkSurface_17"
        Me._chkSurface_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_17.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_17.TabIndex = 12
        Me._chkSurface_17.Text = "12"""
        Me._chkSurface_17.UseVisualStyleBackColor = False
        '
        '_chkSurface_18
        '
        Me._chkSurface_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_18, CType(18, Short))
        Me._chkSurface_18.Location = New System.Drawing.Point(836, 9)
        Me._chkSurface_18.Name = "_chkSurface_18"
        Me._chkSurface_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_18.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_18.TabIndex = 11
        Me._chkSurface_18.Text = "14"""
        Me._chkSurface_18.UseVisualStyleBackColor = False
        '
        '_chkSurface_19
        '
        Me._chkSurface_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_19, CType(19, Short))
        Me._chkSurface_19.Location = New System.Drawing.Point(836, 33)
        Me._chkSurface_19.Name = "_chkSurface_19"
        Me._chkSurface_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_19.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_19.TabIndex = 10
        Me._chkSurface_19.Text = "16"""
        Me._chkSurface_19.UseVisualStyleBackColor = False
        '
        '_chkSurface_20
        '
        Me._chkSurface_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_20, CType(20, Short))
        Me._chkSurface_20.Location = New System.Drawing.Point(836, 57)
        Me._chkSurface_20.Name = "_chkSurface_20"
        Me._chkSurface_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_20.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_20.TabIndex = 9
        Me._chkSurface_20.Text = "18"""
        Me._chkSurface_20.UseVisualStyleBackColor = False
        '
        '_chkSurface_21
        '
        Me._chkSurface_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_21, CType(21, Short))
        Me._chkSurface_21.Location = New System.Drawing.Point(836, 81)
        Me._chkSurface_21.Name = "_chkSurface_21"
        Me._chkSurface_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_21.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_21.TabIndex = 8
        Me._chkSurface_21.Text = "20"""
        Me._chkSurface_21.UseVisualStyleBackColor = False
        '
        '_chkSurface_22
        '
        Me._chkSurface_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_22, CType(22, Short))
        Me._chkSurface_22.Location = New System.Drawing.Point(836, 105)
        Me._chkSurface_22.Name = "_chkSurface_22"
        Me._chkSurface_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_22.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_22.TabIndex = 7
        Me._chkSurface_22.Text = "24"""
        Me._chkSurface_22.UseVisualStyleBackColor = False
        '
        '_chkSurface_23
        '
        Me._chkSurface_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_23, CType(23, Short))
        Me._chkSurface_23.Location = New System.Drawing.Point(836, 129)
        Me._chkSurface_23.Name = "_chkSurface_23"
        Me._chkSurface_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_23.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_23.TabIndex = 6
        Me._chkSurface_23.Text = "30"""
        Me._chkSurface_23.UseVisualStyleBackColor = False
        '
        '_chkSurface_24
        '
        Me._chkSurface_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_24, CType(24, Short))
        Me._chkSurface_24.Location = New System.Drawing.Point(836, 153)
        Me._chkSurface_24.Name = "_chkSurface_24"
        Me._chkSurface_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_24.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_24.TabIndex = 5
        Me._chkSurface_24.Text = "36"""
        Me._chkSurface_24.UseVisualStyleBackColor = False
        '
        '_chkSurface_25
        '
        Me._chkSurface_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_25, CType(25, Short))
        Me._chkSurface_25.Location = New System.Drawing.Point(836, 177)
        Me._chkSurface_25.Name = "_chkSurface_25"
        Me._chkSurface_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_25.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_25.TabIndex = 4
        Me._chkSurface_25.Text = "48"""
        Me._chkSurface_25.UseVisualStyleBackColor = False
        '
        '_chkSurface_26
        '
        Me._chkSurface_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_26, CType(26, Short))
        Me._chkSurface_26.Location = New System.Drawing.Point(960, 9)
        Me._chkSurface_26.Name = "_chkSurface_26"
        Me._chkSurface_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_26.Size = New System.Drawing.Size(133, 17)
        Me._chkSurface_26.TabIndex = 3
        Me._chkSurface_26.Text = "Vertical Flat Surface"
        Me._chkSurface_26.UseVisualStyleBackColor = False
        '
        '_chkSurface_27
        '
        Me._chkSurface_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_27, CType(27, Short))
        Me._chkSurface_27.Location = New System.Drawing.Point(960, 33)
        Me._chkSurface_27.Name = "_chkSurface_27"
        Me._chkSurface_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_27.Size = New System.Drawing.Size(158, 18)
        Me._chkSurface_27.TabIndex = 2
        Me._chkSurface_27.Text = "Top of Tank or Duct"
        Me._chkSurface_27.UseVisualStyleBackColor = False
        '
        '_chkSurface_28
        '
        Me._chkSurface_28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_28, CType(28, Short))
        Me._chkSurface_28.Location = New System.Drawing.Point(960, 57)
        Me._chkSurface_28.Name = "_chkSurface_28"
        Me._chkSurface_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_28.Size = New System.Drawing.Size(175, 17)
        Me._chkSurface_28.TabIndex = 1
        Me._chkSurface_28.Text = "Bottom of Tank or Duct"
        Me._chkSurface_28.UseVisualStyleBackColor = False
        '
        '_chkSurface_0
        '
        Me._chkSurface_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._chkSurface_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSurface_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSurface_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSurface.SetIndex(Me._chkSurface_0, CType(0, Short))
        Me._chkSurface_0.Location = New System.Drawing.Point(588, 9)
        Me._chkSurface_0.Name = "_chkSurface_0"
        Me._chkSurface_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSurface_0.Size = New System.Drawing.Size(85, 17)
        Me._chkSurface_0.TabIndex = 0
        Me._chkSurface_0.Text = "0.5"""
        Me._chkSurface_0.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(9, 5)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(54, 20)
        Me.RadioButton1.TabIndex = 30
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "0"
        Me.RadioButton1.Text = "0.5"""
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(9, 31)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 20)
        Me.RadioButton2.TabIndex = 31
        Me.RadioButton2.Tag = "1"
        Me.RadioButton2.Text = "0.75"""
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(9, 57)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton3.TabIndex = 32
        Me.RadioButton3.Tag = "2"
        Me.RadioButton3.Text = "1"""
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(9, 83)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(62, 20)
        Me.RadioButton4.TabIndex = 33
        Me.RadioButton4.Tag = "3"
        Me.RadioButton4.Text = "1.25"""
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(9, 109)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(54, 20)
        Me.RadioButton5.TabIndex = 34
        Me.RadioButton5.Tag = "4"
        Me.RadioButton5.Text = "1.5"""
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(9, 135)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton6.TabIndex = 35
        Me.RadioButton6.Tag = "5"
        Me.RadioButton6.Text = "2"""
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(9, 161)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(54, 20)
        Me.RadioButton7.TabIndex = 38
        Me.RadioButton7.Tag = "6"
        Me.RadioButton7.Text = "2.5"""
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(9, 187)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton8.TabIndex = 37
        Me.RadioButton8.Tag = "7"
        Me.RadioButton8.Text = "3"""
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(9, 213)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(54, 20)
        Me.RadioButton9.TabIndex = 36
        Me.RadioButton9.Tag = "8"
        Me.RadioButton9.Text = "3.5"""
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(132, 5)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(37, 20)
        Me.RadioButton10.TabIndex = 47
        Me.RadioButton10.Tag = "9"
        Me.RadioButton10.Text = "4"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(132, 31)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(54, 20)
        Me.RadioButton11.TabIndex = 46
        Me.RadioButton11.Tag = "10"
        Me.RadioButton11.Text = "4.5"""
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(132, 57)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton12.TabIndex = 45
        Me.RadioButton12.Tag = "11"
        Me.RadioButton12.Text = "5"""
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(133, 83)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton13.TabIndex = 44
        Me.RadioButton13.Tag = "12"
        Me.RadioButton13.Text = "6"""
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(132, 109)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton14.TabIndex = 43
        Me.RadioButton14.Tag = "13"
        Me.RadioButton14.Text = "7"""
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(133, 135)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton15.TabIndex = 42
        Me.RadioButton15.Tag = "14"
        Me.RadioButton15.Text = "8"""
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(132, 161)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(42, 20)
        Me.RadioButton16.TabIndex = 41
        Me.RadioButton16.Tag = "15"
        Me.RadioButton16.Text = "9"""
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(133, 187)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton17.TabIndex = 40
        Me.RadioButton17.Tag = "16"
        Me.RadioButton17.Text = "10"""
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(132, 213)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton18.TabIndex = 39
        Me.RadioButton18.Tag = "17"
        Me.RadioButton18.Text = "12"""
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(258, 31)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton20.TabIndex = 55
        Me.RadioButton20.Tag = "19"
        Me.RadioButton20.Text = "16"""
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(257, 57)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton21.TabIndex = 54
        Me.RadioButton21.Tag = "20"
        Me.RadioButton21.Text = "18"""
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(257, 83)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton22.TabIndex = 53
        Me.RadioButton22.Tag = "21"
        Me.RadioButton22.Text = "20"""
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(257, 109)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton23.TabIndex = 52
        Me.RadioButton23.Tag = "22"
        Me.RadioButton23.Text = "24"""
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(257, 135)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton24.TabIndex = 51
        Me.RadioButton24.Tag = "23"
        Me.RadioButton24.Text = "30"""
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(257, 161)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton25.TabIndex = 50
        Me.RadioButton25.Tag = "24"
        Me.RadioButton25.Text = "36"""
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(257, 187)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton26.TabIndex = 49
        Me.RadioButton26.Tag = "25"
        Me.RadioButton26.Text = "48"""
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(381, 5)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(103, 20)
        Me.RadioButton27.TabIndex = 48
        Me.RadioButton27.Tag = "26"
        Me.RadioButton27.Text = "Vertical Flat"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(258, 5)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(50, 20)
        Me.RadioButton19.TabIndex = 58
        Me.RadioButton19.Tag = "18"
        Me.RadioButton19.Text = "14"""
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(381, 31)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(152, 20)
        Me.RadioButton28.TabIndex = 57
        Me.RadioButton28.Tag = "27"
        Me.RadioButton28.Text = "Top of Tank or Duct"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(381, 57)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(173, 20)
        Me.RadioButton29.TabIndex = 56
        Me.RadioButton29.Tag = "28"
        Me.RadioButton29.Text = "Bottom of Tank or Duct"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'frmSelectSurfaces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(581, 241)
        Me.Controls.Add(Me.RadioButton19)
        Me.Controls.Add(Me.RadioButton28)
        Me.Controls.Add(Me.RadioButton29)
        Me.Controls.Add(Me.RadioButton20)
        Me.Controls.Add(Me.RadioButton21)
        Me.Controls.Add(Me.RadioButton22)
        Me.Controls.Add(Me.RadioButton23)
        Me.Controls.Add(Me.RadioButton24)
        Me.Controls.Add(Me.RadioButton25)
        Me.Controls.Add(Me.RadioButton26)
        Me.Controls.Add(Me.RadioButton27)
        Me.Controls.Add(Me.RadioButton10)
        Me.Controls.Add(Me.RadioButton11)
        Me.Controls.Add(Me.RadioButton12)
        Me.Controls.Add(Me.RadioButton13)
        Me.Controls.Add(Me.RadioButton14)
        Me.Controls.Add(Me.RadioButton15)
        Me.Controls.Add(Me.RadioButton16)
        Me.Controls.Add(Me.RadioButton17)
        Me.Controls.Add(Me.RadioButton18)
        Me.Controls.Add(Me.RadioButton7)
        Me.Controls.Add(Me.RadioButton8)
        Me.Controls.Add(Me.RadioButton9)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me._chkSurface_1)
        Me.Controls.Add(Me._chkSurface_2)
        Me.Controls.Add(Me._chkSurface_3)
        Me.Controls.Add(Me._chkSurface_4)
        Me.Controls.Add(Me._chkSurface_5)
        Me.Controls.Add(Me._chkSurface_6)
        Me.Controls.Add(Me._chkSurface_7)
        Me.Controls.Add(Me._chkSurface_8)
        Me.Controls.Add(Me._chkSurface_9)
        Me.Controls.Add(Me._chkSurface_10)
        Me.Controls.Add(Me._chkSurface_11)
        Me.Controls.Add(Me._chkSurface_12)
        Me.Controls.Add(Me._chkSurface_13)
        Me.Controls.Add(Me._chkSurface_14)
        Me.Controls.Add(Me._chkSurface_15)
        Me.Controls.Add(Me._chkSurface_16)
        Me.Controls.Add(Me._chkSurface_17)
        Me.Controls.Add(Me._chkSurface_18)
        Me.Controls.Add(Me._chkSurface_19)
        Me.Controls.Add(Me._chkSurface_20)
        Me.Controls.Add(Me._chkSurface_21)
        Me.Controls.Add(Me._chkSurface_22)
        Me.Controls.Add(Me._chkSurface_23)
        Me.Controls.Add(Me._chkSurface_24)
        Me.Controls.Add(Me._chkSurface_25)
        Me.Controls.Add(Me._chkSurface_26)
        Me.Controls.Add(Me._chkSurface_27)
        Me.Controls.Add(Me._chkSurface_28)
        Me.Controls.Add(Me._chkSurface_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(8, 28)
        Me.Name = "frmSelectSurfaces"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Select Surfaces"
        CType(Me.chkSurface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
#End Region 
End Class
