' Edits one insulation record held in mTempInsulation, which must be set before LoadData or Apply
' runs. LoadData copies the record into the controls, and Apply writes the controls back and hides
' the form. Conductivity is kept either as constants A, B and C or as up to ten
' temperature/conductivity rows. Both buttons set Cancel before hiding, so the caller can read it
' afterwards.
Option Strict Off
Option Explicit On
Friend Class frmAddEditInsulation
	Inherits System.Windows.Forms.Form
	Public mTempInsulation As CInsulation
	Public Cancel As Boolean
	Public Edit As Boolean
	
	Sub LoadData()
		On Error GoTo ErrorHandler
		
		Dim TemperaturePoint As CTemperaturePoint
		
		txtName.Text = mTempInsulation.Name
		txtMaxTemp.Text = CStr(mTempInsulation.MaxTemp)
		txtMinTemp.Text = CStr(mTempInsulation.MinTemp)
		
		If mTempInsulation.Active = True Then
			cboActive.SelectedIndex = 0
		Else
			cboActive.SelectedIndex = 1
		End If
		' InsulationType is one-based while the list index is zero-based, so type 1 selects the
		' first entry.
		cboGenericMaterial.SelectedIndex = mTempInsulation.InsulationType - 1
		
		' Any nonzero constant selects the polynomial view; Apply zeroes all three for paired
		' data, so the next load shows the rows again.
		If mTempInsulation.A <> 0 Or mTempInsulation.B <> 0 Or mTempInsulation.C <> 0 Then
			optPolynomial.Checked = True
			txtA.Text = CStr(mTempInsulation.A)
			txtB.Text = CStr(mTempInsulation.B)
			txtC.Text = CStr(mTempInsulation.C)
		Else
			For	Each TemperaturePoint In mTempInsulation.TemperaturePoints
				' Each point's Row picks which numbered pair of text boxes it fills.
				txtTemp(CShort(TemperaturePoint.Row)).Text = CStr(TemperaturePoint.Temperature)
				txtConductivity(CShort(TemperaturePoint.Row)).Text = CStr(TemperaturePoint.Conductivity)
			Next TemperaturePoint
		End If
		
		Exit Sub
' Any error ends loading silently, leaving the fields filled so far.
ErrorHandler:
		
	End Sub
	
	Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
		On Error GoTo ErrorHandler
		
		Dim TemperaturePoint As CTemperaturePoint
		Dim i As Integer
		
		Cancel = False
		
		mTempInsulation.Name = txtName.Text
		
		If IsNumeric(txtMaxTemp.Text) Then
			mTempInsulation.MaxTemp = CSng(txtMaxTemp.Text)
		End If
		If IsNumeric(txtMinTemp.Text) Then
			mTempInsulation.MinTemp = CSng(txtMinTemp.Text)
		End If
		
		If cboActive.SelectedIndex = 0 Then
			mTempInsulation.Active = True
		Else
			mTempInsulation.Active = False
		End If
		mTempInsulation.InsulationType = cboGenericMaterial.SelectedIndex + 1
		
		'if polynomial constants
		If optPairedData.Checked = False Then
			If IsNumeric(txtA.Text) Then mTempInsulation.A = CSng(txtA.Text)
			If IsNumeric(txtB.Text) Then mTempInsulation.B = CSng(txtB.Text)
			If IsNumeric(txtC.Text) Then mTempInsulation.C = CSng(txtC.Text)
			' Count is read once when the loop starts, so removing item 1 that many times empties
			' the list, dropping stored points when constants are used.
			For i = 1 To mTempInsulation.TemperaturePoints.Count
				mTempInsulation.TemperaturePoints.Remove(1)
			Next i
			
		Else
			'Paired data
			mTempInsulation.A = 0
			mTempInsulation.B = 0
			mTempInsulation.C = 0
			For i = 1 To mTempInsulation.TemperaturePoints.Count
				mTempInsulation.TemperaturePoints.Remove(1)
			Next i
			For i = 1 To 10
				' Rows with either box blank are skipped; a non-numeric entry leaves that value of
				' the new point unassigned.
				If txtTemp(CShort(i)).Text <> "" And txtConductivity(CShort(i)).Text <> "" Then
					TemperaturePoint = New CTemperaturePoint
					TemperaturePoint.Row = i
					If IsNumeric(txtTemp(CShort(i)).Text) Then TemperaturePoint.Temperature = CSng(txtTemp(CShort(i)).Text)
					If IsNumeric(txtConductivity(CShort(i)).Text) Then TemperaturePoint.Conductivity = CSng(txtConductivity(CShort(i)).Text)
					mTempInsulation.TemperaturePoints.Add(TemperaturePoint)
				End If
			Next i
			
		End If
		
		' Hide keeps the form and its fields available for the caller to read.
		Me.Hide()
		Exit Sub
ErrorHandler:
		MsgBox("An error has occured while applying the insulation data.  " & Err.Number & ": " & Err.Description)
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Cancel = True
		Me.Hide()
	End Sub
	
	Private Sub frmAddEditInsulation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Defaults apply only when nothing is selected, so a selection made earlier is kept.
		If cboGenericMaterial.SelectedIndex = -1 Then
			cboGenericMaterial.SelectedIndex = 0
		End If

		If cboActive.SelectedIndex = -1 Then
			cboActive.SelectedIndex = 0
		End If
	End Sub
	
	Private Sub optPairedData_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPairedData.CheckedChanged
		' Checked is late-bound under Option Strict Off; only the option being turned on swaps the
		' panels, so the other option's unchecking event changes nothing.
		If eventSender.Checked Then
			fraTemperaturePoints.Visible = True
			fraPolynomial.Visible = False
		End If
	End Sub
	
	Private Sub optPolynomial_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPolynomial.CheckedChanged
		If eventSender.Checked Then
			fraTemperaturePoints.Visible = False
			fraPolynomial.Visible = True
		End If
	End Sub
End Class
