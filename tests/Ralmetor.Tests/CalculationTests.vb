''' <summary>
''' Tests that drive frmMain the way a user would: each takes the form from DefaultJob, sets its
''' fields, grids and combo boxes, clicks cmdCalculate, and reads the flxResults grid back one
''' column at a time through ResultColumn. Calculate returns the text Messages gives for that click,
''' and the tests treat "" as a run with no message and otherwise check the message's start or whole
''' text. Columns 0 to 3 of the results are thickness, surface temperature, heat flow and, in the
''' first test, a yearly figure. Several tests end by putting back what they changed (DefaultJob,
''' UnitsChange("English"), cboSystemUnits index 1), so later tests start from the default settings.
''' </summary>
Public Class CalculationTests
    ''' <summary>
    ''' Clicking through PerformClick runs the form's own Click handler, so validation and messages
    ''' happen as they would for a user.
    ''' </summary>
    Private Function Calculate(ByVal frm As frmMain) As String
        Return Messages(Sub() frm.cmdCalculate.PerformClick())
    End Function

    ''' <summary>
    ''' -1 stands for "nothing selected", which the failing runs assert; otherwise the first
    ''' selected row's index is returned.
    ''' </summary>
    Private Function SelectedRow(ByVal frm As frmMain) As Integer
        If frm.flxResults.SelectedRows.Count = 0 Then Return -1
        Return frm.flxResults.SelectedRows(0).Index
    End Function

    <Fact>
    Public Sub VariedLayerOnA4InchPipeGivesFallingSurfaceTemperatureAndHeatFlow()
        Dim frm As frmMain = DefaultJob()

        Assert.Equal("", Calculate(frm))
        Dim sngThickness = ResultColumn(frm, 0), sngTemperature = ResultColumn(frm, 1), sngHeatFlow = ResultColumn(frm, 2), sngYearly = ResultColumn(frm, 3)
        ' The default job lists twelve thicknesses, 0.5 to 6 in steps of 0.5, one result row each.
        Assert.Equal({0.5, 1, 1.5, 2, 2.5, 3, 3.5, 4, 4.5, 5, 5.5, 6}, sngThickness)
        For lRow = 1 To sngThickness.Length - 1
            Assert.True(sngTemperature(lRow) < sngTemperature(lRow - 1))
            Assert.True(sngHeatFlow(lRow) < sngHeatFlow(lRow - 1))
        Next
        Assert.InRange(sngTemperature(0), 76, 299)
        Assert.InRange(sngHeatFlow(1), 40, 150)
        ' The yearly column is heat flow times 8760 hours over 1000, compared after rounding to
        ' whole numbers: 100 Btu/hr/ft gives 876.
        Assert.Equal(sngHeatFlow(1) * 8760 / 1000, sngYearly(1), 0)
        Assert.Equal("Heat Flow (Btu/hr/ft)", frm.flxResults.Columns(2).HeaderText)
    End Sub

    <Fact>
    Public Sub BarePipeLosesFarMoreThanAnInsulatedOne()
        Dim frm As frmMain = DefaultJob()

        ' With "Fix" in column 3 of the layer row the run gives a single result row, as the next
        ' assertion expects.
        frm.flxInsulationLayers.Item(3, 1).Value = "Fix"
        Calculate(frm)
        Assert.Equal(1, frm.flxResults.RowCount)
        Dim sngInsulated = ResultColumn(frm, 2)(0)

        ' Removing the layer at the current cell leaves the pipe bare, so the next run reports a
        ' thickness of 0.
        frm.flxInsulationLayers.CurrentCell = frm.flxInsulationLayers.Item(0, 1)
        frm.cmdRemoveLayer.PerformClick()
        Assert.Equal(2, frm.flxInsulationLayers.Rows.Count)
        Calculate(frm)
        Assert.Equal(0, ResultColumn(frm, 0)(0))
        ' A bare surface stays close to the process temperature of 300 that the default job uses.
        Assert.InRange(ResultColumn(frm, 1)(0), 290, 300)
        Assert.True(ResultColumn(frm, 2)(0) > 5 * sngInsulated)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub ThicknessListsFollowTheThicknessSystem()
        Dim frm As frmMain = DefaultJob()

        ' Index 2 of cboSystemUnits with an even increment of 1.5 yields 1.5, 3, 4.5 and 6; index
        ' 1 is put back at the end.
        frm.cboSystemUnits.SelectedIndex = 2
        frm.txtEvenIncrement.Text = "1.5"
        Calculate(frm)
        Assert.Equal({1.5, 3, 4.5, 6}, ResultColumn(frm, 0))
        frm.cboSystemUnits.SelectedIndex = 1
    End Sub

    <Fact>
    Public Sub PersonnelProtectionSelectsTheThinnestRowAtOrBelowTheMaximum()
        Dim frm As frmMain = DefaultJob()

        ' Index 1 is the personnel-protection limit: the selected row is the first at or below 100
        ' degrees, so the row above it must still be over 100.
        frm.cboInsulationThicknessCalculationType.SelectedIndex = 1
        frm.txtMaxSurfaceTemp.Text = "100"
        Assert.Equal("", Calculate(frm))
        Dim sngTemperature = ResultColumn(frm, 1)
        Dim lRow = SelectedRow(frm)
        Assert.True(lRow > 0)
        Assert.True(sngTemperature(lRow) <= 100 And sngTemperature(lRow - 1) > 100)

        frm.txtMaxSurfaceTemp.Text = "70"
        ' When no listed thickness reaches 70 degrees, the run reports it and leaves no row
        ' selected.
        Assert.StartsWith("No thickness in the list meets", Calculate(frm))
        Assert.Equal(-1, SelectedRow(frm))
    End Sub

    <Fact>
    Public Sub CondensationControlOnAColdPipeUsesTheDewPoint()
        Dim frm As frmMain = DefaultJob()

        ' Index 2 is condensation control: 80 degrees at 80% relative humidity gives a dew point
        ' between 73 and 74, and the selected row is the first whose surface is not below it.
        frm.cboInsulationThicknessCalculationType.SelectedIndex = 2
        frm.txtProcessTemp.Text = "40"
        frm.txtAmbientTemp.Text = "80"
        frm.txtRelativeHumidity.Text = "80"
        frm.optRelativeHumidity.Checked = True
        Assert.Equal("", Calculate(frm))
        Assert.InRange(mcApplication.HeatLossCalculator.DewPointTemp, 73, 74)
        Dim sngTemperature = ResultColumn(frm, 1)
        Dim lRow = SelectedRow(frm)
        Assert.True(lRow > 0)
        Assert.True(sngTemperature(lRow) >= 73 And sngTemperature(lRow - 1) < mcApplication.HeatLossCalculator.DewPointTemp)

        'A wet bulb equal to the dry bulb is saturated air: no surface below ambient stays dry
        frm.txtWetBulbTemperature.Text = "80"
        frm.optWetBulbTemperature.Checked = True
        Assert.StartsWith("No thickness in the list meets", Calculate(frm))
        ' A saturated wet bulb makes the dew point equal the 80-degree dry bulb, to whole degrees.
        Assert.Equal(80, mcApplication.HeatLossCalculator.DewPointTemp, 0)

        ' A dew point typed in directly is used as it is, with no conversion.
        frm.txtDewPoint.Text = "60"
        frm.optDewPoint.Checked = True
        Assert.Equal("", Calculate(frm))
        Assert.Equal(60, mcApplication.HeatLossCalculator.DewPointTemp)
    End Sub

    <Fact>
    Public Sub HeatFlowLimitComparesHeatFlowPerSquareFootOfSurface()
        Dim frm As frmMain = DefaultJob()

        ' Index 3 compares heat flow with the limit per square foot of surface, so the header
        ' changes unit from per foot to per square foot.
        frm.cboInsulationThicknessCalculationType.SelectedIndex = 3
        frm.txtHeatFlowLimit.Text = "25"
        Assert.Equal("", Calculate(frm))
        Assert.Equal("Heat Flow (Btu/hr/ft²)", frm.flxResults.Columns(2).HeaderText)
        Dim sngHeatFlow = ResultColumn(frm, 2)
        Dim lRow = SelectedRow(frm)
        Assert.True(lRow > 0)
        Assert.True(sngHeatFlow(lRow) <= 25 And sngHeatFlow(lRow - 1) > 25)
    End Sub

    <Fact>
    Public Sub DuctWithRoundCornersLosesItsPerimeterTimesTheFlatSurfaceFlow()
        Dim frm As frmMain = DefaultJob()

        frm.cboSurfaceGeometries.SelectedIndex = 4
        Calculate(frm)
        Assert.Equal("Heat Flow (Btu/hr/ft²)", frm.flxResults.Columns(2).HeaderText)
        Dim sngFlat = ResultColumn(frm, 2)
        Assert.True(sngFlat(0) > sngFlat(sngFlat.Length - 1))

        ' Index 8 is a 24 by 12 inch duct with round corners: its perimeter is 2 × (24 + 12) = 72
        ' inches, or 6 feet, so each row's flow per foot is 6 times the flat-surface flow per
        ' square foot at the same thickness.
        frm.cboSurfaceGeometries.SelectedIndex = 8
        frm.txtDuctWidth.Text = "24"
        frm.txtDuctDepth.Text = "12"
        Calculate(frm)
        Dim sngDuct = ResultColumn(frm, 2)
        Assert.Equal(sngFlat.Length, sngDuct.Length)
        Assert.Equal(6 * sngFlat(2), sngDuct(2), 0)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SIScreenShowsTheEnglishResultConverted()
        Dim frm As frmMain = DefaultJob()

        Calculate(frm)
        Dim sngTemperature = ResultColumn(frm, 1)(1), sngHeatFlow = ResultColumn(frm, 2)(1)
        ' In SI the second row's 1 inch shows as 25 mm, and temperature and heat flow must equal
        ' the English results run through FToC and HeatFlowToSILinear, to whole numbers.
        frm.UnitsChange("SI")
        Calculate(frm)
        Assert.Equal(25, ResultColumn(frm, 0)(1))
        Assert.Equal(FToC(sngTemperature), ResultColumn(frm, 1)(1), 0)
        Assert.Equal(HeatFlowToSILinear(sngHeatFlow), ResultColumn(frm, 2)(1), 0)
        Assert.Equal("Heat Flow (W/m)", frm.flxResults.Columns(2).HeaderText)
        frm.UnitsChange("English")
    End Sub

    <Fact>
    Public Sub AFieldThatIsNotANumberStopsTheRunWithItsName()
        Dim frm As frmMain = DefaultJob()

        ' A field that is not a number stops the run with its label and a line feed, and a layer's
        ' thickness in column 4 is named by its layer number.
        frm.txtProcessTemp.Text = ""
        Assert.Equal("Process Temp. is not a number." & vbLf, Calculate(frm))
        frm.txtProcessTemp.Text = "300"
        frm.flxInsulationLayers.Item(4, 1).Value = "thick"
        Assert.Equal("Thickness of layer 1 is not a number." & vbLf, Calculate(frm))
        DefaultJob()
    End Sub

    <Fact>
    Public Sub TubeDuctAndSIThicknessRowsGiveTheirOwnResults()
        Dim frm As frmMain = DefaultJob()

        'A tube after a 4 in pipe takes the largest tube
        frm.cboSurfaceGeometries.SelectedIndex = 3
        ' A tube after a 4 in pipe selects pipe-size index 5, and going back to a pipe (index 0)
        ' keeps that index.
        Assert.Equal(5, frm.cboPipeSize.SelectedIndex)
        Assert.Equal("", Calculate(frm))
        Assert.True(frm.flxResults.RowCount > 1)
        frm.cboSurfaceGeometries.SelectedIndex = 0
        Assert.Equal(5, frm.cboPipeSize.SelectedIndex)

        'A duct's heat flow limit is per square foot of its perimeter
        frm.cboSurfaceGeometries.SelectedIndex = 7
        frm.txtDuctWidth.Text = "24"
        frm.txtDuctDepth.Text = "12"
        frm.txtProcessTemp.Text = "400"
        ' The duct is checked the same way as a pipe: at 400 degrees and a limit of 25, the 4 inch
        ' row is the first at or below the limit.
        frm.cboInsulationThicknessCalculationType.SelectedIndex = 3
        frm.txtHeatFlowLimit.Text = "25"
        Assert.Equal("", Calculate(frm))
        Assert.Equal("Heat Flow (Btu/hr/ft²)", frm.flxResults.Columns(2).HeaderText)
        Dim sngHeatFlow = ResultColumn(frm, 2)
        Dim lRow = SelectedRow(frm)
        Assert.Equal(4, ResultColumn(frm, 0)(lRow))
        Assert.True(sngHeatFlow(lRow) <= 25 And sngHeatFlow(lRow - 1) > 25)

        'SI rows show the metric thicknesses that were computed
        frm = DefaultJob()
        ' System index 0 in SI gives metric thicknesses; only the first six rows are compared
        ' through Take(6).
        frm.cboSystemUnits.SelectedIndex = 0
        frm.UnitsChange("SI")
        Calculate(frm)
        Assert.Equal({13.0, 25, 40, 50, 60, 80}, ResultColumn(frm, 0).Take(6))
        frm.UnitsChange("English")
        frm.cboSystemUnits.SelectedIndex = 1
        DefaultJob()
    End Sub
End Class
