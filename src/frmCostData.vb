Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmCostData
	Inherits System.Windows.Forms.Form
	
	'Cost Database
	
	Private mLocalCostData As CCostData
	Private data As CThicknessCost
	Private mSurfaceNumber As Integer
	Private mIsSI As Boolean
	Private bLoadingData As Boolean
	Private mComplexityFactor As Single
	''' <summary>
	''' Hands the form the cost data of surface SurfaceNumber (0 = surface 1), the unit system and
	''' the surface's complexity factor, and fills the boxes.
	''' </summary>
	Public Sub LoadData(ByVal CostData As CCostData, ByVal SurfaceNumber As Integer, ByVal IsSI As Boolean, ByVal ComplexityFactor As Single)
		mLocalCostData = CostData
		mSurfaceNumber = SurfaceNumber
		mIsSI = IsSI
		mComplexityFactor = ComplexityFactor
		If SurfaceNumber > 25 Then
			lblPipe.Text = Choose(SurfaceNumber - 25, "Vertical Flat Surface", "Top of Tank or Duct", "Bottom of Tank or Duct")
		ElseIf IsSI Then
			lblPipe.Text = "Pipe Size: " & mcApplication.Pipes.Item(SurfaceNumber + 1).USMetric & " mm"
		Else
			lblPipe.Text = "Pipe Size: " & mcApplication.Pipes.Item(SurfaceNumber + 1).USNPS & " in"
		End If
		bLoadingData = True
		chkUseFEA.Checked = Not CostData.data(SurfaceNumber + 1, 1).UserData
		ShowCostData()
	End Sub
	
	''' <summary>
	''' Fills the boxes with the FEA estimate (Cost) or the user's costs (UserCost) times the
	''' complexity factor, per foot or square foot, or per metre or square metre in SI.
	''' </summary>
	Private Sub ShowCostData()
		Dim n As Integer
		bLoadingData = True
		For n = 0 To 17
			data = mLocalCostData.data(mSurfaceNumber + 1, n + 1)
			If mIsSI Then
				txtThickness(n).Text = VB6.Format(modConversion.InchesToMM(data.Thickness), "0")
				txtCost(n).Text = VB6.Format(IIf(chkUseFEA.Checked, data.Cost, data.UserCost) * mComplexityFactor / IIf(mSurfaceNumber > 25, modConversion.SqftToSqm(1), modConversion.FootToMeter(1)), "0.00")
			Else
				txtThickness(n).Text = CStr(data.Thickness)
				txtCost(n).Text = VB6.Format(IIf(chkUseFEA.Checked, data.Cost, data.UserCost) * mComplexityFactor, "0.00")
			End If
		Next n
		bLoadingData = False
	End Sub
	
	''' <summary>
	''' Checked shows the FEA estimate, built when none is loaded; unchecked the user's costs. An
	''' edit in a box clears the check box and keeps what was typed.
	''' </summary>
	Private Sub chkUseFEA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		mcApplication.Report.mbFEAMethod = chkUseFEA.Checked
		If bLoadingData Or ActiveControl IsNot chkUseFEA Then Exit Sub
		If chkUseFEA.Checked And Not mLocalCostData.IsCostDataLoaded Then mcApplication.Report.GetFEA()
		ShowCostData()
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
	End Sub
	
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        If SaveCostData() Then Me.Close()
	End Sub
	
	Private Function SaveCostData() As Boolean
		Dim n As Integer
		' A failed conversion, such as an empty box, jumps to bail and stops the loop, so earlier
		' rows stay written and later rows keep their old values. It returns False then, and the
		' form stays open with what was typed.
		On Error GoTo bail
		' Collect up the cost data from user and then either put it in the
		' cost database as is or convert it from SI to English.
		' Note: They are different databases. one is SI the other English.
		For n = 0 To 17
			If mIsSI Then
				' Rows are one-based: boxes 0-5 are single layer, 6-11 double and 12-17 triple.
				With mLocalCostData.data(mSurfaceNumber + 1, n + 1)
					' Rounded to tenths of an inch, so 38 mm is stored as 1.5.
					.Thickness = VB6.Format(modConversion.MMToInches(txtThickness(n).Text), "0.0")
					If chkUseFEA.Checked Then
						' Surfaces above 25 are costed per area, the rest per length.
						If mSurfaceNumber > 25 Then
							.Cost = CDbl(txtCost(n).Text) / modConversion.SqmToSqft(1) / mComplexityFactor ' Convert to $/Sqm to Convert to $PerSqft
						Else
							.Cost = CDbl(txtCost(n).Text) / modConversion.MeterToFoot(1) / mComplexityFactor ' Convert to $/Sqm to Convert to $PerSqft
						End If
					Else
						If mSurfaceNumber > 25 Then
							.UserCost = CDbl(txtCost(n).Text) / modConversion.SqmToSqft(1) / mComplexityFactor ' Convert to $/Sqm to Convert to Sqft
						Else
							.UserCost = CDbl(txtCost(n).Text) / modConversion.MeterToFoot(1) / mComplexityFactor  ' 2005-04-22 needs to convert from $/m to $/ft
						End If
					End If
				End With
			Else
				With mLocalCostData.data(mSurfaceNumber + 1, n + 1)
					.Thickness = txtThickness(n).Text
					If chkUseFEA.Checked Then
						.Cost = CSng(txtCost(n).Text) / mComplexityFactor
					Else
						.UserCost = CSng(txtCost(n).Text) / mComplexityFactor
					End If
				End With
				End If
				If chkUseFEA.Checked Then
					mLocalCostData.data(mSurfaceNumber + 1, n + 1).UserData = False
				Else
					mLocalCostData.data(mSurfaceNumber + 1, n + 1).UserData = True
				End If
		Next n
		SaveCostData = True
		Exit Function
bail:
        MsgBox("An error has occured storing the cost data.")
	End Function
	
	Private Sub txtCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCost.TextChanged
		' bLoadingData keeps filling the boxes from code from clearing the box; any user edit
		' makes Save write UserCost.
		If Not bLoadingData Then chkUseFEA.Checked = False
	End Sub
	
	Private Sub txtThickness_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtThickness.TextChanged
		If Not bLoadingData Then chkUseFEA.Checked = False
    End Sub

End Class
