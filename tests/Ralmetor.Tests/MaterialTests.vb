''' <summary>
''' Adds and edits insulations and fuels through the materials dialogs and checks that the changes
''' reach the main form, the configuration file and the next calculation. Each dialog is driven by
''' AnswerDialog: one callback fills the form and then applies or cancels it, and the other clicks
''' the menu item that opens the dialog. Persistence is checked by a second CApplication that loads
''' the configuration again and reads its item at Count, so the tests expect a new entry to be added
''' last. Edits act on the entry selected in the main form's combo box, so each test selects it
''' first. The renaming test renames the insulation back at the end.
''' </summary>
Public Class MaterialTests
    <Fact>
    Public Sub AddedInsulationWithTemperaturePointsIsSavedAndCalculatedWith()
        Dim frm As frmMain = DefaultJob()

        AnswerDialog(Of frmAddEditInsulation)(Sub(frmEdit)
                                                  frmEdit.txtName.Text = "Test Blanket"
                                                  frmEdit.optPairedData.Checked = True
                                                  ' Three temperature and conductivity pairs: 0.25 at
                                                  ' 100, 0.35 at 300 and 0.5 at 500.
                                                  frmEdit.txtTemp(1).Text = "100" : frmEdit.txtConductivity(1).Text = "0.25"
                                                  frmEdit.txtTemp(2).Text = "300" : frmEdit.txtConductivity(2).Text = "0.35"
                                                  frmEdit.txtTemp(3).Text = "500" : frmEdit.txtConductivity(3).Text = "0.5"
                                                  frmEdit.cmdApply.PerformClick()
                                              End Sub, Sub() frm.mnuMaterialsAddInsulation.PerformClick())
        Dim lIndex = frm.cboInsulations.FindStringExact("Test Blanket")
        Assert.True(lIndex >= 0)
        ' The new combo entry's item data equals the insulation count, the index of the new
        ' insulation at the end of the collection.
        Assert.Equal(mcApplication.Insulations.Count, Microsoft.VisualBasic.Compatibility.VB6.GetItemData(frm.cboInsulations, lIndex))

        Dim cRestarted As New CApplication
        cRestarted.LoadConfigurationFile()
        ' The reloaded collection is read at Count, the position where the new insulation is
        ' expected.
        Dim cInsulation As CInsulation = cRestarted.Insulations.Item(cRestarted.Insulations.Count)
        Assert.Equal("Test Blanket", cInsulation.Name)
        Assert.Equal("User", cInsulation.CreatedBy)
        Assert.Equal(3, cInsulation.TemperaturePoints.Count)
        Assert.Equal(0.35F, cInsulation.TemperaturePoints.Item(2).Conductivity)

        'The layer conducts as its points say: 0.35 at a 300 F mean, between the others' figures
        frm.flxInsulationLayers.Item(2, 1).Value = "Test Blanket"
        frm.flxInsulationLayers.Item(3, 1).Value = "Fix"
        Messages(Sub() frm.cmdCalculate.PerformClick())
        Assert.InRange(CSng(mcApplication.HeatLossCalculator.InsulationLayers.Item(1).Conductivity), 0.25F, 0.35F)
        Assert.InRange(CSng(mcApplication.HeatLossCalculator.InsulationLayers.Item(1).Conductivity), 0.25F, 0.35F)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub EditedFuelCostIsSavedAndACancelledDialogChangesNothing()
        Dim frm As frmMain = DefaultJob()

        AnswerDialog(Of frmAddEditFuel)(Sub(frmEdit)
                                            frmEdit.txtName.Text = "Wood Chips"
                                            frmEdit.txtCost.Text = "40"
                                            frmEdit.cmdApply.PerformClick()
                                        End Sub, Sub() frm.mnuMaterialsAddFuel.PerformClick())
        ' The edit dialogs below act on the fuel selected here.
        frm.cboFuelType.SelectedIndex = frm.cboFuelType.FindStringExact("Wood Chips")
        Dim cFuel As CFuel = mcApplication.Fuels.Item(mcApplication.Fuels.Count)
        AnswerDialog(Of frmAddEditFuel)(Sub(frmEdit)
                                            frmEdit.txtCost.Text = "9.99"
                                            frmEdit.cmdCancel.PerformClick()
                                        End Sub, Sub() frm.mnuMaterialsEditFuel.PerformClick())
        ' Cancel discards the typed 9.99, so the stored cost stays 40.
        Assert.Equal(40.0F, cFuel.Cost)

        AnswerDialog(Of frmAddEditFuel)(Sub(frmEdit)
                                            frmEdit.txtCost.Text = "9.99"
                                            frmEdit.cmdApply.PerformClick()
                                        End Sub, Sub() frm.mnuMaterialsEditFuel.PerformClick())
        Assert.Equal(9.99F, cFuel.Cost)
        Dim cRestarted As New CApplication
        cRestarted.LoadConfigurationFile()
        Dim cSaved As CFuel = cRestarted.Fuels.Item(cRestarted.Fuels.Count)
        Assert.Equal("Wood Chips", cSaved.Name)
        Assert.Equal(9.99F, cSaved.Cost)
        Assert.True(frm.cmdCalculate.Enabled)
    End Sub

    <Fact>
    Public Sub FuelWithATextEfficiencyKeepsItAndAFailedSaveSaysSo()
        Dim frm As frmMain = DefaultJob()
        Dim cFuel As CFuel = mcApplication.Fuels.Item(1)
        Dim sngEfficiency As Single = cFuel.ConversionEfficiency
        Dim sConfig As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "3EPlus", "RalmetorConfig.xml")
        Dim Apply = Sub(sCost As String) AnswerDialog(Of frmAddEditFuel)(Sub(frmEdit)
                                                                             frmEdit.txtCost.Text = sCost
                                                                             ' Each apply also enters a non-numeric efficiency;
                                                                             ' the fuel must keep its old efficiency while the
                                                                             ' dialog still closes.
                                                                             frmEdit.txtEfficiency.Text = "eighty"
                                                                             frmEdit.cmdApply.PerformClick()
                                                                             Assert.False(frmEdit.Visible)
                                                                         End Sub, Sub() frm.mnuMaterialsEditFuel.PerformClick())

        frm.cboFuelType.SelectedIndex = frm.cboFuelType.FindStringExact(cFuel.Name)
        Dim sngCost As Single = cFuel.Cost
        Assert.Equal("", Messages(Sub() Apply("7.5")))
        Assert.Equal(7.5F, cFuel.Cost)
        Assert.Equal(sngEfficiency, cFuel.ConversionEfficiency)

        'A configuration that cannot be saved is reported
        IO.File.Move(sConfig, sConfig & ".away")
        Try
            ' Applies the original cost while the file is away; the message reporting the failed
            ' save must start with this text.
            Assert.StartsWith("An error has occured while saving material data.", Messages(Sub() Apply(CStr(sngCost))))
        Finally
            IO.File.Move(sConfig & ".away", sConfig)
        End Try
        DefaultJob()
    End Sub

    <Fact>
    Public Sub RenamedInsulationKeepsItsLayer()
        Dim frm As frmMain = DefaultJob()
        ' The first layer's insulation name, kept so it can be renamed back at the end.
        Dim sName As String = frm.flxInsulationLayers.Item(2, 1).Value
        Dim Rename = Sub(sNew As String) AnswerDialog(Of frmAddEditInsulation)(Sub(frmEdit)
                                                                                   frmEdit.txtName.Text = sNew
                                                                                   frmEdit.cmdApply.PerformClick()
                                                                               End Sub, Sub() frm.mnuMaterialsEditInsulation.PerformClick())

        frm.cboInsulations.SelectedIndex = frm.cboInsulations.FindStringExact(sName)
        Rename("Renamed Wool")
        ' The rename must update both the layer grid cell and the combo text.
        Assert.Equal("Renamed Wool", frm.flxInsulationLayers.Item(2, 1).Value)
        Assert.Equal("Renamed Wool", frm.cboInsulations.Text)
        frm.flxInsulationLayers.Item(3, 1).Value = "Fix"
        Messages(Sub() frm.cmdCalculate.PerformClick())
        ' The calculator's first layer must carry the new name after the calculation.
        Assert.Equal("Renamed Wool", mcApplication.HeatLossCalculator.InsulationLayers.Item(1).Name)
        ' Restores the original name so the configuration file ends as it began.
        Rename(sName)
        DefaultJob()
    End Sub
End Class
