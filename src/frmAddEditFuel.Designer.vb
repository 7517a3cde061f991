<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAddEditFuel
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
        Public WithEvents _txtPollutantAmount_8 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_7 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_6 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_5 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_4 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_3 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_2 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantAmount_1 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_8 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_7 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_6 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_5 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_4 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_3 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_2 As System.Windows.Forms.TextBox
        Public WithEvents _txtPollutantName_1 As System.Windows.Forms.TextBox
        Public WithEvents _Label4_2 As System.Windows.Forms.Label
        Public WithEvents _Label4_1 As System.Windows.Forms.Label
        Public WithEvents _Label3_1 As System.Windows.Forms.Label
        Public WithEvents _Label4_0 As System.Windows.Forms.Label
        Public WithEvents _Label3_0 As System.Windows.Forms.Label
        Public WithEvents fraPollutants As System.Windows.Forms.GroupBox
        Public WithEvents txtEfficiency As System.Windows.Forms.TextBox
        Public WithEvents txtUnitCostFactor As System.Windows.Forms.TextBox
        Public WithEvents txtBTUUnits As System.Windows.Forms.TextBox
        Public WithEvents txtBTU As System.Windows.Forms.TextBox
        Public WithEvents txtCostUnits As System.Windows.Forms.TextBox
        Public WithEvents txtCost As System.Windows.Forms.TextBox
        Public WithEvents cboActive As System.Windows.Forms.ComboBox
        Public WithEvents txtName As System.Windows.Forms.TextBox
        Public WithEvents _Label2_0 As System.Windows.Forms.Label
        Public WithEvents _Label2_10 As System.Windows.Forms.Label
        Public WithEvents _Label2_9 As System.Windows.Forms.Label
        Public WithEvents _Label2_8 As System.Windows.Forms.Label
        Public WithEvents _Label2_7 As System.Windows.Forms.Label
        Public WithEvents _Label2_6 As System.Windows.Forms.Label
        Public WithEvents _Label1_2 As System.Windows.Forms.Label
        Public WithEvents _Label1_0 As System.Windows.Forms.Label
        Public WithEvents fraGeneral As System.Windows.Forms.GroupBox
        Public WithEvents cmdCancel As System.Windows.Forms.Button
        Public WithEvents cmdApply As System.Windows.Forms.Button
        Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
        Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
        Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
        Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
        Public WithEvents txtPollutantAmount As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
        Public WithEvents txtPollutantName As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
            Me.fraPollutants = New System.Windows.Forms.GroupBox()
            Me._txtPollutantAmount_8 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_7 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_6 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_5 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_4 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_3 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_2 = New System.Windows.Forms.TextBox()
            Me._txtPollutantAmount_1 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_8 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_7 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_6 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_5 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_4 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_3 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_2 = New System.Windows.Forms.TextBox()
            Me._txtPollutantName_1 = New System.Windows.Forms.TextBox()
            Me._Label4_2 = New System.Windows.Forms.Label()
            Me._Label4_1 = New System.Windows.Forms.Label()
            Me._Label3_1 = New System.Windows.Forms.Label()
            Me._Label4_0 = New System.Windows.Forms.Label()
            Me._Label3_0 = New System.Windows.Forms.Label()
            Me.fraGeneral = New System.Windows.Forms.GroupBox()
            Me.txtEfficiency = New System.Windows.Forms.TextBox()
            Me.txtUnitCostFactor = New System.Windows.Forms.TextBox()
            Me.txtBTUUnits = New System.Windows.Forms.TextBox()
            Me.txtBTU = New System.Windows.Forms.TextBox()
            Me.txtCostUnits = New System.Windows.Forms.TextBox()
            Me.txtCost = New System.Windows.Forms.TextBox()
            Me.cboActive = New System.Windows.Forms.ComboBox()
            Me.txtName = New System.Windows.Forms.TextBox()
            Me._Label2_0 = New System.Windows.Forms.Label()
            Me._Label2_10 = New System.Windows.Forms.Label()
            Me._Label2_9 = New System.Windows.Forms.Label()
            Me._Label2_8 = New System.Windows.Forms.Label()
            Me._Label2_7 = New System.Windows.Forms.Label()
            Me._Label2_6 = New System.Windows.Forms.Label()
            Me._Label1_2 = New System.Windows.Forms.Label()
            Me._Label1_0 = New System.Windows.Forms.Label()
            Me.cmdCancel = New System.Windows.Forms.Button()
            Me.cmdApply = New System.Windows.Forms.Button()
            Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
            Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
            Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
            Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
            Me.txtPollutantAmount = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
            Me.txtPollutantName = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
            Me.fraPollutants.SuspendLayout()
            Me.fraGeneral.SuspendLayout()
            CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtPollutantAmount, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtPollutantName, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'fraPollutants
            '
            Me.fraPollutants.BackColor = System.Drawing.Color.White
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_8)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_7)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_6)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_5)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_4)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_3)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_2)
            Me.fraPollutants.Controls.Add(Me._txtPollutantAmount_1)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_8)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_7)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_6)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_5)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_4)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_3)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_2)
            Me.fraPollutants.Controls.Add(Me._txtPollutantName_1)
            Me.fraPollutants.Controls.Add(Me._Label4_2)
            Me.fraPollutants.Controls.Add(Me._Label4_1)
            Me.fraPollutants.Controls.Add(Me._Label3_1)
            Me.fraPollutants.Controls.Add(Me._Label4_0)
            Me.fraPollutants.Controls.Add(Me._Label3_0)
            Me.fraPollutants.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.fraPollutants.ForeColor = System.Drawing.SystemColors.ControlText
            Me.fraPollutants.Location = New System.Drawing.Point(8, 200)
            Me.fraPollutants.Name = "fraPollutants"
            Me.fraPollutants.Padding = New System.Windows.Forms.Padding(0)
            Me.fraPollutants.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.fraPollutants.Size = New System.Drawing.Size(365, 173)
            Me.fraPollutants.TabIndex = 31
            Me.fraPollutants.TabStop = False
            Me.fraPollutants.Text = "Pollutants"
            '
            '_txtPollutantAmount_8
            '
            Me._txtPollutantAmount_8.AcceptsReturn = True
            Me._txtPollutantAmount_8.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_8.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_8.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_8, CType(8, Short))
            Me._txtPollutantAmount_8.Location = New System.Drawing.Point(276, 144)
            Me._txtPollutantAmount_8.MaxLength = 0
            Me._txtPollutantAmount_8.Name = "_txtPollutantAmount_8"
            Me._txtPollutantAmount_8.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_8.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_8.TabIndex = 20
            Me._txtPollutantAmount_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_7
            '
            Me._txtPollutantAmount_7.AcceptsReturn = True
            Me._txtPollutantAmount_7.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_7.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_7.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_7, CType(7, Short))
            Me._txtPollutantAmount_7.Location = New System.Drawing.Point(276, 120)
            Me._txtPollutantAmount_7.MaxLength = 0
            Me._txtPollutantAmount_7.Name = "_txtPollutantAmount_7"
            Me._txtPollutantAmount_7.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_7.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_7.TabIndex = 18
            Me._txtPollutantAmount_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_6
            '
            Me._txtPollutantAmount_6.AcceptsReturn = True
            Me._txtPollutantAmount_6.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_6.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_6.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_6, CType(6, Short))
            Me._txtPollutantAmount_6.Location = New System.Drawing.Point(276, 96)
            Me._txtPollutantAmount_6.MaxLength = 0
            Me._txtPollutantAmount_6.Name = "_txtPollutantAmount_6"
            Me._txtPollutantAmount_6.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_6.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_6.TabIndex = 16
            Me._txtPollutantAmount_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_5
            '
            Me._txtPollutantAmount_5.AcceptsReturn = True
            Me._txtPollutantAmount_5.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_5.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_5.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_5, CType(5, Short))
            Me._txtPollutantAmount_5.Location = New System.Drawing.Point(276, 72)
            Me._txtPollutantAmount_5.MaxLength = 0
            Me._txtPollutantAmount_5.Name = "_txtPollutantAmount_5"
            Me._txtPollutantAmount_5.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_5.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_5.TabIndex = 14
            Me._txtPollutantAmount_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_4
            '
            Me._txtPollutantAmount_4.AcceptsReturn = True
            Me._txtPollutantAmount_4.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_4.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_4.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_4, CType(4, Short))
            Me._txtPollutantAmount_4.Location = New System.Drawing.Point(92, 144)
            Me._txtPollutantAmount_4.MaxLength = 0
            Me._txtPollutantAmount_4.Name = "_txtPollutantAmount_4"
            Me._txtPollutantAmount_4.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_4.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_4.TabIndex = 12
            Me._txtPollutantAmount_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_3
            '
            Me._txtPollutantAmount_3.AcceptsReturn = True
            Me._txtPollutantAmount_3.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_3.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_3.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_3, CType(3, Short))
            Me._txtPollutantAmount_3.Location = New System.Drawing.Point(92, 120)
            Me._txtPollutantAmount_3.MaxLength = 0
            Me._txtPollutantAmount_3.Name = "_txtPollutantAmount_3"
            Me._txtPollutantAmount_3.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_3.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_3.TabIndex = 10
            Me._txtPollutantAmount_3.Text = "0"
            Me._txtPollutantAmount_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_2
            '
            Me._txtPollutantAmount_2.AcceptsReturn = True
            Me._txtPollutantAmount_2.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_2.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_2, CType(2, Short))
            Me._txtPollutantAmount_2.Location = New System.Drawing.Point(92, 96)
            Me._txtPollutantAmount_2.MaxLength = 0
            Me._txtPollutantAmount_2.Name = "_txtPollutantAmount_2"
            Me._txtPollutantAmount_2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_2.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_2.TabIndex = 9
            Me._txtPollutantAmount_2.Text = "0"
            Me._txtPollutantAmount_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantAmount_1
            '
            Me._txtPollutantAmount_1.AcceptsReturn = True
            Me._txtPollutantAmount_1.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantAmount_1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantAmount_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantAmount_1.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantAmount.SetIndex(Me._txtPollutantAmount_1, CType(1, Short))
            Me._txtPollutantAmount_1.Location = New System.Drawing.Point(92, 72)
            Me._txtPollutantAmount_1.MaxLength = 0
            Me._txtPollutantAmount_1.Name = "_txtPollutantAmount_1"
            Me._txtPollutantAmount_1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantAmount_1.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantAmount_1.TabIndex = 8
            Me._txtPollutantAmount_1.Text = "0"
            Me._txtPollutantAmount_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            '_txtPollutantName_8
            '
            Me._txtPollutantName_8.AcceptsReturn = True
            Me._txtPollutantName_8.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_8.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_8.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_8, CType(8, Short))
            Me._txtPollutantName_8.Location = New System.Drawing.Point(196, 144)
            Me._txtPollutantName_8.MaxLength = 0
            Me._txtPollutantName_8.Name = "_txtPollutantName_8"
            Me._txtPollutantName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_8.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_8.TabIndex = 19
            '
            '_txtPollutantName_7
            '
            Me._txtPollutantName_7.AcceptsReturn = True
            Me._txtPollutantName_7.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_7.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_7.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_7, CType(7, Short))
            Me._txtPollutantName_7.Location = New System.Drawing.Point(196, 120)
            Me._txtPollutantName_7.MaxLength = 0
            Me._txtPollutantName_7.Name = "_txtPollutantName_7"
            Me._txtPollutantName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_7.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_7.TabIndex = 17
            '
            '_txtPollutantName_6
            '
            Me._txtPollutantName_6.AcceptsReturn = True
            Me._txtPollutantName_6.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_6.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_6.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_6, CType(6, Short))
            Me._txtPollutantName_6.Location = New System.Drawing.Point(196, 96)
            Me._txtPollutantName_6.MaxLength = 0
            Me._txtPollutantName_6.Name = "_txtPollutantName_6"
            Me._txtPollutantName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_6.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_6.TabIndex = 15
            '
            '_txtPollutantName_5
            '
            Me._txtPollutantName_5.AcceptsReturn = True
            Me._txtPollutantName_5.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_5.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_5.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_5, CType(5, Short))
            Me._txtPollutantName_5.Location = New System.Drawing.Point(196, 72)
            Me._txtPollutantName_5.MaxLength = 0
            Me._txtPollutantName_5.Name = "_txtPollutantName_5"
            Me._txtPollutantName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_5.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_5.TabIndex = 13
            '
            '_txtPollutantName_4
            '
            Me._txtPollutantName_4.AcceptsReturn = True
            Me._txtPollutantName_4.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_4.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_4.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_4, CType(4, Short))
            Me._txtPollutantName_4.Location = New System.Drawing.Point(12, 144)
            Me._txtPollutantName_4.MaxLength = 0
            Me._txtPollutantName_4.Name = "_txtPollutantName_4"
            Me._txtPollutantName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_4.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_4.TabIndex = 11
            '
            '_txtPollutantName_3
            '
            Me._txtPollutantName_3.AcceptsReturn = True
            Me._txtPollutantName_3.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_3.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_3.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_3, CType(3, Short))
            Me._txtPollutantName_3.Location = New System.Drawing.Point(12, 120)
            Me._txtPollutantName_3.MaxLength = 0
            Me._txtPollutantName_3.Name = "_txtPollutantName_3"
            Me._txtPollutantName_3.ReadOnly = True
            Me._txtPollutantName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_3.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_3.TabIndex = 36
            Me._txtPollutantName_3.Text = "CE"
            '
            '_txtPollutantName_2
            '
            Me._txtPollutantName_2.AcceptsReturn = True
            Me._txtPollutantName_2.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_2.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_2.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_2, CType(2, Short))
            Me._txtPollutantName_2.Location = New System.Drawing.Point(12, 96)
            Me._txtPollutantName_2.MaxLength = 0
            Me._txtPollutantName_2.Name = "_txtPollutantName_2"
            Me._txtPollutantName_2.ReadOnly = True
            Me._txtPollutantName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_2.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_2.TabIndex = 35
            Me._txtPollutantName_2.Text = "NOx"
            '
            '_txtPollutantName_1
            '
            Me._txtPollutantName_1.AcceptsReturn = True
            Me._txtPollutantName_1.BackColor = System.Drawing.SystemColors.Window
            Me._txtPollutantName_1.Cursor = System.Windows.Forms.Cursors.IBeam
            Me._txtPollutantName_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._txtPollutantName_1.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtPollutantName.SetIndex(Me._txtPollutantName_1, CType(1, Short))
            Me._txtPollutantName_1.Location = New System.Drawing.Point(12, 72)
            Me._txtPollutantName_1.MaxLength = 0
            Me._txtPollutantName_1.Name = "_txtPollutantName_1"
            Me._txtPollutantName_1.ReadOnly = True
            Me._txtPollutantName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._txtPollutantName_1.Size = New System.Drawing.Size(73, 23)
            Me._txtPollutantName_1.TabIndex = 34
            Me._txtPollutantName_1.Text = "CO2"
            '
            '_Label4_2
            '
            Me._Label4_2.BackColor = System.Drawing.Color.Transparent
            Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label4_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label4.SetIndex(Me._Label4_2, CType(2, Short))
            Me._Label4_2.Location = New System.Drawing.Point(8, 20)
            Me._Label4_2.Name = "_Label4_2"
            Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label4_2.Size = New System.Drawing.Size(341, 36)
            Me._Label4_2.TabIndex = 39
            Me._Label4_2.Text = "The first three pollutants (CO2, NOx, and CE) are required but you may add data fo" &
    "r up to five additional pollutants."
            '
            '_Label4_1
            '
            Me._Label4_1.BackColor = System.Drawing.Color.Transparent
            Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label4_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label4.SetIndex(Me._Label4_1, CType(1, Short))
            Me._Label4_1.Location = New System.Drawing.Point(276, 56)
            Me._Label4_1.Name = "_Label4_1"
            Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label4_1.Size = New System.Drawing.Size(101, 23)
            Me._Label4_1.TabIndex = 38
            Me._Label4_1.Text = "Lbs / 10^6 Btu"
            '
            '_Label3_1
            '
            Me._Label3_1.BackColor = System.Drawing.Color.Transparent
            Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label3_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label3.SetIndex(Me._Label3_1, CType(1, Short))
            Me._Label3_1.Location = New System.Drawing.Point(196, 56)
            Me._Label3_1.Name = "_Label3_1"
            Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label3_1.Size = New System.Drawing.Size(74, 23)
            Me._Label3_1.TabIndex = 37
            Me._Label3_1.Text = "Name"
            '
            '_Label4_0
            '
            Me._Label4_0.BackColor = System.Drawing.Color.Transparent
            Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label4_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label4.SetIndex(Me._Label4_0, CType(0, Short))
            Me._Label4_0.Location = New System.Drawing.Point(92, 56)
            Me._Label4_0.Name = "_Label4_0"
            Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label4_0.Size = New System.Drawing.Size(98, 23)
            Me._Label4_0.TabIndex = 33
            Me._Label4_0.Text = "Lbs / 10^6 Btu"
            '
            '_Label3_0
            '
            Me._Label3_0.BackColor = System.Drawing.Color.Transparent
            Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label3_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label3.SetIndex(Me._Label3_0, CType(0, Short))
            Me._Label3_0.Location = New System.Drawing.Point(12, 56)
            Me._Label3_0.Name = "_Label3_0"
            Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label3_0.Size = New System.Drawing.Size(73, 23)
            Me._Label3_0.TabIndex = 32
            Me._Label3_0.Text = "Name"
            '
            'fraGeneral
            '
            Me.fraGeneral.BackColor = System.Drawing.Color.White
            Me.fraGeneral.Controls.Add(Me.txtEfficiency)
            Me.fraGeneral.Controls.Add(Me.txtUnitCostFactor)
            Me.fraGeneral.Controls.Add(Me.txtBTUUnits)
            Me.fraGeneral.Controls.Add(Me.txtBTU)
            Me.fraGeneral.Controls.Add(Me.txtCostUnits)
            Me.fraGeneral.Controls.Add(Me.txtCost)
            Me.fraGeneral.Controls.Add(Me.cboActive)
            Me.fraGeneral.Controls.Add(Me.txtName)
            Me.fraGeneral.Controls.Add(Me._Label2_0)
            Me.fraGeneral.Controls.Add(Me._Label2_10)
            Me.fraGeneral.Controls.Add(Me._Label2_9)
            Me.fraGeneral.Controls.Add(Me._Label2_8)
            Me.fraGeneral.Controls.Add(Me._Label2_7)
            Me.fraGeneral.Controls.Add(Me._Label2_6)
            Me.fraGeneral.Controls.Add(Me._Label1_2)
            Me.fraGeneral.Controls.Add(Me._Label1_0)
            Me.fraGeneral.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.fraGeneral.ForeColor = System.Drawing.SystemColors.ControlText
            Me.fraGeneral.Location = New System.Drawing.Point(8, 8)
            Me.fraGeneral.Name = "fraGeneral"
            Me.fraGeneral.Padding = New System.Windows.Forms.Padding(0)
            Me.fraGeneral.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.fraGeneral.Size = New System.Drawing.Size(365, 189)
            Me.fraGeneral.TabIndex = 22
            Me.fraGeneral.TabStop = False
            Me.fraGeneral.Text = "General Fuel Information"
            '
            'txtEfficiency
            '
            Me.txtEfficiency.AcceptsReturn = True
            Me.txtEfficiency.BackColor = System.Drawing.SystemColors.Window
            Me.txtEfficiency.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtEfficiency.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtEfficiency.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtEfficiency.Location = New System.Drawing.Point(268, 76)
            Me.txtEfficiency.MaxLength = 0
            Me.txtEfficiency.Name = "txtEfficiency"
            Me.txtEfficiency.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtEfficiency.Size = New System.Drawing.Size(85, 23)
            Me.txtEfficiency.TabIndex = 4
            Me.txtEfficiency.Visible = False
            '
            'txtUnitCostFactor
            '
            Me.txtUnitCostFactor.AcceptsReturn = True
            Me.txtUnitCostFactor.BackColor = System.Drawing.SystemColors.Window
            Me.txtUnitCostFactor.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtUnitCostFactor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtUnitCostFactor.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtUnitCostFactor.Location = New System.Drawing.Point(8, 160)
            Me.txtUnitCostFactor.MaxLength = 0
            Me.txtUnitCostFactor.Name = "txtUnitCostFactor"
            Me.txtUnitCostFactor.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtUnitCostFactor.Size = New System.Drawing.Size(245, 23)
            Me.txtUnitCostFactor.TabIndex = 7
            '
            'txtBTUUnits
            '
            Me.txtBTUUnits.AcceptsReturn = True
            Me.txtBTUUnits.BackColor = System.Drawing.SystemColors.Window
            Me.txtBTUUnits.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtBTUUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtBTUUnits.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtBTUUnits.Location = New System.Drawing.Point(84, 116)
            Me.txtBTUUnits.MaxLength = 0
            Me.txtBTUUnits.Name = "txtBTUUnits"
            Me.txtBTUUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtBTUUnits.Size = New System.Drawing.Size(89, 23)
            Me.txtBTUUnits.TabIndex = 6
            '
            'txtBTU
            '
            Me.txtBTU.AcceptsReturn = True
            Me.txtBTU.BackColor = System.Drawing.SystemColors.Window
            Me.txtBTU.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtBTU.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtBTU.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtBTU.Location = New System.Drawing.Point(8, 116)
            Me.txtBTU.MaxLength = 0
            Me.txtBTU.Name = "txtBTU"
            Me.txtBTU.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtBTU.Size = New System.Drawing.Size(61, 23)
            Me.txtBTU.TabIndex = 5
            '
            'txtCostUnits
            '
            Me.txtCostUnits.AcceptsReturn = True
            Me.txtCostUnits.BackColor = System.Drawing.SystemColors.Window
            Me.txtCostUnits.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtCostUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtCostUnits.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtCostUnits.Location = New System.Drawing.Point(84, 76)
            Me.txtCostUnits.MaxLength = 0
            Me.txtCostUnits.Name = "txtCostUnits"
            Me.txtCostUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtCostUnits.Size = New System.Drawing.Size(89, 23)
            Me.txtCostUnits.TabIndex = 3
            '
            'txtCost
            '
            Me.txtCost.AcceptsReturn = True
            Me.txtCost.BackColor = System.Drawing.SystemColors.Window
            Me.txtCost.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtCost.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtCost.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtCost.Location = New System.Drawing.Point(8, 76)
            Me.txtCost.MaxLength = 0
            Me.txtCost.Name = "txtCost"
            Me.txtCost.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtCost.Size = New System.Drawing.Size(61, 23)
            Me.txtCost.TabIndex = 2
            '
            'cboActive
            '
            Me.cboActive.BackColor = System.Drawing.SystemColors.Window
            Me.cboActive.Cursor = System.Windows.Forms.Cursors.Default
            Me.cboActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboActive.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cboActive.ForeColor = System.Drawing.SystemColors.WindowText
            Me.cboActive.Items.AddRange(New Object() {"True", "False"})
            Me.cboActive.Location = New System.Drawing.Point(268, 36)
            Me.cboActive.Name = "cboActive"
            Me.cboActive.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cboActive.Size = New System.Drawing.Size(89, 24)
            Me.cboActive.TabIndex = 1
            '
            'txtName
            '
            Me.txtName.AcceptsReturn = True
            Me.txtName.BackColor = System.Drawing.SystemColors.Window
            Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtName.Location = New System.Drawing.Point(8, 36)
            Me.txtName.MaxLength = 0
            Me.txtName.Name = "txtName"
            Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtName.Size = New System.Drawing.Size(245, 23)
            Me.txtName.TabIndex = 0
            '
            '_Label2_0
            '
            Me._Label2_0.BackColor = System.Drawing.Color.Transparent
            Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label2_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
            Me._Label2_0.Location = New System.Drawing.Point(268, 60)
            Me._Label2_0.Name = "_Label2_0"
            Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label2_0.Size = New System.Drawing.Size(109, 17)
            Me._Label2_0.TabIndex = 40
            Me._Label2_0.Text = "Efficiency (%):"
            Me._Label2_0.Visible = False
            '
            '_Label2_10
            '
            Me._Label2_10.BackColor = System.Drawing.Color.Transparent
            Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label2_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.SetIndex(Me._Label2_10, CType(10, Short))
            Me._Label2_10.Location = New System.Drawing.Point(8, 144)
            Me._Label2_10.Name = "_Label2_10"
            Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label2_10.Size = New System.Drawing.Size(349, 24)
            Me._Label2_10.TabIndex = 30
            Me._Label2_10.Text = "Unit Cost Factor (ie: Unit Cost Factor * Cost / Heat Content)"
            '
            '_Label2_9
            '
            Me._Label2_9.BackColor = System.Drawing.Color.Transparent
            Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label2_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.SetIndex(Me._Label2_9, CType(9, Short))
            Me._Label2_9.Location = New System.Drawing.Point(84, 100)
            Me._Label2_9.Name = "_Label2_9"
            Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label2_9.Size = New System.Drawing.Size(153, 17)
            Me._Label2_9.TabIndex = 29
            Me._Label2_9.Text = "Units (ie: BTU/ft³):"
            '
            '_Label2_8
            '
            Me._Label2_8.BackColor = System.Drawing.Color.Transparent
            Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label2_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
            Me._Label2_8.Location = New System.Drawing.Point(8, 100)
            Me._Label2_8.Name = "_Label2_8"
            Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label2_8.Size = New System.Drawing.Size(61, 17)
            Me._Label2_8.TabIndex = 28
            Me._Label2_8.Text = "BTU:"
            '
            '_Label2_7
            '
            Me._Label2_7.BackColor = System.Drawing.Color.Transparent
            Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label2_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.SetIndex(Me._Label2_7, CType(7, Short))
            Me._Label2_7.Location = New System.Drawing.Point(84, 60)
            Me._Label2_7.Name = "_Label2_7"
            Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label2_7.Size = New System.Drawing.Size(153, 17)
            Me._Label2_7.TabIndex = 27
            Me._Label2_7.Text = "Units (ie: $/gallon):"
            '
            '_Label2_6
            '
            Me._Label2_6.BackColor = System.Drawing.Color.Transparent
            Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label2_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.SetIndex(Me._Label2_6, CType(6, Short))
            Me._Label2_6.Location = New System.Drawing.Point(8, 60)
            Me._Label2_6.Name = "_Label2_6"
            Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label2_6.Size = New System.Drawing.Size(61, 17)
            Me._Label2_6.TabIndex = 26
            Me._Label2_6.Text = "Cost:"
            '
            '_Label1_2
            '
            Me._Label1_2.BackColor = System.Drawing.Color.Transparent
            Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
            Me._Label1_2.Location = New System.Drawing.Point(268, 20)
            Me._Label1_2.Name = "_Label1_2"
            Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label1_2.Size = New System.Drawing.Size(77, 13)
            Me._Label1_2.TabIndex = 25
            Me._Label1_2.Text = "Active:"
            '
            '_Label1_0
            '
            Me._Label1_0.BackColor = System.Drawing.Color.Transparent
            Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
            Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
            Me._Label1_0.Location = New System.Drawing.Point(8, 20)
            Me._Label1_0.Name = "_Label1_0"
            Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me._Label1_0.Size = New System.Drawing.Size(49, 13)
            Me._Label1_0.TabIndex = 24
            Me._Label1_0.Text = "Name:"
            '
            'cmdCancel
            '
            Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
            Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdCancel.Location = New System.Drawing.Point(308, 380)
            Me.cmdCancel.Name = "cmdCancel"
            Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
            Me.cmdCancel.TabIndex = 23
            Me.cmdCancel.Text = "Cancel"
            Me.cmdCancel.UseVisualStyleBackColor = False
            '
            'cmdApply
            '
            Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
            Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdApply.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdApply.Location = New System.Drawing.Point(236, 380)
            Me.cmdApply.Name = "cmdApply"
            Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdApply.Size = New System.Drawing.Size(65, 25)
            Me.cmdApply.TabIndex = 21
            Me.cmdApply.Text = "Apply"
            Me.cmdApply.UseVisualStyleBackColor = False
            '
            'frmAddEditFuel
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.BackColor = System.Drawing.Color.White
            Me.CancelButton = Me.cmdCancel
            Me.ClientSize = New System.Drawing.Size(381, 412)
            'Mono sizes a form without a control box as if it had no title bar, which then hides the bottom: grow to fit the controls
            Me.AutoSize = True
            Me.ControlBox = False
            Me.Controls.Add(Me.fraPollutants)
            Me.Controls.Add(Me.fraGeneral)
            Me.Controls.Add(Me.cmdCancel)
            Me.Controls.Add(Me.cmdApply)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.Location = New System.Drawing.Point(3, 29)
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmAddEditFuel"
            Me.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Add / Edit Fuel"
            Me.fraPollutants.ResumeLayout(False)
            Me.fraPollutants.PerformLayout()
            Me.fraGeneral.ResumeLayout(False)
            Me.fraGeneral.PerformLayout()
            CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtPollutantAmount, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtPollutantName, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region
    End Class
