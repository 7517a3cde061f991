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
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
	End Sub
	
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        SaveCostData()
        Me.Close()
	End Sub
	
	Private Sub SaveCostData()
		Dim n As Integer
		' A failed conversion, such as an empty box, jumps to bail and stops the loop, so earlier
		' rows stay written and later rows keep their old values.
		On Error GoTo bail
		' Collect up the cost data from user and then either put it in the
		' cost database as is or convert it from SI to English.
		' Note: They are different databases. one is SI the other English.
		For n = 0 To 17
			If mIsSI Then
				' Rows are one-based: boxes 0-5 are single layer, 6-11 double and 12-17 triple.
				With mLocalCostData.data(mSurfaceNumber + 1, n + 1)
					' Rounded to whole inches, so 1.97 is stored as 2.
					.Thickness = VB6.Format(modConversion.MMToInches(txtThickness(n).Text), "0")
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
		Exit Sub
bail:
        MsgBox("An error has occured storing the cost data.")
	End Sub
	
	Private Sub txtCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCost.TextChanged
		' bLoadingData keeps filling the boxes from code from clearing the box; any user edit
		' makes Save write UserCost.
		If Not bLoadingData Then chkUseFEA.Checked = False
	End Sub
	
	Private Sub txtThickness_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtThickness.TextChanged
		If Not bLoadingData Then chkUseFEA.Checked = False
    End Sub

End Class
