<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmExcelControl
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
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents cmdEdit As System.Windows.Forms.Button
	Public WithEvents lstItems As System.Windows.Forms.ListBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmExcelControl))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.lstItems = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'CommonDialog1Open
        '
        '
        'frmExcelControl
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "Form1"
        Me.ClientSize = New System.Drawing.Size(606, 271)
        Me.Location = New System.Drawing.Point(3, 23)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmExcelControl"
        '
        'cmdEdit
        '
        Me.cmdEdit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.Size = New System.Drawing.Size(121, 25)
        Me.cmdEdit.Location = New System.Drawing.Point(476, 240)
        Me.cmdEdit.TabIndex = 2
        Me.cmdEdit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.CausesValidation = True
        Me.cmdEdit.Enabled = True
        Me.cmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEdit.TabStop = True
        Me.cmdEdit.Name = "cmdEdit"
        '
        'lstItems
        '
        Me.lstItems.Size = New System.Drawing.Size(589, 215)
        Me.lstItems.Location = New System.Drawing.Point(8, 24)
        Me.lstItems.TabIndex = 0
        Me.lstItems.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lstItems.BackColor = System.Drawing.SystemColors.Window
        Me.lstItems.CausesValidation = True
        Me.lstItems.Enabled = True
        Me.lstItems.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstItems.IntegralHeight = True
        Me.lstItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstItems.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.lstItems.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstItems.Sorted = False
        Me.lstItems.TabStop = True
        Me.lstItems.Visible = True
        Me.lstItems.MultiColumn = False
        Me.lstItems.Name = "lstItems"
        '
        'Label1
        '
        Me.Label1.Text = "Select System Component:"
        Me.Label1.Size = New System.Drawing.Size(365, 17)
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.TabIndex = 1
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(cmdEdit)
        Me.Controls.Add(lstItems)
        Me.Controls.Add(Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
