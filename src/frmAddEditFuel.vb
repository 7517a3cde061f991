''' <summary>
''' Edits the CFuel held in mTempFuel in place: LoadData copies the fuel into the controls, Apply
''' copies them back, and Cancel writes nothing, so mTempFuel must be set before either runs. Both
''' buttons only hide the form, leaving the Cancel flag to show which button closed it. Pollutants
''' appear in up to eight numbered rows, and Apply rebuilds the whole pollutant list from those
''' rows.
''' </summary>
Friend Class frmAddEditFuel
    Inherits System.Windows.Forms.Form
    Public mTempFuel As CFuel
    ''' <summary>
    ''' False after an Apply that completes or fails partway; a failed Apply also keeps the form
    ''' open.
    ''' </summary>
    Public Cancel As Boolean
    Public Edit As Boolean

    Public Sub LoadData()
        ' Any error ends loading silently, leaving the remaining controls unfilled.
        On Error GoTo F_Err

        With mTempFuel
            txtName.Text = .Name

            If .Active Then
                cboActive.SelectedIndex = 0
            Else
                cboActive.SelectedIndex = 1
            End If

            Dim i As Integer
            ' Pollutants after the eighth have no row and are not shown, so a fuel with ten fills
            ' rows 1 to 8 only.
            For i = 1 To .Pollutants.Count
                If i <= 8 Then
                    txtPollutantName(i).Text = .Pollutants(i).Name
                    txtPollutantAmount(i).Text = .Pollutants(i).Amount
                End If
            Next i

            ' System-created fuels lock their name, BTU units, unit cost factor and first three
            ' pollutant rows, while cost, efficiency and rows 4 to 8 stay editable.
            If .CreatedBy = "System" Then
                Dim j As Integer
                For j = 1 To 3
                    txtPollutantName(j).Enabled = False
                    txtPollutantAmount(j).Enabled = False
                Next j
                txtName.Enabled = False
                txtBTUUnits.Enabled = False
                txtUnitCostFactor.Enabled = False
            End If

            txtCost.Text = .Cost
            txtCostUnits.Text = .CostUnits
            txtBTU.Text = .BTU
            txtBTUUnits.Text = .BTUUnits
            txtUnitCostFactor.Text = .UnitCostFactor
            txtEfficiency.Text = .ConversionEfficiency
        End With
        Exit Sub
F_Err:
    End Sub

    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        On Error GoTo F_Err
        Cancel = False

        With mTempFuel
            .Name = txtName.Text

            If cboActive.SelectedIndex = 0 Then
                .Active = True
            Else
                .Active = False
            End If

            ' A non-numeric entry keeps the previous cost, BTU, unit cost factor or efficiency.
            If IsNumeric(txtCost.Text) Then .Cost = txtCost.Text
            .CostUnits = txtCostUnits.Text
            If IsNumeric(txtBTU.Text) Then .BTU = txtBTU.Text
            .BTUUnits = txtBTUUnits.Text
            If IsNumeric(txtUnitCostFactor.Text) Then .UnitCostFactor = txtUnitCostFactor.Text
            If IsNumeric(txtEfficiency.Text) Then .ConversionEfficiency = txtEfficiency.Text

            'Apply information to the pollutant data
            Dim i As Integer
            ' Removing index 1 once per item empties the collection, because each removal shifts
            ' the rest down.
            For i = 1 To .Pollutants.Count
                .Pollutants.Remove(1)
            Next i

            Dim pol As CPollutant
            For i = 1 To 8
                    ' A row is kept only with a non-empty name and numeric amount, so clearing
                    ' either drops that pollutant, and IDs follow row numbers: with rows 2 and 5
                    ' filled, the IDs are 2 and 5.
                    If txtPollutantName(i).Text <> "" And IsNumeric(txtPollutantAmount(i).Text) Then
                        pol = New CPollutant
                        pol.ID = i
                        pol.CreatedBy = "User"
                        pol.Name = txtPollutantName(i).Text
                        pol.Amount = txtPollutantAmount(i).Text

                        .Pollutants.Add(pol)
                    End If
            Next i
        End With

        Me.Hide()
        Exit Sub
F_Err:
        MsgBox("An error has occured while applying the fuel data.  " & Err.Number & ": " & Err.Description)
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Cancel = True
        Me.Hide()
    End Sub
End Class
