''' <summary>
''' Drives the cost-data dialog for the surface chosen on the economics screen and checks how its
''' values reach the report and the results grid. EditCostData clicks the main form's edit button
''' and passes the opened dialog to a callback through AnswerDialog, so every check on the dialog
''' runs inside that callback. The dialog's FEA figure is compared with the report's cost-data cost
''' times the surface's complexity coefficient. Typing a cost unchecks the FEA box and marks the
''' entry as user data. Checking the box again restores the estimate and clears that mark.
''' </summary>
Public Class CostDataTests
    ''' <summary>
    ''' Opens the cost data of the chosen surface from the economics screen and hands the form to Answer.
    ''' </summary>
    Private Sub EditCostData(ByVal frm As frmMain, ByVal Answer As Action(Of frmCostData))
        AnswerDialog(Of frmCostData)(Answer, Sub() frm.cmdEditCostData.PerformClick())
    End Sub

    <Fact>
    Public Sub SavedCostIsWhatTheNextEconomicsRunUses()
        Dim frm As frmMain = DefaultJob()
        Dim sngComplexity As Single

        Navigate(frm, 2, 1)
        EditCostData(frm, Sub(frmCost)
                              Assert.Equal("Pipe Size: 0.5 in", frmCost.lblPipe.Text)
                              Assert.True(frmCost.chkUseFEA.Checked)
                              Assert.Equal("1.5", frmCost.txtThickness(1).Text)
                              ' Captured in the first dialog so the second dialog, opened after
                              ' the typed 25.00 was saved, is checked against the same
                              ' coefficient; the two edits must run in this order.
                              sngComplexity = mcApplication.Report.msngComplexityCoefficient(1)
                              Assert.Equal(mcApplication.Report.CostData.data(1, 2).Cost * sngComplexity, CSng(frmCost.txtCost(1).Text), 2)
                              frmCost.txtCost(1).Text = "25.00"
                              Assert.False(frmCost.chkUseFEA.Checked)
                              Assert.Equal("25.00", frmCost.txtCost(1).Text)
                              frmCost.cmdSave.PerformClick()
                          End Sub)
        Assert.False(mcApplication.Report.mbFEAMethod)
        Assert.True(mcApplication.Report.CostData.data(1, 2).UserData)
        Messages(Sub() frm.cmdCalculate.PerformClick())
        Assert.Equal("1.5", frm.flxResults.Item(0, 2).Value)
        ' Row 2 of the results grid is the 1.5 in thickness, and its cost column now shows the
        ' typed 25.00 instead of the estimate.
        Assert.Equal("25.00", frm.flxResults.Item(1, 2).Value)

        'Back to the FEA estimate
        EditCostData(frm, Sub(frmCost)
                              Assert.Equal("25.00", frmCost.txtCost(1).Text)
                              frmCost.ActiveControl = frmCost.chkUseFEA
                              frmCost.chkUseFEA.Checked = True
                              Assert.Equal(mcApplication.Report.CostData.data(1, 2).Cost * sngComplexity, CSng(frmCost.txtCost(1).Text), 2)
                              frmCost.cmdSave.PerformClick()
                          End Sub)
        Assert.False(mcApplication.Report.CostData.data(1, 2).UserData)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SIBoxesSaveBackToTheSameThicknessAndCost()
        Dim frm As frmMain = DefaultJob()
        Dim sCost As String = ""

        Navigate(frm, 2, 1)
        frm.UnitsChange("SI")
        EditCostData(frm, Sub(frmCost)
                              Assert.Equal("38", frmCost.txtThickness(1).Text)
                              sCost = frmCost.txtCost(1).Text
                              frmCost.cmdSave.PerformClick()
                          End Sub)
        ' The box showed 38 (1.5 × 25.4 = 38.1, rounded), yet saving it unchanged stores exactly
        ' 1.5 rather than 38 / 25.4 ≈ 1.496.
        Assert.Equal(1.5F, mcApplication.Report.CostData.data(1, 2).Thickness)
        EditCostData(frm, Sub(frmCost)
                              Assert.Equal("38", frmCost.txtThickness(1).Text)
                              Assert.Equal(sCost, frmCost.txtCost(1).Text)
                              frmCost.cmdCancel.PerformClick()
                          End Sub)
        DefaultJob()
    End Sub
End Class
