Imports System.Text.RegularExpressions

Public Class EconomicsTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh temporary report path for each test; xUnit builds a new instance per test and
    ''' disposes it afterwards, and File.Delete does nothing when no report was written.
    ''' </summary>
    Private ReadOnly msReport As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".htm")

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(msReport)
    End Sub

    Private Function Calculate(ByVal frm As frmMain) As String
        ' Returns the text Messages gathers while the button runs; the tests read an empty string
        ' as a run without messages, and they expect each message to be followed by vbLf.
        Return Messages(Sub() frm.cmdCalculate.PerformClick())
    End Function

    ''' <summary>
    ''' Runs the report screen's report into msReport, closes the report window and returns the report.
    ''' </summary>
    Private Function Page(ByVal frm As frmMain) As String
        Calculate(frm)
        ' Some tests call Page twice, each time after a calculation that shows the report window,
        ' so the window is closed on every call.
        Ralmetor.My.MyProject.Forms.frmViewReport.Close()
        Return IO.File.ReadAllText(msReport)
    End Function

    ''' <summary>
    ''' The numbers of the economic page's row Heading, one a temperature column.
    ''' </summary>
    Private Function PageRow(ByVal sPage As String, ByVal Heading As String) As Double()
        ' The first cell after the heading is skipped, and the next six cells are captured
        ' together as group 1. If no row has this heading, group 1 is empty and the caller gets an
        ' empty array.
        Dim mRow = Regex.Match(sPage, "<th align=""left"">" & Heading & "</th><td>[^<]*</td>((<td>[^<]*</td>){6})")
        ' Each captured cell goes through CDbl, so a blank or non-numeric cell throws and fails
        ' the calling test.
        Return Regex.Matches(mRow.Groups(1).Value, "<td>([^<]*)</td>").Cast(Of Match)().Select(Function(m) CDbl(m.Groups(1).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SingleSurfaceTableHasABareRowAndInsulatedRows()
        Dim frm As frmMain = DefaultJob()

        Navigate(frm, 2, 1)
        Assert.True(frm.pnlEconomics.Visible)
        Assert.Equal("", Calculate(frm))
        Assert.True(frm.fraOutput.Visible)
        Assert.Equal("Bare", frm.flxResults.Item(0, 0).Value)
        Assert.Equal("Heat Loss (kBTU/ft/yr)", frm.flxResults.Columns(5).HeaderText)
        ' Row 0 is the bare surface; its column 5 heat loss is the yardstick for the insulated
        ' rows.
        Dim sngBare = CDbl(frm.flxResults.Item(5, 0).Value)
        For lRow = 1 To 6
            ' Rows 1 to 6 must show the thicknesses 1, 1.5, 2, 2.5, 3 and 4 in column 0; for
            ' example, row 3 must read 2.0.
            Assert.Equal({1.0, 1.5, 2.0, 2.5, 3.0, 4.0}(lRow - 1), CDbl(frm.flxResults.Item(0, lRow).Value))
            Assert.True(CDbl(frm.flxResults.Item(5, lRow).Value) < sngBare / 3)
            Assert.InRange(CDbl(frm.flxResults.Item(4, lRow).Value), 0.1, 20)
            If lRow > 1 Then
                ' From row 2 on, the column 1 cost rises and the column 5 heat loss falls with
                ' each thicker row.
                Assert.True(CDbl(frm.flxResults.Item(1, lRow).Value) > CDbl(frm.flxResults.Item(1, lRow - 1).Value))
                Assert.True(CDbl(frm.flxResults.Item(5, lRow).Value) < CDbl(frm.flxResults.Item(5, lRow - 1).Value))
            End If
        Next
        'Payback is installed cost over the yearly saving
        Assert.Equal(CDbl(frm.flxResults.Item(1, 2).Value) / CDbl(frm.flxResults.Item(3, 2).Value), CDbl(frm.flxResults.Item(4, 2).Value), 1)
        ' Row 7, after the six single-layer thicknesses, starts the double-layer part of the
        ' table.
        Assert.Equal("Double Layer", frm.flxResults.Item(0, 7).Value)
    End Sub

    <Fact>
    Public Sub ReportHoldsEveryPageWithNoPlaceholderLeft()
        Dim frm As frmMain = DefaultJob()

        frm.txtPath.Text = msReport
        frm.txtCompanyName.Text = "Acme Steam"
        Navigate(frm, 2, 2)
        Assert.True(frm.optReportAllSurfaces.Checked)
        frm.optTablesReport.Checked = True
        Assert.Equal("", Calculate(frm))
        Dim sReport = IO.File.ReadAllText(msReport)
        ' A self-closing tag left anywhere in the report would be a template placeholder that was
        ' never filled.
        Assert.Empty(Regex.Matches(sReport, "<[A-Za-z0-9]+/>"))
        'The cover, then the general page, then the surfaces
        Assert.InRange(sReport.IndexOf("Acme Steam"), 0, sReport.IndexOf("General and Economic Data"))
        ' The trailing angle bracket after Surface 1 keeps this search from matching the headings
        ' of surfaces 10 to 19.
        Assert.True(sReport.IndexOf("General and Economic Data") < sReport.IndexOf("Economic Thickness, Surface 1<"))
        ' With all surfaces chosen, the report holds one economic page per surface, 29 in all.
        Assert.Equal(29, Regex.Matches(sReport, "Economic Thickness, Surface \d+").Count)
        Dim frmView = Ralmetor.My.MyProject.Forms.frmViewReport
        Assert.True(frmView.Visible)
        frmView.mnuFileClose.PerformClick()
        Assert.False(frmView.Visible)

        'Each of the six columns solves at its own process temperature
        Dim sPage = sReport.Substring(sReport.IndexOf("Economic Thickness, Surface 10"))
        ' PageRow takes the first matching row after the start of surface 10's page, so these are
        ' that page's figures.
        Dim sngTemperature = PageRow(sPage, "Process temperature")
        ' Column n is solved at start + n × increment for n = 0 to 5; a start of 100 and an
        ' increment of 50 give 100, 150, 200, 250, 300 and 350.
        Assert.Equal(Enumerable.Range(0, 6).Select(Function(n) CDbl(frm.txtReportStartingTemperature.Text) + n * CDbl(frm.txtReportTemperatureIncrement.Text)), sngTemperature)
        Assert.True(PageRow(sPage, "Heat flow").Distinct().Count() > 1)
        Assert.True(PageRow(sPage, "Surface temperature").Distinct().Count() > 1)
        frm.txtPath.Text = ""
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SIEconomicPageGivesCostsPerMetre()
        Dim frm As frmMain = DefaultJob()

        frm.txtPath.Text = msReport
        Navigate(frm, 2, 2)
        frm.optTablesReport.Checked = True
        frm.optReportSelectSurfaces.Checked = True
        ' The English page is read before the unit switch because both runs write to the same
        ' msReport file.
        Dim sEnglish = Page(frm)
        frm.UnitsChange("SI")
        Dim sSI = Page(frm)
        Assert.Contains("pipe 16.31 $/m", sSI)
        For Each sRow In {"Annualized cost", "Savings against bare"}
            Dim sngEnglish = PageRow(sEnglish, sRow), sngSI = PageRow(sSI, sRow)
            For lColumn = 0 To 5
                ' Per-metre figures are per-foot figures divided by 0.3048, within 0.05: 5.00 $/ft
                ' gives 16.40 $/m, accepted from 16.35 to 16.45.
                Assert.InRange(sngSI(lColumn), sngEnglish(lColumn) / 0.3048 - 0.05, sngEnglish(lColumn) / 0.3048 + 0.05)
            Next
        Next
        frm.txtPath.Text = ""
        DefaultJob()
    End Sub

    <Fact>
    Public Sub GetFEAPricesEachSurfaceFromItsLabourAndMaterialRatios()
        ' The ratio file is read directly from the test output folder, so the expected prices are
        ' rebuilt without going through CReport.
        Dim sLines = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FEAratio.dta"))
        Dim cReport As New CReport
        cReport.mInsulationMaterial = New CInsulation With {.InsulationType = 2}
        cReport.msngPipeInsulationCost = 5
        cReport.msngBoardInsulationCost = 2

        cReport.GetFEA()
        Assert.True(cReport.CostData.IsCostDataLoaded)
        'Zero labour rate and productivity take 38.35 $/hr and 100 %
        Dim sngLabour As Single = 0.87 * 38.35 * 0.012
        For Each lSurface In {1, 10, 27}
            'Type 2 material ratios follow the labour lines and the type 1 block
            Dim sngLabourRatio = CSng(sLines(lSurface).Split(","c)(2)), sngMaterialRatio = CSng(sLines(56 + lSurface).Split(","c)(2))
            ' Surface 27 is priced with the board price 2 and the factor 0.92 (0.92 × 38.35 ×
            ' 0.012 = 0.423384); surfaces 1 and 10 use the pipe price 5 and 0.400374.
            Dim sngExpected = If(lSurface = 27, sngMaterialRatio * 2 + sngLabourRatio * 0.92 * 38.35 * 0.012, sngMaterialRatio * 5 + sngLabourRatio * sngLabour)
            Assert.Equal(2.0F, cReport.CostData.data(lSurface, 3).Thickness)
            Assert.Equal(sngExpected, cReport.CostData.data(lSurface, 3).Cost, 3)
        Next
        Assert.Equal(cReport.CostData.data(27, 3).Cost, cReport.CostData.data(29, 3).Cost)
        Assert.Equal(0, cReport.CostData.data(1, 13).Cost)
    End Sub

    <Fact>
    Public Sub ChosenSurfaceIsTheOneAnalysed()
        Dim frm As frmMain = DefaultJob()

        Navigate(frm, 2, 1)
        Calculate(frm)
        Dim sngHalfInch = CDbl(frm.flxResults.Item(5, 0).Value)
        AnswerDialog(Of frmSelectSurfaces)(Sub(frmSelect)
                                               Assert.True(frmSelect.RadioButton1.Checked)
                                               frmSelect.RadioButton10.Checked = True
                                               frmSelect.cmdClose.PerformClick()
                                           End Sub, Sub() frm.cmdSelectSurfaces.PerformClick())
        ' GetSelectedSurfaces is zero-based: index 9 is surface 10, picked with RadioButton10, and
        ' index 0 is surface 1.
        Assert.True(mcApplication.Report.GetSelectedSurfaces(9) And Not mcApplication.Report.GetSelectedSurfaces(0))
        Calculate(frm)
        ' Surface 10's bare heat loss must exceed three times the bare loss of surface 1 measured
        ' before.
        Assert.True(CDbl(frm.flxResults.Item(5, 0).Value) > 3 * sngHalfInch)
        ' Clears the choice on the shared report so later tests start with surface 10 unselected.
        mcApplication.Report.SetSelectedSurfaces(9, False)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub ColdSurfaceGainsHeat()
        Dim frm As frmMain = DefaultJob()

        Navigate(frm, 2, 1)
        frm.optCold.Checked = True
        frm.txtProcessTemp.Text = "40"
        frm.txtAmbientTemp.Text = "80"
        Assert.Equal("", Calculate(frm))
        Assert.Equal("Heat Gain (kBTU/ft/yr)", frm.flxResults.Columns(5).HeaderText)
        ' The bare row must gain more heat than the first insulated row.
        Assert.True(CDbl(frm.flxResults.Item(5, 0).Value) > CDbl(frm.flxResults.Item(5, 1).Value))
        DefaultJob()
    End Sub

    <Fact>
    Public Sub ColdSurfaceCostsFollowTheMakeUpWaterInflation()
        Dim frm As frmMain = DefaultJob()

        frm.txtPath.Text = msReport
        Navigate(frm, 2, 2)
        frm.optTablesReport.Checked = True
        frm.optReportSelectSurfaces.Checked = True
        frm.optCold.Checked = True
        frm.txtProcessTemp.Text = "40"
        frm.txtAmbientTemp.Text = "80"
        frm.txtChillerMakeUpWaterCost.Text = "1"
        frm.txtChillerMakeUpWaterInflationRate.Text = "0"
        Dim sngLevel = PageRow(Page(frm), "Annualized cost")
        frm.txtChillerMakeUpWaterInflationRate.Text = "20"
        Dim sngRising = PageRow(Page(frm), "Annualized cost")
        Assert.Equal(6, sngRising.Length)
        ' A 20 percent inflation rate must raise the first column's annualized cost above the
        ' zero-inflation run.
        Assert.True(sngRising(0) > sngLevel(0))
        frm.txtPath.Text = ""
        DefaultJob()
    End Sub

    <Fact>
    Public Sub EngineeringReportListsTheBareRow()
        Dim frm As frmMain = DefaultJob()

        frm.txtPath.Text = msReport
        Navigate(frm, 2, 2)
        frm.optEngineeringReport.Checked = True
        frm.optReportSelectSurfaces.Checked = True
        Assert.Contains("<tr><td align=""center""><font size=2>Bare</font></td><td></td><td align=""center"">", Page(frm))
        frm.txtPath.Text = ""
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SIScreenGivesTheSameSurfaceInSIUnits()
        Dim frm As frmMain = DefaultJob()

        Navigate(frm, 2, 1)
        Calculate(frm)
        Dim sngCost = CDbl(frm.flxResults.Item(1, 1).Value), sngHeat = CDbl(frm.flxResults.Item(5, 1).Value)
        frm.UnitsChange("SI")
        Calculate(frm)
        Assert.Equal("Insulation Thickness (mm)", frm.flxResults.Columns(0).HeaderText)
        ' The 1.0 in row shows as 25 mm (1 × 25.4 = 25.4, rounded).
        Assert.Equal(25, CDbl(frm.flxResults.Item(0, 1).Value))
        Assert.InRange(CDbl(frm.flxResults.Item(1, 1).Value), sngCost / 0.3048 - 0.05, sngCost / 0.3048 + 0.05)
        ' The SI heat figure is the English one times 0.9614, within 1; a figure of 100 must
        ' become something between 95.14 and 97.14.
        Assert.InRange(CDbl(frm.flxResults.Item(5, 1).Value), sngHeat * 0.9614 - 1, sngHeat * 0.9614 + 1)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SingleSurfaceKeepsItsColumnsAndTheReportChoiceAndRefusesAOneLayerRetrofit()
        Dim frm As frmMain = DefaultJob()

        Navigate(frm, 2, 1)
        Assert.True(frm.txtReportStartingTemperature.Visible And frm.txtReportTemperatureIncrement.Visible)
        Assert.False(frm.fraReportNumberOfSurfaces.Visible)
        Assert.Equal("", Calculate(frm))
        Assert.True(frm.optReportAllSurfaces.Checked)

        frm.optRetrofit.Checked = True
        ' The default job has one layer, so retrofit is refused with this message and the main
        ' form stays open.
        Assert.Equal("A retrofit needs the existing and the new insulation as two layers." & vbLf, Calculate(frm))
        Assert.True(frm.Visible)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub RetrofitHeatFlowFallsAndFEACostsFollowThePrices()
        Dim frm As frmMain = DefaultJob()

        Navigate(frm, 2, 1)
        Calculate(frm)
        Dim sngCost = CDbl(frm.flxResults.Item(1, 1).Value)
        frm.txtPipeInsulationPrice.Text = CStr(2 * CDbl(frm.txtPipeInsulationPrice.Text))
        frm.txtLaborRate.Text = CStr(2 * CDbl(frm.txtLaborRate.Text))
        Calculate(frm)
        ' The FEA cost scales with both the material price and the labour rate, so doubling both
        ' doubles it: 3.10 becomes 6.20, within 0.02.
        Assert.InRange(CDbl(frm.flxResults.Item(1, 1).Value), 2 * sngCost - 0.02, 2 * sngCost + 0.02)

        frm = DefaultJob()
        frm.cboInsulations.SelectedIndex = 0
        ' Adding a second layer from the first listed insulation is what lets the retrofit run
        ' here.
        frm.cmdAddLayer.PerformClick()
        Navigate(frm, 2, 1)
        frm.optRetrofit.Checked = True
        Assert.Equal("", Calculate(frm))
        For lRow = 2 To 6
            Assert.True(CDbl(frm.flxResults.Item(5, lRow).Value) < CDbl(frm.flxResults.Item(5, lRow - 1).Value))
        Next
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SIGeneralPageAndComplexityMatchTheEnglishRun()
        Dim frm As frmMain = DefaultJob()
        ' Reads the figure after a row's label cell, up to its first space; a Fuel price cell
        ' holding 0.28 $/m^3 gives 0.28.
        Dim Figure = Function(sPage As String, sRow As String) CDbl(Regex.Match(sPage, sRow & "</td><td>([^ <]+) ").Groups(1).Value)

        frm.txtPath.Text = msReport
        Navigate(frm, 2, 2)
        frm.optTablesReport.Checked = True
        Page(frm)
        ' The 27 complexity coefficients from the English run are compared after the SI run to
        ' show that the unit switch leaves them unchanged.
        Dim sngEnglish = mcApplication.Report.msngComplexityCoefficient.Take(27).ToArray()
        frm.UnitsChange("SI")
        Dim sSI = Page(frm)
        Assert.Equal(sngEnglish, mcApplication.Report.msngComplexityCoefficient.Take(27))
        Assert.Equal(0.28, Figure(sSI, "Fuel price"), 2)
        Assert.Contains("$/m^3", sSI)

        frm.optReportSelectSurfaces.Checked = True
        frm.cboFuelType.SelectedIndex = frm.cboFuelType.FindStringExact("Coal")
        Dim sngHeatContent = CDbl(frm.txtHeatContent.Text)
        sSI = Page(frm)
        Assert.Contains("J/tonne", sSI)
        ' The SI heating value must equal heat content × 1055.87 × 2000 / 0.90718 to within 0.1
        ' percent; a heat content of 1 gives about 2.33 million.
        Assert.InRange(Figure(sSI, "Heating value") / (sngHeatContent * 1055.87 * 2000 / 0.90718), 0.999, 1.001)
        frm.txtPath.Text = ""
        DefaultJob()
    End Sub
End Class
