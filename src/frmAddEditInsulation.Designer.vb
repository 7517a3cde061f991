<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditInsulation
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
	Public WithEvents txtMinTemp As System.Windows.Forms.TextBox
	Public WithEvents cboGenericMaterial As System.Windows.Forms.ComboBox
	Public WithEvents cboActive As System.Windows.Forms.ComboBox
	Public WithEvents txtMaxTemp As System.Windows.Forms.TextBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents fraGeneral As System.Windows.Forms.GroupBox
	Public WithEvents optPolynomial As System.Windows.Forms.RadioButton
	Public WithEvents optPairedData As System.Windows.Forms.RadioButton
	Public WithEvents fraConductivityDataType As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdApply As System.Windows.Forms.Button
	Public WithEvents _txtConductivity_10 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_6 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtConductivity_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_10 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_6 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtTemp_1 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label4_10 As System.Windows.Forms.Label
	Public WithEvents _Label4_9 As System.Windows.Forms.Label
	Public WithEvents _Label4_8 As System.Windows.Forms.Label
	Public WithEvents _Label4_7 As System.Windows.Forms.Label
	Public WithEvents _Label4_6 As System.Windows.Forms.Label
	Public WithEvents _Label4_5 As System.Windows.Forms.Label
	Public WithEvents _Label4_4 As System.Windows.Forms.Label
	Public WithEvents _Label4_3 As System.Windows.Forms.Label
	Public WithEvents _Label4_2 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents fraTemperaturePoints As System.Windows.Forms.GroupBox
	Public WithEvents txtC As System.Windows.Forms.TextBox
	Public WithEvents txtA As System.Windows.Forms.TextBox
	Public WithEvents txtB As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents fraPolynomial As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents txtConductivity As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents txtTemp As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.fraGeneral = New System.Windows.Forms.GroupBox
		Me.txtMinTemp = New System.Windows.Forms.TextBox
		Me.cboGenericMaterial = New System.Windows.Forms.ComboBox
		Me.cboActive = New System.Windows.Forms.ComboBox
		Me.txtMaxTemp = New System.Windows.Forms.TextBox
		Me.txtName = New System.Windows.Forms.TextBox
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.fraConductivityDataType = New System.Windows.Forms.GroupBox
		Me.optPolynomial = New System.Windows.Forms.RadioButton
		Me.optPairedData = New System.Windows.Forms.RadioButton
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdApply = New System.Windows.Forms.Button
		Me.fraTemperaturePoints = New System.Windows.Forms.GroupBox
		Me._txtConductivity_10 = New System.Windows.Forms.TextBox
		Me._txtConductivity_9 = New System.Windows.Forms.TextBox
		Me._txtConductivity_8 = New System.Windows.Forms.TextBox
		Me._txtConductivity_7 = New System.Windows.Forms.TextBox
		Me._txtConductivity_6 = New System.Windows.Forms.TextBox
		Me._txtConductivity_5 = New System.Windows.Forms.TextBox
		Me._txtConductivity_4 = New System.Windows.Forms.TextBox
		Me._txtConductivity_3 = New System.Windows.Forms.TextBox
		Me._txtConductivity_2 = New System.Windows.Forms.TextBox
		Me._txtConductivity_1 = New System.Windows.Forms.TextBox
		Me._txtTemp_10 = New System.Windows.Forms.TextBox
		Me._txtTemp_9 = New System.Windows.Forms.TextBox
		Me._txtTemp_8 = New System.Windows.Forms.TextBox
		Me._txtTemp_7 = New System.Windows.Forms.TextBox
		Me._txtTemp_6 = New System.Windows.Forms.TextBox
		Me._txtTemp_5 = New System.Windows.Forms.TextBox
		Me._txtTemp_4 = New System.Windows.Forms.TextBox
		Me._txtTemp_3 = New System.Windows.Forms.TextBox
		Me._txtTemp_2 = New System.Windows.Forms.TextBox
		Me._txtTemp_1 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me._Label4_10 = New System.Windows.Forms.Label
		Me._Label4_9 = New System.Windows.Forms.Label
		Me._Label4_8 = New System.Windows.Forms.Label
		Me._Label4_7 = New System.Windows.Forms.Label
		Me._Label4_6 = New System.Windows.Forms.Label
		Me._Label4_5 = New System.Windows.Forms.Label
		Me._Label4_4 = New System.Windows.Forms.Label
		Me._Label4_3 = New System.Windows.Forms.Label
		Me._Label4_2 = New System.Windows.Forms.Label
		Me._Label4_1 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.fraPolynomial = New System.Windows.Forms.GroupBox
		Me.txtC = New System.Windows.Forms.TextBox
		Me.txtA = New System.Windows.Forms.TextBox
		Me.txtB = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.txtConductivity = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.txtTemp = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.fraGeneral.SuspendLayout()
		Me.fraConductivityDataType.SuspendLayout()
		Me.fraTemperaturePoints.SuspendLayout()
		Me.fraPolynomial.SuspendLayout()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtConductivity, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTemp, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'fraGeneral
		'
		Me.fraGeneral.BackColor = System.Drawing.Color.White
		Me.fraGeneral.Controls.Add(Me.txtMinTemp)
		Me.fraGeneral.Controls.Add(Me.cboGenericMaterial)
		Me.fraGeneral.Controls.Add(Me.cboActive)
		Me.fraGeneral.Controls.Add(Me.txtMaxTemp)
		Me.fraGeneral.Controls.Add(Me.txtName)
		Me.fraGeneral.Controls.Add(Me._Label1_4)
		Me.fraGeneral.Controls.Add(Me._Label1_3)
		Me.fraGeneral.Controls.Add(Me._Label1_2)
		Me.fraGeneral.Controls.Add(Me._Label1_1)
		Me.fraGeneral.Controls.Add(Me._Label1_0)
		Me.fraGeneral.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraGeneral.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraGeneral.Location = New System.Drawing.Point(8, 8)
		Me.fraGeneral.Name = "fraGeneral"
		Me.fraGeneral.Padding = New System.Windows.Forms.Padding(0)
		Me.fraGeneral.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraGeneral.Size = New System.Drawing.Size(277, 149)
		Me.fraGeneral.TabIndex = 32
		Me.fraGeneral.TabStop = False
		Me.fraGeneral.Text = "General Information"
		'
		'txtMinTemp
		'
		Me.txtMinTemp.AcceptsReturn = True
		Me.txtMinTemp.BackColor = System.Drawing.SystemColors.Window
		Me.txtMinTemp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMinTemp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMinTemp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMinTemp.Location = New System.Drawing.Point(96, 76)
		Me.txtMinTemp.MaxLength = 0
		Me.txtMinTemp.Name = "txtMinTemp"
		Me.txtMinTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMinTemp.Size = New System.Drawing.Size(69, 21)
		Me.txtMinTemp.TabIndex = 2
		'
		'cboGenericMaterial
		'
		Me.cboGenericMaterial.BackColor = System.Drawing.SystemColors.Window
		Me.cboGenericMaterial.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGenericMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGenericMaterial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboGenericMaterial.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboGenericMaterial.Items.AddRange(New Object() {"Fiber Glass", "Mineral Wool", "Calcium Silicate or Perlite", "Cellular Glass", "Other"})
		Me.cboGenericMaterial.Location = New System.Drawing.Point(8, 120)
		Me.cboGenericMaterial.Name = "cboGenericMaterial"
		Me.cboGenericMaterial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboGenericMaterial.Size = New System.Drawing.Size(261, 24)
		Me.cboGenericMaterial.TabIndex = 4
		'
		'cboActive
		'
		Me.cboActive.BackColor = System.Drawing.SystemColors.Window
		Me.cboActive.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboActive.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboActive.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboActive.Items.AddRange(New Object() {"True", "False"})
		Me.cboActive.Location = New System.Drawing.Point(184, 76)
		Me.cboActive.Name = "cboActive"
		Me.cboActive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboActive.Size = New System.Drawing.Size(85, 24)
		Me.cboActive.TabIndex = 3
		'
		'txtMaxTemp
		'
		Me.txtMaxTemp.AcceptsReturn = True
		Me.txtMaxTemp.BackColor = System.Drawing.SystemColors.Window
		Me.txtMaxTemp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMaxTemp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaxTemp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMaxTemp.Location = New System.Drawing.Point(8, 76)
		Me.txtMaxTemp.MaxLength = 0
		Me.txtMaxTemp.Name = "txtMaxTemp"
		Me.txtMaxTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMaxTemp.Size = New System.Drawing.Size(69, 21)
		Me.txtMaxTemp.TabIndex = 1
		'
		'txtName
		'
		Me.txtName.AcceptsReturn = True
		Me.txtName.BackColor = System.Drawing.SystemColors.Window
		Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtName.Location = New System.Drawing.Point(8, 32)
		Me.txtName.MaxLength = 0
		Me.txtName.Name = "txtName"
		Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName.Size = New System.Drawing.Size(261, 21)
		Me.txtName.TabIndex = 0
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.Color.Transparent
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me._Label1_4.Location = New System.Drawing.Point(96, 60)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(77, 13)
		Me._Label1_4.TabIndex = 58
		Me._Label1_4.Text = "Min. Temp (°F):"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.Color.Transparent
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(8, 104)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(261, 24)
		Me._Label1_3.TabIndex = 57
		Me._Label1_3.Text = "Generic Material:"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.Color.Transparent
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me._Label1_2.Location = New System.Drawing.Point(184, 60)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(77, 13)
		Me._Label1_2.TabIndex = 56
		Me._Label1_2.Text = "Active:"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(8, 60)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(82, 23)
		Me._Label1_1.TabIndex = 35
		Me._Label1_1.Text = "Max. Temp (°F):"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.Color.Transparent
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(8, 16)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(49, 13)
		Me._Label1_0.TabIndex = 34
		Me._Label1_0.Text = "Name:"
		'
		'fraConductivityDataType
		'
		Me.fraConductivityDataType.BackColor = System.Drawing.Color.White
		Me.fraConductivityDataType.Controls.Add(Me.optPolynomial)
		Me.fraConductivityDataType.Controls.Add(Me.optPairedData)
		Me.fraConductivityDataType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraConductivityDataType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraConductivityDataType.Location = New System.Drawing.Point(292, 8)
		Me.fraConductivityDataType.Name = "fraConductivityDataType"
		Me.fraConductivityDataType.Padding = New System.Windows.Forms.Padding(0)
		Me.fraConductivityDataType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraConductivityDataType.Size = New System.Drawing.Size(141, 149)
		Me.fraConductivityDataType.TabIndex = 30
		Me.fraConductivityDataType.TabStop = False
		Me.fraConductivityDataType.Text = "Conductivity Data Type"
		'
		'optPolynomial
		'
		Me.optPolynomial.BackColor = System.Drawing.Color.White
		Me.optPolynomial.Cursor = System.Windows.Forms.Cursors.Default
		Me.optPolynomial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optPolynomial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPolynomial.Location = New System.Drawing.Point(8, 44)
		Me.optPolynomial.Name = "optPolynomial"
		Me.optPolynomial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optPolynomial.Size = New System.Drawing.Size(121, 17)
		Me.optPolynomial.TabIndex = 6
		Me.optPolynomial.TabStop = True
		Me.optPolynomial.Text = "Polynomial Constants"
		Me.optPolynomial.UseVisualStyleBackColor = False
		'
		'optPairedData
		'
		Me.optPairedData.BackColor = System.Drawing.Color.White
		Me.optPairedData.Checked = True
		Me.optPairedData.Cursor = System.Windows.Forms.Cursors.Default
		Me.optPairedData.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optPairedData.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optPairedData.Location = New System.Drawing.Point(8, 20)
		Me.optPairedData.Name = "optPairedData"
		Me.optPairedData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optPairedData.Size = New System.Drawing.Size(129, 17)
		Me.optPairedData.TabIndex = 5
		Me.optPairedData.TabStop = True
		Me.optPairedData.Text = "Paired Data"
		Me.optPairedData.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(368, 432)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
		Me.cmdCancel.TabIndex = 33
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdApply
		'
		Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
		Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdApply.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdApply.Location = New System.Drawing.Point(296, 432)
		Me.cmdApply.Name = "cmdApply"
		Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdApply.Size = New System.Drawing.Size(65, 25)
		Me.cmdApply.TabIndex = 31
		Me.cmdApply.Text = "Apply"
		Me.cmdApply.UseVisualStyleBackColor = False
		'
		'fraTemperaturePoints
		'
		Me.fraTemperaturePoints.BackColor = System.Drawing.Color.White
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_10)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_9)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_8)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_7)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_6)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_5)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_4)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_3)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_2)
		Me.fraTemperaturePoints.Controls.Add(Me._txtConductivity_1)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_10)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_9)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_8)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_7)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_6)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_5)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_4)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_3)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_2)
		Me.fraTemperaturePoints.Controls.Add(Me._txtTemp_1)
		Me.fraTemperaturePoints.Controls.Add(Me.Label3)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_10)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_9)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_8)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_7)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_6)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_5)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_4)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_3)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_2)
		Me.fraTemperaturePoints.Controls.Add(Me._Label4_1)
		Me.fraTemperaturePoints.Controls.Add(Me.Label6)
		Me.fraTemperaturePoints.Controls.Add(Me.Label5)
		Me.fraTemperaturePoints.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraTemperaturePoints.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTemperaturePoints.Location = New System.Drawing.Point(8, 160)
		Me.fraTemperaturePoints.Name = "fraTemperaturePoints"
		Me.fraTemperaturePoints.Padding = New System.Windows.Forms.Padding(0)
		Me.fraTemperaturePoints.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraTemperaturePoints.Size = New System.Drawing.Size(425, 267)
		Me.fraTemperaturePoints.TabIndex = 41
		Me.fraTemperaturePoints.TabStop = False
		Me.fraTemperaturePoints.Text = "Paired Data Points"
		'
		'_txtConductivity_10
		'
		Me._txtConductivity_10.AcceptsReturn = True
		Me._txtConductivity_10.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_10, CType(10, Short))
		Me._txtConductivity_10.Location = New System.Drawing.Point(120, 236)
		Me._txtConductivity_10.MaxLength = 0
		Me._txtConductivity_10.Name = "_txtConductivity_10"
		Me._txtConductivity_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_10.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_10.TabIndex = 26
		Me._txtConductivity_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_9
		'
		Me._txtConductivity_9.AcceptsReturn = True
		Me._txtConductivity_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_9, CType(9, Short))
		Me._txtConductivity_9.Location = New System.Drawing.Point(120, 216)
		Me._txtConductivity_9.MaxLength = 0
		Me._txtConductivity_9.Name = "_txtConductivity_9"
		Me._txtConductivity_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_9.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_9.TabIndex = 24
		Me._txtConductivity_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_8
		'
		Me._txtConductivity_8.AcceptsReturn = True
		Me._txtConductivity_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_8, CType(8, Short))
		Me._txtConductivity_8.Location = New System.Drawing.Point(120, 196)
		Me._txtConductivity_8.MaxLength = 0
		Me._txtConductivity_8.Name = "_txtConductivity_8"
		Me._txtConductivity_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_8.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_8.TabIndex = 22
		Me._txtConductivity_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_7
		'
		Me._txtConductivity_7.AcceptsReturn = True
		Me._txtConductivity_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_7, CType(7, Short))
		Me._txtConductivity_7.Location = New System.Drawing.Point(120, 176)
		Me._txtConductivity_7.MaxLength = 0
		Me._txtConductivity_7.Name = "_txtConductivity_7"
		Me._txtConductivity_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_7.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_7.TabIndex = 20
		Me._txtConductivity_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_6
		'
		Me._txtConductivity_6.AcceptsReturn = True
		Me._txtConductivity_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_6, CType(6, Short))
		Me._txtConductivity_6.Location = New System.Drawing.Point(120, 156)
		Me._txtConductivity_6.MaxLength = 0
		Me._txtConductivity_6.Name = "_txtConductivity_6"
		Me._txtConductivity_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_6.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_6.TabIndex = 18
		Me._txtConductivity_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_5
		'
		Me._txtConductivity_5.AcceptsReturn = True
		Me._txtConductivity_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_5, CType(5, Short))
		Me._txtConductivity_5.Location = New System.Drawing.Point(120, 136)
		Me._txtConductivity_5.MaxLength = 0
		Me._txtConductivity_5.Name = "_txtConductivity_5"
		Me._txtConductivity_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_5.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_5.TabIndex = 16
		Me._txtConductivity_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_4
		'
		Me._txtConductivity_4.AcceptsReturn = True
		Me._txtConductivity_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_4, CType(4, Short))
		Me._txtConductivity_4.Location = New System.Drawing.Point(120, 116)
		Me._txtConductivity_4.MaxLength = 0
		Me._txtConductivity_4.Name = "_txtConductivity_4"
		Me._txtConductivity_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_4.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_4.TabIndex = 14
		Me._txtConductivity_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_3
		'
		Me._txtConductivity_3.AcceptsReturn = True
		Me._txtConductivity_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_3, CType(3, Short))
		Me._txtConductivity_3.Location = New System.Drawing.Point(120, 96)
		Me._txtConductivity_3.MaxLength = 0
		Me._txtConductivity_3.Name = "_txtConductivity_3"
		Me._txtConductivity_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_3.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_3.TabIndex = 12
		Me._txtConductivity_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_2
		'
		Me._txtConductivity_2.AcceptsReturn = True
		Me._txtConductivity_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_2, CType(2, Short))
		Me._txtConductivity_2.Location = New System.Drawing.Point(120, 76)
		Me._txtConductivity_2.MaxLength = 0
		Me._txtConductivity_2.Name = "_txtConductivity_2"
		Me._txtConductivity_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_2.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_2.TabIndex = 10
		Me._txtConductivity_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtConductivity_1
		'
		Me._txtConductivity_1.AcceptsReturn = True
		Me._txtConductivity_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtConductivity_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtConductivity_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtConductivity_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConductivity.SetIndex(Me._txtConductivity_1, CType(1, Short))
		Me._txtConductivity_1.Location = New System.Drawing.Point(120, 56)
		Me._txtConductivity_1.MaxLength = 0
		Me._txtConductivity_1.Name = "_txtConductivity_1"
		Me._txtConductivity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtConductivity_1.Size = New System.Drawing.Size(149, 19)
		Me._txtConductivity_1.TabIndex = 8
		Me._txtConductivity_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_10
		'
		Me._txtTemp_10.AcceptsReturn = True
		Me._txtTemp_10.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_10, CType(10, Short))
		Me._txtTemp_10.Location = New System.Drawing.Point(32, 236)
		Me._txtTemp_10.MaxLength = 0
		Me._txtTemp_10.Name = "_txtTemp_10"
		Me._txtTemp_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_10.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_10.TabIndex = 25
		Me._txtTemp_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_9
		'
		Me._txtTemp_9.AcceptsReturn = True
		Me._txtTemp_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_9, CType(9, Short))
		Me._txtTemp_9.Location = New System.Drawing.Point(32, 216)
		Me._txtTemp_9.MaxLength = 0
		Me._txtTemp_9.Name = "_txtTemp_9"
		Me._txtTemp_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_9.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_9.TabIndex = 23
		Me._txtTemp_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_8
		'
		Me._txtTemp_8.AcceptsReturn = True
		Me._txtTemp_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_8, CType(8, Short))
		Me._txtTemp_8.Location = New System.Drawing.Point(32, 196)
		Me._txtTemp_8.MaxLength = 0
		Me._txtTemp_8.Name = "_txtTemp_8"
		Me._txtTemp_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_8.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_8.TabIndex = 21
		Me._txtTemp_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_7
		'
		Me._txtTemp_7.AcceptsReturn = True
		Me._txtTemp_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_7, CType(7, Short))
		Me._txtTemp_7.Location = New System.Drawing.Point(32, 176)
		Me._txtTemp_7.MaxLength = 0
		Me._txtTemp_7.Name = "_txtTemp_7"
		Me._txtTemp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_7.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_7.TabIndex = 19
		Me._txtTemp_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_6
		'
		Me._txtTemp_6.AcceptsReturn = True
		Me._txtTemp_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_6, CType(6, Short))
		Me._txtTemp_6.Location = New System.Drawing.Point(32, 156)
		Me._txtTemp_6.MaxLength = 0
		Me._txtTemp_6.Name = "_txtTemp_6"
		Me._txtTemp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_6.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_6.TabIndex = 17
		Me._txtTemp_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_5
		'
		Me._txtTemp_5.AcceptsReturn = True
		Me._txtTemp_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_5, CType(5, Short))
		Me._txtTemp_5.Location = New System.Drawing.Point(32, 136)
		Me._txtTemp_5.MaxLength = 0
		Me._txtTemp_5.Name = "_txtTemp_5"
		Me._txtTemp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_5.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_5.TabIndex = 15
		Me._txtTemp_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_4
		'
		Me._txtTemp_4.AcceptsReturn = True
		Me._txtTemp_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_4, CType(4, Short))
		Me._txtTemp_4.Location = New System.Drawing.Point(32, 116)
		Me._txtTemp_4.MaxLength = 0
		Me._txtTemp_4.Name = "_txtTemp_4"
		Me._txtTemp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_4.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_4.TabIndex = 13
		Me._txtTemp_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_3
		'
		Me._txtTemp_3.AcceptsReturn = True
		Me._txtTemp_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_3, CType(3, Short))
		Me._txtTemp_3.Location = New System.Drawing.Point(32, 96)
		Me._txtTemp_3.MaxLength = 0
		Me._txtTemp_3.Name = "_txtTemp_3"
		Me._txtTemp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_3.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_3.TabIndex = 11
		Me._txtTemp_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_2
		'
		Me._txtTemp_2.AcceptsReturn = True
		Me._txtTemp_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_2, CType(2, Short))
		Me._txtTemp_2.Location = New System.Drawing.Point(32, 76)
		Me._txtTemp_2.MaxLength = 0
		Me._txtTemp_2.Name = "_txtTemp_2"
		Me._txtTemp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_2.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_2.TabIndex = 9
		Me._txtTemp_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_txtTemp_1
		'
		Me._txtTemp_1.AcceptsReturn = True
		Me._txtTemp_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtTemp_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTemp_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtTemp_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTemp.SetIndex(Me._txtTemp_1, CType(1, Short))
		Me._txtTemp_1.Location = New System.Drawing.Point(32, 56)
		Me._txtTemp_1.MaxLength = 0
		Me._txtTemp_1.Name = "_txtTemp_1"
		Me._txtTemp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTemp_1.Size = New System.Drawing.Size(81, 19)
		Me._txtTemp_1.TabIndex = 7
		Me._txtTemp_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(321, 25)
		Me.Label3.TabIndex = 54
		Me.Label3.Text = "Please enter at least 3 pairs of mean temperature and conductivity."
		'
		'_Label4_10
		'
		Me._Label4_10.BackColor = System.Drawing.Color.Transparent
		Me._Label4_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_10, CType(10, Short))
		Me._Label4_10.Location = New System.Drawing.Point(12, 236)
		Me._Label4_10.Name = "_Label4_10"
		Me._Label4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_10.Size = New System.Drawing.Size(17, 17)
		Me._Label4_10.TabIndex = 53
		Me._Label4_10.Text = "10:"
		'
		'_Label4_9
		'
		Me._Label4_9.BackColor = System.Drawing.Color.Transparent
		Me._Label4_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_9, CType(9, Short))
		Me._Label4_9.Location = New System.Drawing.Point(12, 216)
		Me._Label4_9.Name = "_Label4_9"
		Me._Label4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_9.Size = New System.Drawing.Size(13, 17)
		Me._Label4_9.TabIndex = 52
		Me._Label4_9.Text = "9:"
		'
		'_Label4_8
		'
		Me._Label4_8.BackColor = System.Drawing.Color.Transparent
		Me._Label4_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_8, CType(8, Short))
		Me._Label4_8.Location = New System.Drawing.Point(12, 196)
		Me._Label4_8.Name = "_Label4_8"
		Me._Label4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_8.Size = New System.Drawing.Size(13, 17)
		Me._Label4_8.TabIndex = 51
		Me._Label4_8.Text = "8:"
		'
		'_Label4_7
		'
		Me._Label4_7.BackColor = System.Drawing.Color.Transparent
		Me._Label4_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_7, CType(7, Short))
		Me._Label4_7.Location = New System.Drawing.Point(12, 176)
		Me._Label4_7.Name = "_Label4_7"
		Me._Label4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_7.Size = New System.Drawing.Size(13, 17)
		Me._Label4_7.TabIndex = 50
		Me._Label4_7.Text = "7:"
		'
		'_Label4_6
		'
		Me._Label4_6.BackColor = System.Drawing.Color.Transparent
		Me._Label4_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_6, CType(6, Short))
		Me._Label4_6.Location = New System.Drawing.Point(12, 156)
		Me._Label4_6.Name = "_Label4_6"
		Me._Label4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_6.Size = New System.Drawing.Size(13, 17)
		Me._Label4_6.TabIndex = 49
		Me._Label4_6.Text = "6:"
		'
		'_Label4_5
		'
		Me._Label4_5.BackColor = System.Drawing.Color.Transparent
		Me._Label4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_5, CType(5, Short))
		Me._Label4_5.Location = New System.Drawing.Point(12, 136)
		Me._Label4_5.Name = "_Label4_5"
		Me._Label4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_5.Size = New System.Drawing.Size(13, 17)
		Me._Label4_5.TabIndex = 48
		Me._Label4_5.Text = "5:"
		'
		'_Label4_4
		'
		Me._Label4_4.BackColor = System.Drawing.Color.Transparent
		Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_4, CType(4, Short))
		Me._Label4_4.Location = New System.Drawing.Point(12, 116)
		Me._Label4_4.Name = "_Label4_4"
		Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_4.Size = New System.Drawing.Size(13, 17)
		Me._Label4_4.TabIndex = 47
		Me._Label4_4.Text = "4:"
		'
		'_Label4_3
		'
		Me._Label4_3.BackColor = System.Drawing.Color.Transparent
		Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_3, CType(3, Short))
		Me._Label4_3.Location = New System.Drawing.Point(12, 96)
		Me._Label4_3.Name = "_Label4_3"
		Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_3.Size = New System.Drawing.Size(13, 17)
		Me._Label4_3.TabIndex = 46
		Me._Label4_3.Text = "3:"
		'
		'_Label4_2
		'
		Me._Label4_2.BackColor = System.Drawing.Color.Transparent
		Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_2, CType(2, Short))
		Me._Label4_2.Location = New System.Drawing.Point(12, 76)
		Me._Label4_2.Name = "_Label4_2"
		Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_2.Size = New System.Drawing.Size(13, 17)
		Me._Label4_2.TabIndex = 45
		Me._Label4_2.Text = "2:"
		'
		'_Label4_1
		'
		Me._Label4_1.BackColor = System.Drawing.Color.Transparent
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.SetIndex(Me._Label4_1, CType(1, Short))
		Me._Label4_1.Location = New System.Drawing.Point(12, 56)
		Me._Label4_1.Name = "_Label4_1"
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.Size = New System.Drawing.Size(13, 17)
		Me._Label4_1.TabIndex = 44
		Me._Label4_1.Text = "1:"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(120, 40)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(233, 16)
		Me.Label6.TabIndex = 43
		Me.Label6.Text = "Conductivity (BTU*in/hr*sf*°F)"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(29, 40)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(85, 16)
		Me.Label5.TabIndex = 42
		Me.Label5.Text = "Temp (°F)"
		'
		'fraPolynomial
		'
		Me.fraPolynomial.BackColor = System.Drawing.Color.White
		Me.fraPolynomial.Controls.Add(Me.txtC)
		Me.fraPolynomial.Controls.Add(Me.txtA)
		Me.fraPolynomial.Controls.Add(Me.txtB)
		Me.fraPolynomial.Controls.Add(Me.Label7)
		Me.fraPolynomial.Controls.Add(Me._Label2_3)
		Me.fraPolynomial.Controls.Add(Me._Label2_1)
		Me.fraPolynomial.Controls.Add(Me._Label2_2)
		Me.fraPolynomial.Controls.Add(Me._Label2_0)
		Me.fraPolynomial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraPolynomial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraPolynomial.Location = New System.Drawing.Point(8, 160)
		Me.fraPolynomial.Name = "fraPolynomial"
		Me.fraPolynomial.Padding = New System.Windows.Forms.Padding(0)
		Me.fraPolynomial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPolynomial.Size = New System.Drawing.Size(425, 265)
		Me.fraPolynomial.TabIndex = 36
		Me.fraPolynomial.TabStop = False
		Me.fraPolynomial.Text = "Polynomial Constants"
		Me.fraPolynomial.Visible = False
		'
		'txtC
		'
		Me.txtC.AcceptsReturn = True
		Me.txtC.BackColor = System.Drawing.SystemColors.Window
		Me.txtC.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtC.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtC.Location = New System.Drawing.Point(36, 128)
		Me.txtC.MaxLength = 0
		Me.txtC.Name = "txtC"
		Me.txtC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtC.Size = New System.Drawing.Size(165, 19)
		Me.txtC.TabIndex = 29
		'
		'txtA
		'
		Me.txtA.AcceptsReturn = True
		Me.txtA.BackColor = System.Drawing.SystemColors.Window
		Me.txtA.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtA.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtA.Location = New System.Drawing.Point(36, 80)
		Me.txtA.MaxLength = 0
		Me.txtA.Name = "txtA"
		Me.txtA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtA.Size = New System.Drawing.Size(165, 19)
		Me.txtA.TabIndex = 27
		'
		'txtB
		'
		Me.txtB.AcceptsReturn = True
		Me.txtB.BackColor = System.Drawing.SystemColors.Window
		Me.txtB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtB.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtB.Location = New System.Drawing.Point(36, 104)
		Me.txtB.MaxLength = 0
		Me.txtB.Name = "txtB"
		Me.txtB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtB.Size = New System.Drawing.Size(165, 19)
		Me.txtB.TabIndex = 28
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(12, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(393, 29)
		Me.Label7.TabIndex = 55
		Me.Label7.Text = "Please enter the constants that describe the conductivity based on the following " & _
			"equation:"
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
		Me._Label2_3.Location = New System.Drawing.Point(12, 84)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(17, 17)
		Me._Label2_3.TabIndex = 40
		Me._Label2_3.Text = "A:"
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
		Me._Label2_1.Location = New System.Drawing.Point(12, 108)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(17, 17)
		Me._Label2_1.TabIndex = 39
		Me._Label2_1.Text = "B:"
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
		Me._Label2_2.Location = New System.Drawing.Point(12, 132)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(17, 17)
		Me._Label2_2.TabIndex = 38
		Me._Label2_2.Text = "C:"
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
		Me._Label2_0.Location = New System.Drawing.Point(12, 56)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(277, 17)
		Me._Label2_0.TabIndex = 37
		Me._Label2_0.Text = "Conductivity=A + B*Temp + C*Temp^2"
		'
		'frmAddEditInsulation
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(441, 463)
		'Mono sizes a form without a control box as if it had no title bar, which then hides the bottom: grow to fit the controls
		Me.AutoSize = True
		Me.ControlBox = False
		Me.Controls.Add(Me.fraGeneral)
		Me.Controls.Add(Me.fraConductivityDataType)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdApply)
		Me.Controls.Add(Me.fraTemperaturePoints)
		Me.Controls.Add(Me.fraPolynomial)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAddEditInsulation"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Add / Edit Insulation Material"
		Me.fraGeneral.ResumeLayout(False)
		Me.fraConductivityDataType.ResumeLayout(False)
		Me.fraTemperaturePoints.ResumeLayout(False)
		Me.fraPolynomial.ResumeLayout(False)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtConductivity, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTemp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
