' Builds an insulation analysis report. Analyze solves the heat flow of each included surface and
' insulation option, prices each option and records the lowest-cost choice. The Print methods then
' fill HTML templates from that data, and CreateReport joins the pages and writes them to msPath.
' The arrays Q, TS, Acst, Pbpa, Pvhs and EtiValue, indexed by surface 1 to 29 and option row 0 to
' 18, carry the results from the solve to the output, so Analyze must run before any Print method
' or CreateOutputTable. Rate fields are copied into private members at the start of Analyze, and
' Acost, GetDpp and the Fn helpers read those members. GetFEA is a separate entry point that loads
' estimated thickness and cost rows from FEARatio.dta into CostData, the table Analyze reads
' option rows from.
Imports System.IO
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' The caller sets report inputs as public fields before calling CreateReport; the private arrays
''' below are filled by Analyze and read by the output methods.
''' </summary>
Friend Class CReport
    Public msUserName As String
    Public msCompanyName As String
    Public msAddress As String
    Public msCityStateZip As String
    Public msPhoneNumber As String
    ''' <summary>
    ''' When set, CreateReport adds no per-surface pages, so the file holds only the cover, general
    ''' economics and disclaimer.
    ''' </summary>
    Public mbIsEnvironmentalReport As Boolean
    Public msItemID As String
    Public msItemDescription As String
    Public msJobName As String
    Public mbSaveReport As Boolean
    ''' <summary>
    ''' Target file of CreateReport; the StreamWriter there creates it or overwrites an existing
    ''' file.
    ''' </summary>
    Public msPath As String
    Public mReportingUnit As Ralmetor.CReportingUnit
    Public msProjectName As String
    Public msProjectNumber As String
    Public msSystem As String
    Public msDate As String
    Public msLocation As String
    Public msEngineer As String
    Public msContact As String
    Public msPhone As String
    ''' <summary>
    ''' Chooses between the hot and cold formulas in Acost and GetDpp. When False, Analyze also
    ''' calls DewPoint and negates the chosen row's heat flow if that row's surface runs above
    ''' ambient.
    ''' </summary>
    Public mbIsHotSurface As Boolean
    ''' <summary>
    ''' True gives each insulated row the new material alone and labels row 0 "Bare"; False puts the
    ''' existing material under it and labels row 0 "Do Nothing".
    ''' </summary>
    Public mbIsNew As Boolean
    Public mFuel As Ralmetor.CFuel
    Public msngFuelPrice As Single
    Public msngFuelHeatingValue As Single
    ''' <summary>
    ''' Entered as a percent and divided by 100 wherever it is used, so 80 means a factor of 0.8.
    ''' </summary>
    Public msngFuelEfficiency As Single
    Public msngChillerCondensorFactor As Single
    Public msngChillerCoefficientOfPerformance As Single
    Public msngChillerWetBulbTemperature As Single
    ''' <summary>
    ''' A percent. DewPoint raises values below 1 to 1 in this field itself, so the change outlives
    ''' the call.
    ''' </summary>
    Public msngChillerRelativeHumidity As Single
    Public msngChillerMakeUpWaterCost As Single
    Public msngChillerMakeUpWaterInflationRate As Single
    Public msngAnnualInflation As Single
    Public msngInterestRate As Single
    Public msngTaxRate As Single
    ''' <summary>
    ''' Years, used as annuity periods in Acost. GetDpp raises the copied plant period (Ppdp) to 1
    ''' when it is below 1.
    ''' </summary>
    Public msngPlantDepreciationPeriod As Single
    Public msngInsulationDepreciationPeriod As Single
    ''' <summary>
    ''' Divided by 1,000,000 and multiplied by heat flow in Analyze, Acost and GetDpp.
    ''' </summary>
    Public msngInvestmentRate As Single
    Public msngInsulationMaintenancePercent As Single
    Public msngFuelMaintenancePercent As Single
    ''' <summary>
    ''' Multiplies every yearly heat and fuel figure. The grid and pollutant lines also divide by
    ''' constants after the multiplication.
    ''' </summary>
    Public msngOperatingHours As Single
    Public msngAverageTemp As Single
    Public msngAverageWindSpeed As Single
    ''' <summary>
    ''' Option rows at or below this thickness become the payback baseline. Only thicker rows get a
    ''' payback period and a Pvhs value.
    ''' </summary>
    Public msngReferenceThickness As Single
    Public mbReportAllSurfaces As Boolean
    ''' <summary>
    ''' Selects a single solve pass at msngProcessTemperature instead of six stepped passes, and
    ''' selects the engineering output path in CreateReport.
    ''' </summary>
    Public mbIsEngineeringReport As Boolean
    Public mbFEAMethod As Boolean
    ''' <summary>
    ''' Economic pass n solves at msngStartingTemp + (n - 1) × msngTempIncrement. With 200 and 50,
    ''' the six passes run at 200, 250, 300, 350, 400 and 450.
    ''' </summary>
    Public msngStartingTemp As Single
    Public msngTempIncrement As Single
    ''' <summary>
    ''' Used for the single engineering solve and for the heat loss or heat gain wording.
    ''' </summary>
    Public msngProcessTemperature As Single
    Public mInsulationMaterial As Ralmetor.CInsulation
    Public mExistingInsulationMaterial As Ralmetor.CInsulation
    Public msngExistingInsulationThickness As Single
    ''' <summary>
    ''' The values 1 to 4 select Complex, Average, Simple or Very Simple, both in Complex() and in
    ''' the page text. Other values leave the coefficient and the placeholder untouched.
    ''' </summary>
    Public mlInstallationComplexity As Integer
    Public mRegionalProductivityFactor As Ralmetor.CProductivityFactor
    Public mPreviousInsulationMaterial As Ralmetor.CInsulation
    Public msInstallationComplexity As String
    Public mJacketMaterial As Ralmetor.CJacketMaterial
    Public mBaseMetal As Ralmetor.CBaseMetal
    ''' <summary>
    ''' Per linear foot and per square foot in English units. GetFEA replaces both with defaults
    ''' when either one is 0.
    ''' </summary>
    Public msngPipeInsulationCost As Single
    Public msngBoardInsulationCost As Single
    ''' <summary>
    ''' GetFEA sets 38.35 and 100 respectively when these are 0.
    ''' </summary>
    Public msngLaborRate As Single
    Public msngRegionalProductivityFactor As Single
    Public mlCurrentCostDataSurface As Integer
    ''' <summary>
    ''' data(surface, row) holds Thickness, Cost, UserCost and UserData for surfaces 1 to 29 and
    ''' rows 0 to 18. UserData switches each cost read from Cost to UserCost.
    ''' </summary>
    Public CostData As New Ralmetor.CCostData
    ''' <summary>
    ''' Read only at surface indexes 1 to 26, one pipe per cylindrical surface.
    ''' </summary>
    Public mcolPipes As Collection
    ''' <summary>
    ''' Analyze picks entries by their ID value, not by their position in the collection.
    ''' </summary>
    Public mcolSurfaceGeometries As New Collection
    ''' <summary>
    ''' Inputs stay in English units. SI only changes how values are converted and labelled on
    ''' output, and how pipe size is read in Analyze.
    ''' </summary>
    Public mbIsSI As Boolean
    ''' <summary>
    ''' Supplies insulation thickness and outer diameter for each catalog thickness in Analyze.
    ''' </summary>
    Public mParent As Ralmetor.CApplication

    ''' <summary>
    ''' Index 0 to 28 maps to surface 1 to 29, so the loops read mSelectedSurfaces(Surface - 1).
    ''' </summary>
    Private mSelectedSurfaces(28) As Boolean
    ''' <summary>
    ''' Pipe size in inches for surfaces 1 to 26, filled by Analyze and read by the Print methods.
    ''' </summary>
    Private msngPipeSize(40) As Single
    ''' <summary>
    ''' Indexed by surface 1 to 29 and set by Complex. Every displayed and analyzed insulation cost
    ''' is multiplied by it.
    ''' </summary>
    Public msngComplexityCoefficient(40) As Single
    Private mlGeometry(30) As Integer
    Private msngFEABoardCostFactor As Single
    Private msngFEAPipeCostFactor As Single
    ''' <summary>
    ''' One calculator instance is reused for every solve, so Analyze must clear its layers and
    ''' reset its geometry and outer diameter for each option row.
    ''' </summary>
    Private mHeatLossCalculator As New Ralmetor.CHeatLossCalculator
    ''' <summary>
    ''' These members are set at the start of Analyze, mostly as entered percentages divided by 100,
    ''' with Ufc set by UnitFuelCost. Acost, GetDpp, FnPoa and FnPoao read them, so those methods
    ''' depend on Analyze having run first.
    ''' </summary>
    Private Irf As Single
    Private Ppdp As Single
    Private Nidp As Single
    Private Afir As Single
    Private Afirf As Single
    Private Ufc As Single
    Private Ppmf As Single
    Private Eitrf As Single
    Private Aimf As Single
    Private Awirf As Single
    Private Cop As Single
    Private Cwo As Single
    Private Wocf As Single

    ''' <summary>
    ''' Heat flow per surface and option row, taken from the calculator's UnitHeatFlow. Rows skipped
    ''' by the cost filter hold 0.
    ''' </summary>
    Private Q(30, 18) As Single
    ''' <summary>
    ''' Surface temperature per surface and row. Row 0 holds the base metal's outside temperature;
    ''' other rows hold the outermost layer's outside temperature.
    ''' </summary>
    Private TS(30, 30) As Single
    ''' <summary>
    ''' Annualized cost as a positive value rounded to 2 decimals. Skipped rows hold 0, which Etival
    ''' ignores.
    ''' </summary>
    Private Acst(30, 18) As Single
    ''' <summary>
    ''' Payback from GetDpp. It is 0 for row 0, for rows at or below the reference thickness and for
    ''' skipped rows.
    ''' </summary>
    Private Pbpa(30, 18) As Single
    ''' <summary>
    ''' Set only for rows thicker than the reference thickness; other rows keep 0 or their previous
    ''' value.
    ''' </summary>
    Private Pvhs(30, 18) As Single
    ''' <summary>
    ''' Indexed as EtiValue(surface, field, pass). Fields 1 to 8 hold thickness, heat flow, surface
    ''' temperature, payback, annualized cost, Pvhs, cost saving against row 0 and heat flow
    ''' difference against row 0, all for the row Etival chose in that pass.
    ''' </summary>
    Private EtiValue(30, 10, 7) As Single
    ''' <summary>
    ''' The whole HTML report. PrintCover assigns it, each later Print method appends to it, and
    ''' CreateReport writes it.
    ''' </summary>
    Private FinalReport As String
    ''' <summary>
    ''' Kept from CreateReport so PrintEconomic can read the report-all option.
    ''' </summary>
    Private mMainForm As Ralmetor.frmMain
    ''' <summary>
    ''' Number of surfaces the run covers. It is the maximum of both progress bar phases.
    ''' </summary>
    Private mlTotalSurfaceCount As Integer

    ''' <summary>
    ''' Surface is the zero-based index 0 to 28; any other value raises IndexOutOfRangeException.
    ''' </summary>
    Public Function GetSelectedSurfaces(ByRef Surface As Integer) As Boolean
        GetSelectedSurfaces = mSelectedSurfaces(Surface)
    End Function

    ''' <summary>
    ''' Same zero-based index as GetSelectedSurfaces. Surface n of the report is stored at n - 1.
    ''' </summary>
    Public Sub SetSelectedSurfaces(ByRef Surface As Integer, ByRef Value As Boolean)
        mSelectedSurfaces(Surface) = Value
    End Sub


    ''' <summary>
    ''' Runs the whole report: settles the surface count, runs Analyze, then adds the cover, general
    ''' economics, the per-surface section and the disclaimer in that order, and writes the file. An
    ''' error raised here or inside Analyze shows its number and description and ends the call
    ''' before writing. The Print methods catch their own errors.
    ''' </summary>
    Public Sub CreateReport(Optional ByRef MainForm As Ralmetor.frmMain = Nothing)
        On Error GoTo ErrorHandler

        ' Stored for PrintEconomic, which reads the report-all option through it.
        mMainForm = MainForm

        If mbIsSI Then
            ConvertUnits()
        End If

        ' The menu code is category × 10 + item, so category 2 with item 2 gives 22. Code 22 with
        ' report-all checked covers all 29 surfaces, and code 21 always covers one.
        If MainForm.optReportAllSurfaces.Checked And (MainForm.mlCurrentCategory * 10) + MainForm.mlCurrentMenuItem = 22 Then
            mlTotalSurfaceCount = 29
        ElseIf (MainForm.mlCurrentCategory * 10) + MainForm.mlCurrentMenuItem = 21 Then
            mlTotalSurfaceCount = 1
        Else
            mlTotalSurfaceCount = 0
            ' Otherwise the count is the number of checked entries. With none checked, surface 1
            ' is selected and counted so the analysis has at least one surface.
            For Counter = 0 To 28
                If mSelectedSurfaces(Counter) = True Then
                    mlTotalSurfaceCount = mlTotalSurfaceCount + 1
                End If
            Next

            If mlTotalSurfaceCount = 0 Then
                mlTotalSurfaceCount = 1
                mSelectedSurfaces(0) = True
            End If
        End If

        If mlTotalSurfaceCount = 0 Then
            MsgBox("Since no surfaces were selected, all will be used in the calculation.")
            mlTotalSurfaceCount = 29
            MainForm.optReportAllSurfaces.Checked = True
        End If

        ' Analyze advances the bar once per included surface, so its maximum is the surface count.
        frmProgress.ProgressBar1.Maximum = mlTotalSurfaceCount
        frmProgress.ProgressBar1.Value = 0
        frmProgress.Label1.Text = "Performing Analysis..."
        frmProgress.Show()

        ' Analyze must come first: every output method reads the arrays it fills.
        Me.Analyze()

        ' PrintCover assigns FinalReport rather than appending, so it must run before any other
        ' page is added.
        Me.PrintCover()
        Me.PrintGeneralEconomics()

        ' The bar is reset for the output phase. PrintEconomic and PrintEngineeringEconomic
        ' advance it again once per surface.
        frmProgress.ProgressBar1.Maximum = mlTotalSurfaceCount
        frmProgress.ProgressBar1.Value = 0
        frmProgress.Label1.Text = "Creating Report ..."

        ' The environmental branch adds nothing. The engineering branch chooses HTML pages for
        ' code 22 and the on-screen grid otherwise. The grid path adds no surface pages to
        ' FinalReport.
        If mbIsEnvironmentalReport Then
        ElseIf mbIsEngineeringReport Then
            If (frmMain.mlCurrentCategory * 10) + frmMain.mlCurrentMenuItem = 22 Then
                Me.PrintEngineeringEconomic()
            Else
                Me.CreateOutputTable(MainForm)
            End If
        Else
            Me.PrintEconomic()
        End If

        Me.PrintDisclaimer()
        frmProgress.Close()

        ' Every degree sign, including those the Print methods put in unit labels, becomes its
        ' HTML numeric entity before writing.
        FinalReport = Replace(FinalReport, "°", "&#176;")
        ' StreamWriter creates or overwrites msPath and writes UTF-8 by default.
        Dim w As New StreamWriter(msPath)
        w.Write(FinalReport)

        ' Close flushes the buffered text to the file.
        w.Close()
        Exit Sub

ErrorHandler:
        MsgBox(Err.Number & ": " & Err.Description)

    End Sub

    ''' <summary>
    ''' Fills MainForm's results grid with one row per costed option of each included surface:
    ''' thickness, insulation cost, annual fuel cost, fuel savings against row 0, payback and yearly
    ''' heat flow. Any error jumps to the empty handler, which ends the method with the rows added
    ''' so far and no message.
    ''' </summary>
    Private Sub CreateOutputTable(ByRef MainForm As Ralmetor.frmMain)
        On Error GoTo ErrorHandler
        Dim Surface As Integer
        Dim RowCount As Integer
        Dim OptionRow As Integer
        Dim HeatFlowLabel As String

        MainForm.CreateOutputFrame(0)

        With MainForm.flxResults
            ' Six columns, numbered 0 to 5, are filled below.
            MainForm.SetResultsColumns(6)

            RowCount = 0
            .Width = MainForm.fraOutput.Width
            MainForm.flxResults.Item(4, 0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            MainForm.flxResults.Item(5, 0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Loss when the process runs hotter than ambient; Gain otherwise, including equal
            ' temperatures.
            If msngProcessTemperature > msngAverageTemp Then
                HeatFlowLabel = "Heat Loss"
            Else
                HeatFlowLabel = "Heat Gain"
            End If

            If mbIsSI Then
                MainForm.flxResults.Columns.Item(0).HeaderText = "Insulation Thickness (mm)"
                ' Indexes 26 to 28 are surfaces 27 to 29, the flat surfaces. If any of them is
                ' selected, the headers and every row's values use area units; otherwise they use
                ' length units.
                If mSelectedSurfaces(26) Or mSelectedSurfaces(27) Or mSelectedSurfaces(28) Then
                    MainForm.flxResults.Columns.Item(1).HeaderText = "Insulation Cost ($/m^2)"
                    MainForm.flxResults.Columns.Item(2).HeaderText = "Fuel Cost ($/m^2/yr)"
                    MainForm.flxResults.Columns.Item(3).HeaderText = "Fuel Savings ($/m^2/yr)"
                    MainForm.flxResults.Columns.Item(5).HeaderText = HeatFlowLabel & " (kWh/m^2/yr)"
                Else
                    MainForm.flxResults.Columns.Item(1).HeaderText = "Insulation Cost ($/m)"
                    MainForm.flxResults.Columns.Item(2).HeaderText = "Fuel Cost ($/m/yr)"
                    MainForm.flxResults.Columns.Item(3).HeaderText = "Fuel Savings ($/m/yr)"
                    MainForm.flxResults.Columns.Item(5).HeaderText = HeatFlowLabel & " (kWh/m/yr)"
                End If
                MainForm.flxResults.Columns.Item(4).HeaderText = "Payback Period (yrs)"
            Else
                MainForm.flxResults.Columns.Item(0).HeaderText = "Insulation Thickness (in)"
                If mSelectedSurfaces(26) Or mSelectedSurfaces(27) Or mSelectedSurfaces(28) Then
                    MainForm.flxResults.Columns.Item(1).HeaderText = "Insulation Cost ($/ft^2)"
                    MainForm.flxResults.Columns.Item(2).HeaderText = "Fuel Cost ($/ft^2/yr)"
                    MainForm.flxResults.Columns.Item(3).HeaderText = "Fuel Savings ($/ft^2/yr)"
                    MainForm.flxResults.Columns.Item(5).HeaderText = HeatFlowLabel & " (kBTU/ft^2/yr)"
                Else
                    MainForm.flxResults.Columns.Item(1).HeaderText = "Insulation Cost ($/ft)"
                    MainForm.flxResults.Columns.Item(2).HeaderText = "Fuel Cost ($/ft/yr)"
                    MainForm.flxResults.Columns.Item(3).HeaderText = "Fuel Savings ($/ft/yr)"
                    MainForm.flxResults.Columns.Item(5).HeaderText = HeatFlowLabel & " (kBTU/ft/yr)"
                End If
                MainForm.flxResults.Columns.Item(4).HeaderText = "Payback Period (yrs)"
            End If

            MainForm.SetResultsRows(RowCount + 1)

            ' Surfaces are visited in order 1 to 29. A surface is listed when it is selected or
            ' when report-all is checked.
            For Surface = 1 To 29
                If mSelectedSurfaces(Surface - 1) Or frmMain.optReportAllSurfaces.Checked Then
                    For OptionRow = 0 To 18
                        ' Applies the row test Analyze uses, so each listed row has a solved value
                        ' in Q: row 0 always, other rows only with positive thickness and a
                        ' positive catalog or user cost.
                        If OptionRow = 0 Or ((CostData.data(Surface, OptionRow).Thickness > 0) And ((CostData.data(Surface, OptionRow).Cost > 0) Or _
                           (CostData.data(Surface, OptionRow).UserCost > 0))) Then
                            .Rows.Add()

                            ' Row 0 is the uninsulated baseline, so it gets a label instead of a
                            ' thickness and an empty cost cell.
                            If OptionRow = 0 Then
                                If Me.mbIsNew Then
                                    .Item(0, RowCount).Value = "Bare"
                                Else
                                    .Item(0, RowCount).Value = "Do Nothing"
                                End If

                                .Item(1, RowCount).Value = ""
                            Else
                                ' At rows 7 and 13, the row already added takes the group label
                                ' and the option moves to a freshly added row, so each group
                                ' heading sits on its own grid row.
                                If OptionRow = 7 Then
                                    .Item(0, RowCount).Value = "Double Layer"
                                    RowCount = RowCount + 1
                                    .Rows.Add()
                                End If

                                If OptionRow = 13 Then
                                    .Item(0, RowCount).Value = "Triple Layer"
                                    RowCount = RowCount + 1
                                    .Rows.Add()
                                End If

                                ' SI thickness is shown in whole millimetres. Cost is divided by
                                ' SqftToSqm(1) or FootToMeter(1), according to the flat-surface
                                ' test above.
                                If mbIsSI Then
                                    .Item(0, RowCount).Value = VB6.Format(InchesToMM(CostData.data(Surface, OptionRow).Thickness), "0")
                                    ' UserData selects the user's cost over the catalog cost.
                                    ' Either one is multiplied by this surface's complexity
                                    ' coefficient.
                                    If Not CostData.data(Surface, OptionRow).UserData Then
                                        If mSelectedSurfaces(26) Or mSelectedSurfaces(27) Or mSelectedSurfaces(28) Then
                                            .Item(1, RowCount).Value = RoundDollars((CostData.data(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)) / SqftToSqm(1))
                                        Else
                                            .Item(1, RowCount).Value = RoundDollars((CostData.data(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)) / FootToMeter(1))
                                        End If
                                    Else
                                        If mSelectedSurfaces(26) Or mSelectedSurfaces(27) Or mSelectedSurfaces(28) Then
                                            .Item(1, RowCount).Value = RoundDollars((CostData.data(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)) / SqftToSqm(1))
                                        Else
                                            .Item(1, RowCount).Value = RoundDollars((CostData.data(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)) / FootToMeter(1))
                                        End If
                                    End If
                                Else
                                    .Item(0, RowCount).Value = VB6.Format(CostData.data(Surface, OptionRow).Thickness, "0.0")
                                    If Not CostData.data(Surface, OptionRow).UserData Then
                                        .Item(1, RowCount).Value = RoundDollars((CostData.data(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)))
                                    Else
                                        .Item(1, RowCount).Value = RoundDollars((CostData.data(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)))
                                    End If
                                End If
                            End If

                            ' Annual fuel cost is |Q| × hours ÷ (heating value × efficiency ÷ 100)
                            ' × price × the fuel's UnitCostFactor. For example, Q 100, 8760 hours,
                            ' heating value 1000, efficiency 80, price 2 and factor 1 give 100 ×
                            ' 8760 ÷ 800 × 2 = 2190.
                            If mbIsSI Then
                                If mSelectedSurfaces(26) Or mSelectedSurfaces(27) Or mSelectedSurfaces(28) Then
                                    .Item(2, RowCount).Value = RoundDollars(Math.Abs((((Q(Surface, OptionRow) * Me.msngOperatingHours / (msngFuelHeatingValue * msngFuelEfficiency / 100)) * msngFuelPrice * Me.mFuel.UnitCostFactor) / SqftToSqm(1))))
                                    If OptionRow > 0 Then
                                        ' Savings use the difference from row 0's heat flow, so
                                        ' row 0 gets no savings or payback cell.
                                        .Item(3, RowCount).Value = RoundDollars(Math.Abs(((((Q(Surface, OptionRow) - Q(Surface, 0)) * Me.msngOperatingHours / (msngFuelHeatingValue * msngFuelEfficiency / 100)) * msngFuelPrice * Me.mFuel.UnitCostFactor) / SqftToSqm(1))))
                                        ' Payback is the cost cell divided by the savings cell,
                                        ' both already rounded. For example, cost 50 and savings
                                        ' 20 give 2.5.
                                        .Item(4, RowCount).Value = Format((.Item(1, RowCount).Value / .Item(3, RowCount).Value), "0.0")
                                    End If
                                    ' Heat flow is multiplied by hours and divided by 1000,
                                    ' matching the kWh or kBTU header.
                                    .Item(5, RowCount).Value = Format(((HeatFlowToSI(Math.Abs(Q(Surface, OptionRow))) * Me.msngOperatingHours) / 1000), "0")
                                Else
                                    .Item(2, RowCount).Value = RoundDollars(Math.Abs((((Q(Surface, OptionRow) * Me.msngOperatingHours / (msngFuelHeatingValue * msngFuelEfficiency / 100)) * msngFuelPrice * Me.mFuel.UnitCostFactor) / FootToMeter(1))))
                                    If OptionRow > 0 Then
                                        .Item(3, RowCount).Value = RoundDollars(Math.Abs(((((Q(Surface, OptionRow) - Q(Surface, 0)) * Me.msngOperatingHours / (msngFuelHeatingValue * msngFuelEfficiency / 100)) * msngFuelPrice * Me.mFuel.UnitCostFactor) / FootToMeter(1))))
                                        .Item(4, RowCount).Value = Format((.Item(1, RowCount).Value / .Item(3, RowCount).Value), "0.0")
                                    End If
                                    .Item(5, RowCount).Value = Format(((HeatFlowToSILinear(Math.Abs(Q(Surface, OptionRow))) * Me.msngOperatingHours) / 1000), "0")
                                End If
                            Else
                                .Item(2, RowCount).Value = RoundDollars(Math.Abs((Q(Surface, OptionRow) * Me.msngOperatingHours / (msngFuelHeatingValue * msngFuelEfficiency / 100) * msngFuelPrice * Me.mFuel.UnitCostFactor)))
                                If OptionRow > 0 Then
                                    .Item(3, RowCount).Value = RoundDollars(Math.Abs(((Q(Surface, OptionRow) - Q(Surface, 0)) * Me.msngOperatingHours / (msngFuelHeatingValue * msngFuelEfficiency / 100) * msngFuelPrice * Me.mFuel.UnitCostFactor)))
                                    ' The English branch converts the cell contents with CSng
                                    ' before dividing.
                                    .Item(4, RowCount).Value = Format((CSng(.Item(1, RowCount).Value) / CSng(.Item(3, RowCount).Value)), "0.0")
                                End If
                                .Item(5, RowCount).Value = Format(Math.Abs((Q(Surface, OptionRow) * Me.msngOperatingHours) / 1000), "0")
                            End If

                            ' RowCount counts grid rows, group label rows included, so it always
                            ' points at the next free row.
                            RowCount = RowCount + 1
                        End If
                    Next
                End If
            Next
        End With

        ' Centres every column's cells and the header row.
        For intColumnCounter = 0 To MainForm.flxResults.ColumnCount - 1
            MainForm.flxResults.Columns.Item(intColumnCounter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            MainForm.flxResults.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        MainForm.UpdateSelection(500)

        Exit Sub

ErrorHandler:

    End Sub

    ''' <summary>
    ''' Appends one page per included surface from EconomicTemplate.htm. The six pass columns of
    ''' EtiValue give temperature, economic thickness, heat loss, surface temperature, payback,
    ''' annual cost and savings. Replace substitutes every occurrence of a placeholder, and a
    ''' placeholder with no matching case, such as a complexity outside 1 to 4, stays in the page.
    ''' An error shows a message and skips the remaining surfaces; pages already appended remain.
    ''' </summary>
    Private Sub PrintEconomic()
        On Error GoTo ErrorHandler
        Dim Pass As Integer
        ' Page numbers start at 3 and rise by one for each included surface.
        Dim PageCount As Integer = 3
        Dim Surface As Integer
        Dim Page As String
        Dim Field As String
        Dim ReportText As System.IO.StreamReader

        For Surface = 1 To 29
            ' The report-all option is read through mMainForm, which CreateReport stored.
            If mSelectedSurfaces(Surface - 1) Or Me.mMainForm.optReportAllSurfaces.Checked Then
                Page = ""
                frmProgress.ProgressBar1.Value = frmProgress.ProgressBar1.Value + 1
                System.Windows.Forms.Application.DoEvents()

                ' The template is read afresh for each surface because Replace consumes its
                ' placeholders.
                ReportText = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\EconomicTemplate.htm")
                Page = Page & ReportText.ReadToEnd()
                ReportText.Close()

                Page = Replace(Page, "<CompanyName/>", Me.msCompanyName)
                Page = Replace(Page, "<Address/>", Me.msAddress)
                Page = Replace(Page, "<CityStateZip/>", Me.msCityStateZip)
                Page = Replace(Page, "<PhoneNumber/>", Me.msPhoneNumber)

                Page = Replace(Page, "<SurfaceNumber/>", Surface)

                ' Surfaces 1 to 26 are pipes and get a size line. Surfaces 27, 28 and 29 are the
                ' flat surfaces, and their size placeholder is blanked.
                Select Case Surface
                    Case Is < 27
                        Page = Replace(Page, "<SurfaceGeometry/>", "Horizontal Cylinder")
                        If mbIsSI Then
                            Page = Replace(Page, "<PipeSize/>", "Pipe Size = " & VB6.Format(InchesToMM(Me.msngPipeSize(Surface)), "0") & " mm")
                        Else
                            Page = Replace(Page, "<PipeSize/>", "Pipe Size = " & Me.msngPipeSize(Surface) & " inches")
                        End If
                    Case 27
                        Page = Replace(Page, "<SurfaceGeometry/>", "Vertical Flat Surface")
                        Page = Replace(Page, "<PipeSize/>", "")
                    Case 28
                        Page = Replace(Page, "<SurfaceGeometry/>", "Top of Tank or Duct")
                        Page = Replace(Page, "<PipeSize/>", "")
                    Case 29
                        Page = Replace(Page, "<SurfaceGeometry/>", "Bottom of Tank or Duct")
                        Page = Replace(Page, "<PipeSize/>", "")
                End Select

                Page = Replace(Page, "<BaseMetalEmittance/>", Me.mBaseMetal.Emittance)
                Page = Replace(Page, "<BaseMetalName/>", Me.mBaseMetal.Name)

                ' Same 1 to 4 mapping as in Complex(); another value leaves the placeholder in the
                ' page.
                Select Case Me.mlInstallationComplexity
                    Case 1
                        Page = Replace(Page, "<InstallationComplexity/>", "Complex")
                    Case 2
                        Page = Replace(Page, "<InstallationComplexity/>", "Average")
                    Case 3
                        Page = Replace(Page, "<InstallationComplexity/>", "Simple")
                    Case 4
                        Page = Replace(Page, "<InstallationComplexity/>", "Very Simple")
                End Select

                ' Numeric values become text through implicit conversion, in the current culture's
                ' default format.
                Page = Replace(Page, "<ComplexityFactor/>", Me.msngComplexityCoefficient(Surface))
                Page = Replace(Page, "<LaborRate/>", Me.msngLaborRate)
                Page = Replace(Page, "<ProductivityFactor/>", Me.msngRegionalProductivityFactor)

                ' SI installation costs are divided by FootToMeter(1) and SqftToSqm(1), matching
                ' the $/m and $/sqm labels.
                If mbIsSI Then
                    Page = Replace(Page, "<PipeInstallationCost/>", VB6.Format(Me.msngPipeInsulationCost / FootToMeter(1), "0.00") & " $/m")
                    Page = Replace(Page, "<BoardInstallationCost/>", VB6.Format(Me.msngBoardInsulationCost / SqftToSqm(1), "0.00") & " $/sqm")
                Else
                    Page = Replace(Page, "<PipeInstallationCost/>", Me.msngPipeInsulationCost & " $/lnft")
                    Page = Replace(Page, "<BoardInstallationCost/>", Me.msngBoardInsulationCost & " $/sqft")
                End If

                ' Pass n fills column n. Its temperature is recomputed as msngStartingTemp + (n -
                ' 1) × msngTempIncrement, the value Analyze used, and its other cells come from
                ' EtiValue(Surface, field, n).
                For Pass = 1 To 6
                    If mbIsSI Then
                        Field = VB6.Format(FToC(Me.msngStartingTemp + ((Pass - 1) * Me.msngTempIncrement)), "0")
                        Page = Replace(Page, "<Temperature" & Pass & "/>", Field)

                        Field = VB6.Format(InchesToMM(EtiValue(Surface, 1, Pass)), "#####0")
                        Page = Replace(Page, "<Thickness" & Pass & "/>", Field)

                        ' Heat flow is converted per length for pipes and per area for flat
                        ' surfaces, matching the unit labels set below.
                        If Surface < 27 Then
                            Field = VB6.Format(HeatFlowToSILinear(EtiValue(Surface, 2, Pass)), "#######0")
                        Else
                            Field = VB6.Format(HeatFlowToSI(EtiValue(Surface, 2, Pass)), "#######0")
                        End If
                        Page = Replace(Page, "<HeatLoss" & Pass & "/>", Field)

                        Field = VB6.Format(FToC(EtiValue(Surface, 3, Pass)), "#######0")
                        Page = Replace(Page, "<SurfaceTemp" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 4, Pass), "#####0.0")
                        Page = Replace(Page, "<Payback" & Pass & "/>", Field)

                        ' Annual cost and savings are divided by FootToMeter(1) for pipes or by
                        ' SqftToSqm(1) for flat surfaces, and IIf chooses the divisor.
                        Field = VB6.Format(EtiValue(Surface, 5, Pass) / IIf(Surface < 27, FootToMeter(1), SqftToSqm(1)), "####0.00")
                        Page = Replace(Page, "<AnnualCost" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 7, Pass) / IIf(Surface < 27, FootToMeter(1), SqftToSqm(1)), "####0.00")
                        Page = Replace(Page, "<TotalSavings" & Pass & "/>", Field)
                    Else
                        Field = VB6.Format(Me.msngStartingTemp + ((Pass - 1) * Me.msngTempIncrement), "0")
                        Page = Replace(Page, "<Temperature" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 1, Pass), "#####0.0")
                        Page = Replace(Page, "<Thickness" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 2, Pass), "#######0")
                        Page = Replace(Page, "<HeatLoss" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 3, Pass), "#######0")
                        Page = Replace(Page, "<SurfaceTemp" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 4, Pass), "#####0.0")
                        Page = Replace(Page, "<Payback" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 5, Pass), "####0.00")
                        Page = Replace(Page, "<AnnualCost" & Pass & "/>", Field)

                        Field = VB6.Format(EtiValue(Surface, 7, Pass), "####0.00")
                        Page = Replace(Page, "<TotalSavings" & Pass & "/>", Field)
                    End If
                Next

                ' Unit labels follow the same split as the values: surfaces below 27 use length
                ' units and 27 to 29 use area units.
                If mbIsSI Then
                    Page = Replace(Page, "<TemperatureUnits/>", " °C")
                    Page = Replace(Page, "<ThicknessUnits/>", " mm")

                    If Surface < 27 Then
                        Page = Replace(Page, "<HeatLossUnits/>", " W/m")
                    Else
                        Page = Replace(Page, "<HeatLossUnits/>", " W/m^2")
                    End If

                    Page = Replace(Page, "<SurfaceTempUnits/>", " °C")
                    Page = Replace(Page, "<PaybackUnits/>", " yr")

                    If Surface < 27 Then
                        Page = Replace(Page, "<AnnualCostUnits/>", " $/m/yr")
                    Else
                        Page = Replace(Page, "<AnnualCostUnits/>", " $/m^2/yr")
                    End If

                    If Surface < 27 Then
                        Page = Replace(Page, "<TotalSavingsUnits/>", " $/m/yr")
                    Else
                        Page = Replace(Page, "<TotalSavingsUnits/>", " $/m^2/yr")
                    End If
                Else
                    Page = Replace(Page, "<TemperatureUnits/>", " °F")
                    Page = Replace(Page, "<ThicknessUnits/>", " in")

                    If Surface < 27 Then
                        Page = Replace(Page, "<HeatLossUnits/>", " Btu/ft/hr")
                    Else
                        Page = Replace(Page, "<HeatLossUnits/>", " Btu/hr/ft^2")
                    End If

                    Page = Replace(Page, "<SurfaceTempUnits/>", " °F")
                    Page = Replace(Page, "<PaybackUnits/>", " yr")

                    If Surface < 27 Then
                        Page = Replace(Page, "<AnnualCostUnits/>", " $/ft/yr")
                    Else
                        Page = Replace(Page, "<AnnualCostUnits/>", " $/ft^2/yr")
                    End If

                    If Surface < 27 Then
                        Page = Replace(Page, "<TotalSavingsUnits/>", " $/ft/yr")
                    Else
                        Page = Replace(Page, "<TotalSavingsUnits/>", " $/ft^2/yr")
                    End If
                End If

                ' The page number is set last, and the counter advances only for pages actually
                ' appended.
                Page = Replace(Page, "<PageNumber/>", PageCount)
                PageCount = PageCount + 1

                FinalReport = FinalReport & Page
            End If
        Next

        Exit Sub

ErrorHandler:
        MsgBox("An error occured while creating economic page.  " & Err.Number & ": " & Err.Description)

    End Sub

    ''' <summary>
    ''' Appends one engineering page per included surface from EconomicEngineerTemplate.htm, with an
    ''' HTML table of the solved rows and the economic thickness.
    ''' </summary>
    Private Sub PrintEngineeringEconomic()
        Dim LowestCostRow As Integer
        On Error GoTo ErrorHandler
        ' Page numbers start at 3 and rise by one per included surface, as on the economic pages.
        Dim PageCount As Integer = 3
        Dim Surface As Integer

        For Surface = 1 To 29
            ' The report-all option is read from the frmMain default instance.
            If mSelectedSurfaces(Surface - 1) Or frmMain.optReportAllSurfaces.Checked Then
                frmProgress.ProgressBar1.Value = frmProgress.ProgressBar1.Value + 1
                System.Windows.Forms.Application.DoEvents()

                Dim Page As String
                Dim ReportText As System.IO.StreamReader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\EconomicEngineerTemplate.htm")
                Page = ReportText.ReadToEnd()
                ReportText.Close()

                Dim ResultsTable As String
                Dim HTML As String

                Page = Replace(Page, "<CompanyName/>", Me.msCompanyName)
                Page = Replace(Page, "<Address/>", Me.msAddress)
                Page = Replace(Page, "<CityStateZip/>", Me.msCityStateZip)
                Page = Replace(Page, "<PhoneNumber/>", Me.msPhoneNumber)

                Page = Replace(Page, "<SurfaceNumber/>", Surface)

                Select Case Surface
                    Case Is < 27
                        Page = Replace(Page, "<SurfaceGeometry/>", "Horizontal Cylinder")
                        If mbIsSI Then
                            Page = Replace(Page, "<PipeSize/>", VB6.Format(InchesToMM(Me.msngPipeSize(Surface)), "0") & " mm")
                        Else
                            Page = Replace(Page, "<PipeSize/>", Me.msngPipeSize(Surface) & " inches")
                        End If
                    Case 27
                        Page = Replace(Page, "<SurfaceGeometry/>", "Vertical Flat Surface")
                        Page = Replace(Page, "<PipeSize/>", "")
                    Case 28
                        Page = Replace(Page, "<SurfaceGeometry/>", "Top of Tank or Duct")
                        Page = Replace(Page, "<PipeSize/>", "")
                    Case 29
                        Page = Replace(Page, "<SurfaceGeometry/>", "Bottom of Tank or Duct")
                        Page = Replace(Page, "<PipeSize/>", "")
                End Select

                Page = Replace(Page, "<BaseMetalEmittance/>", Me.mBaseMetal.Emittance)
                Page = Replace(Page, "<BaseMetalName/>", Me.mBaseMetal.Name)

                Page = Replace(Page, "<LaborRate/>", Me.msngLaborRate)
                Page = Replace(Page, "<ProductivityFactor/>", Me.msngRegionalProductivityFactor)
                Page = Replace(Page, "<ComplexityFactor/>", Me.msngComplexityCoefficient(Surface))

                Page = Replace(Page, "<InsulationName/>", Me.mInsulationMaterial.Name)

                ' Gain only when ambient is strictly above the process temperature; equal
                ' temperatures read Loss.
                If msngAverageTemp > msngProcessTemperature Then
                    Page = Replace(Page, "<HeatGain/>", "Gain")
                Else
                    Page = Replace(Page, "<HeatGain/>", "Loss")
                End If

                ' In SI, installation costs are converted per metre and per square metre, and the
                ' process temperature is shown in whole degrees Celsius.
                If mbIsSI Then
                    Page = Replace(Page, "<PipeInstallationCost/>", VB6.Format((Me.msngPipeInsulationCost / FootToMeter(1)), "0.00") & "$/m")
                    Page = Replace(Page, "<BoardInstallationCost/>", VB6.Format(Me.msngBoardInsulationCost / SqftToSqm(1), "0.00") & "$/sqm")

                    Page = Replace(Page, "<Temperature/>", (VB6.Format(FToC(Me.msngProcessTemperature), "0") & "°C"))

                    ' The table opens with a header row and a units row. Units depend on surface
                    ' type: length units below surface 27 and area units from 27 on.
                    HTML = "<table border><tr><td align=""center""><font size=2>Insulation Thickness</font></td><td align=""center""><font size=2>Insulation Cost</font></td><td align=""center""><font size=2>Annualized Cost</font></td><td align=""center""><font size=2>Payback Period</font></td><td align=""center""><font size=2>Heat Loss</font></td><td align=""center""><font size=2>Surface Temp</font></td></tr>"
                    HTML = HTML & "<tr><td align=""center""><font size=2>mm</font></td>"

                    If Surface < 27 Then
                        HTML = HTML & "<td align=""center""><font size=2>$/m</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>$/m</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>Years</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>J/hr/m</font></td>"
                    Else
                        HTML = HTML & "<td align=""center""><font size=2>$/sqm</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>$/sqm</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>Years</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>kJ/hr/sqm</font></td>"
                    End If

                    HTML = HTML & "<td align=""center""><font size=2>°C</font></td></tr>"
                Else
                    Page = Replace(Page, "<PipeInstallationCost/>", Me.msngPipeInsulationCost & "$/lnft")
                    Page = Replace(Page, "<BoardInstallationCost/>", Me.msngBoardInsulationCost & "$/sqft")

                    Page = Replace(Page, "<Temperature/>", Me.msngProcessTemperature & "°F")

                    HTML = "<table border><tr><td align=""center""><font size=2>Insulation Thickness</font></td><td align=""center""><font size=2>Insulation Cost</font></td><td align=""center""><font size=2>Annualized Cost</font></td><td align=""center""><font size=2>Payback Period</font></td><td align=""center""><font size=2>Heat Loss</font></td><td align=""center""><font size=2>Surface Temp</font></td></tr>"
                    HTML = HTML & "<tr><td align=""center""><font size=2>Inches</font></td>"

                    If Surface < 27 Then
                        HTML = HTML & "<td align=""center""><font size=2>$/ft</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>$/ft</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>Years</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>BTU/hr/ft</font></td>"
                    Else
                        HTML = HTML & "<td align=""center""><font size=2>$/sqft</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>$/sqft</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>Years</font></td>"
                        HTML = HTML & "<td align=""center""><font size=2>BTU/hr/sqft</font></td>"
                    End If

                    HTML = HTML & "<td align=""center""><font size=2>°F</font></td></tr>"
                End If

                ' ResultsTable starts with both header rows, and option rows are appended below
                ' them.
                ResultsTable = HTML

                For OptionRow = 0 To 18
                    ' Same row filter as Analyze: row 0 always, and rows with a catalog or user cost.
                    If OptionRow = 0 Or ((CostData.GetCostData(Surface, OptionRow).Thickness > 0) And ((CostData.GetCostData(Surface, OptionRow).Cost > 0) Or (CostData.GetCostData(Surface, OptionRow).UserCost > 0))) Then
                        If OptionRow = 0 Then
                            If Me.mbIsNew Then
                                ' Row 0 opens its table row with the baseline label and an empty
                                ' cost cell.
                                HTML = "<tr><td align=""center""><font size=2>Bare</font></td><td></td>"
                            Else
                                HTML = "<tr><td align=""center""><font size=2>Do Nothing</font></td><td></td>"
                            End If
                            ResultsTable = ResultsTable & HTML
                        Else
                            ' Group labels at rows 7 and 13 are complete rows spanning all six
                            ' columns.
                            If OptionRow = 7 Then
                                ResultsTable = ResultsTable & "<tr><td align=""center"" colspan=6><font size=2>Double Layer</font></td></tr>"
                            End If

                            If OptionRow = 13 Then
                                ResultsTable = ResultsTable & "<tr><td align=""center"" colspan=6><font size=2>Triple Layer</font></td></tr>"
                            End If

                            ' Thickness and insulation cost cells. The cost is the catalog or user
                            ' cost multiplied by the complexity coefficient, converted per metre
                            ' or per square metre in SI.
                            If mbIsSI Then
                                HTML = VB6.Format(InchesToMM(CostData.data(Surface, OptionRow).Thickness), "0")
                                ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                                If Surface < 27 Then
                                    If Not CostData.data(Surface, OptionRow).UserData Then
                                        HTML = VB6.Format((CostData.GetCostData(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)) / FootToMeter(1), "0.00")
                                    Else
                                        HTML = VB6.Format((CostData.GetCostData(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)) / FootToMeter(1), "0.00")
                                    End If
                                Else
                                    If Not CostData.data(Surface, OptionRow).UserData Then
                                        HTML = VB6.Format((CostData.GetCostData(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)) / SqftToSqm(1), "0.00")
                                    Else
                                        HTML = VB6.Format((CostData.GetCostData(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)) / SqftToSqm(1), "0.00")
                                    End If
                                End If
                                ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            Else
                                HTML = VB6.Format(CostData.GetCostData(Surface, OptionRow).Thickness, "0.0")
                                ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                                If Not CostData.data(Surface, OptionRow).UserData Then
                                    HTML = VB6.Format(CostData.GetCostData(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface), "0.00")
                                Else
                                    HTML = VB6.Format(CostData.GetCostData(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface), "0.00")
                                End If
                                ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            End If
                        End If

                        ' The last four cells are annualized cost, payback, heat flow and surface
                        ' temperature, and then the row is closed.
                        If mbIsSI Then
                            HTML = VB6.Format(Me.Acst(Surface, OptionRow) / IIf(Surface < 27, FootToMeter(1), SqftToSqm(1)), "0.00")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            HTML = VB6.Format(Me.Pbpa(Surface, OptionRow), "0.00")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            ' SI heat flow is BTUtoJ of |Q|, divided by FootToMeter(1) for pipes
                            ' or by 1000 × SqftToSqm(1) for flat surfaces, matching the J/hr/m and
                            ' kJ/hr/sqm headers.
                            HTML = VB6.Format(BTUtoJ(Math.Abs(Me.Q(Surface, OptionRow))) / IIf(Surface < 27, FootToMeter(1), 1000 * SqftToSqm(1)), "0")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            HTML = VB6.Format(FToC(Me.TS(Surface, OptionRow)), "0")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            ResultsTable = ResultsTable & "</tr>"
                        Else
                            HTML = VB6.Format(Me.Acst(Surface, OptionRow), "0.00")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            HTML = VB6.Format(Me.Pbpa(Surface, OptionRow), "0.00")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            HTML = VB6.Format(Math.Abs(Me.Q(Surface, OptionRow)), "0")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            HTML = VB6.Format(Me.TS(Surface, OptionRow), "0")
                            ResultsTable = ResultsTable & "<td align=""center""><font size=2>" & HTML & "</font></td>"
                            ResultsTable = ResultsTable & "</tr>"
                        End If
                    End If
                Next

                ResultsTable = ResultsTable & "</table>"

                Page = Replace(Page, "<ResultsTable/>", ResultsTable & vbCr)

                ' LowestCostRow receives the lowest-cost row. Rows under 7 are single layer, 7 to 12
                ' double and 13 up triple, matching the table's group labels. The thickness shown
                ' is EtiValue pass 1, which Analyze took from the same choice.
                Call Me.Etival(Surface, LowestCostRow)
                If mbIsSI Then
                    If LowestCostRow < 7 Then
                        HTML = "single layer " & VB6.Format(InchesToMM(Me.EtiValue(Surface, 1, 1)), "0") & " mm"
                    ElseIf LowestCostRow < 13 Then
                        HTML = "double layer " & VB6.Format(InchesToMM(Me.EtiValue(Surface, 1, 1)), "0") & " mm"
                    Else
                        HTML = "triple layer " & VB6.Format(InchesToMM(Me.EtiValue(Surface, 1, 1)), "0") & " mm"
                    End If

                    ' Savings is EtiValue field 7, the annualized cost of row 0 minus that of the
                    ' chosen row, converted per metre or per square metre in SI.
                    If Surface < 27 Then
                        Page = Replace(Page, "<Savings/>", VB6.Format(Me.EtiValue(Surface, 7, 1) / FootToMeter(1), "0.00") & " $/m/yr")
                    Else
                        Page = Replace(Page, "<Savings/>", VB6.Format(Me.EtiValue(Surface, 7, 1) / SqftToSqm(1), "0.00") & " $/sqm/yr")
                    End If
                Else
                    ' In inches, a single layer is shown with two decimals and a double or triple
                    ' layer with one.
                    If LowestCostRow < 7 Then
                        HTML = "single layer " & VB6.Format(Me.EtiValue(Surface, 1, 1), "0.00") & " inches"
                    ElseIf LowestCostRow < 13 Then
                        HTML = "double layer " & VB6.Format(Me.EtiValue(Surface, 1, 1), "0.0") & " inches"
                    Else
                        HTML = "triple layer " & VB6.Format(Me.EtiValue(Surface, 1, 1), "0.0") & " inches"
                    End If

                    If Surface < 27 Then
                        Page = Replace(Page, "<Savings/>", VB6.Format(Me.EtiValue(Surface, 7, 1), "0.00") & " $/lnft/yr")
                    Else
                        Page = Replace(Page, "<Savings/>", VB6.Format(Me.EtiValue(Surface, 7, 1), "0.00") & " $/sqft/yr")
                    End If
                End If

                Page = Replace(Page, "<EconomicThickness/>", HTML)
                Page = Replace(Page, "<PageNumber/>", PageCount)
                PageCount = PageCount + 1

                ' The page counter advances only for surfaces that produced a page.
                FinalReport = FinalReport & Page
            End If
        Next

        Exit Sub

ErrorHandler:
        MsgBox("An error occured while creating economic page.  " & Err.Number & ": " & Err.Description)

    End Sub

    ''' <summary>
    ''' Builds a plain-text variant of the engineering page from EnvironmentalEngineerTemplate.htm.
    ''' Header fields are centred and table columns right-aligned with spaces, and one line is added
    ''' for each pollutant of the fuel. Errors show a message and stop further pages.
    ''' </summary>
    Private Sub PrintEngineeringEnvironmental()
        Dim OptionRow As Integer
        Dim LowestCostRow As Integer
        On Error GoTo ErrorHandler
        Dim PageCount As Integer = 3
        Dim PadCount As Integer
        Dim Surface As Integer
        Dim Page As String
        Dim EnvironmentalStr As String
        Dim ReportText As System.IO.StreamReader
        Dim HTML As String
        Dim Field As String
        Dim Pollutant As CPollutant

        For Surface = 1 To 29
            If mSelectedSurfaces(Surface - 1) Or frmMain.optReportAllSurfaces.Checked Then
                frmProgress.ProgressBar1.Value = frmProgress.ProgressBar1.Value + 1
                System.Windows.Forms.Application.DoEvents()

                ReportText = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\EnvironmentalEngineerTemplate.htm")
                Page = ReportText.ReadToEnd()

                Field = Me.msCompanyName
                ' Centres a field within 80 characters. A 20-character name gets (80 − 20) ÷ 2 =
                ' 30 leading spaces. The Double quotient is rounded to even when stored, so 59 ÷ 2
                ' = 29.5 becomes 30. A field longer than 80 makes the count negative, and Space
                ' then raises an error that reaches the handler.
                PadCount = (80 - Len(Field)) / 2
                Page = Replace(Page, "<CompanyName/>", Space(PadCount) & Field)

                Field = Me.msAddress
                PadCount = (80 - Len(Field)) / 2
                Page = Replace(Page, "<Address/>", Space(PadCount) & Field)

                Field = Me.msCityStateZip
                PadCount = (80 - Len(Field)) / 2
                Page = Replace(Page, "<CityStateZip/>", Space(PadCount) & Field)

                Field = Me.msPhoneNumber
                PadCount = (80 - Len(Field)) / 2
                Page = Replace(Page, "<PhoneNumber/>", Space(PadCount) & Field)

                Page = Replace(Page, "<SurfaceNumber/>", Surface)

                Select Case Surface
                    Case Is < 27
                        Page = Replace(Page, "<SurfaceGeometry/>", "Horizontal Cylinder")
                        Page = Replace(Page, "<PipeSize/>", "Pipe Size = " & Me.msngPipeSize(Surface) & " inches")
                    Case 27
                        Page = Replace(Page, "<SurfaceGeometry/>", "Vertical Flat Surface")
                    Case 28
                        Page = Replace(Page, "<SurfaceGeometry/>", "Top of Tank or Duct")
                    Case 29
                        Page = Replace(Page, "<SurfaceGeometry/>", "Bottom of Tank or Duct")
                End Select

                Page = Replace(Page, "<BaseMetalEmittance/>", Me.mBaseMetal.Emittance)
                Page = Replace(Page, "<BaseMetalName/>", Me.mBaseMetal.Name)

                Select Case Me.mlInstallationComplexity
                    Case 1
                        Page = Replace(Page, "<InstallationComplexity/>", "Complex")
                    Case 2
                        Page = Replace(Page, "<InstallationComplexity/>", "Average")
                    Case 3
                        Page = Replace(Page, "<InstallationComplexity/>", "Simple")
                    Case 4
                        Page = Replace(Page, "<InstallationComplexity/>", "Very Simple")
                End Select

                Page = Replace(Page, "<ComplexityFactor/>", Me.msngComplexityCoefficient(Surface))
                Page = Replace(Page, "<LaborRate/>", Me.msngLaborRate)
                Page = Replace(Page, "<ProductivityFactor/>", Me.msngRegionalProductivityFactor)
                Page = Replace(Page, "<PipeInstallationCost/>", Me.msngPipeInsulationCost)
                Page = Replace(Page, "<BoardInstallationCost/>", Me.msngBoardInsulationCost)

                Page = Replace(Page, "<Temperature/>", Me.msngStartingTemp)

                Field = VB6.Format(Me.msngStartingTemp + ((OptionRow - 1) * Me.msngTempIncrement), "0")
                PadCount = 8 - Len(Field)
                Page = Replace(Page, "<Temperature" & OptionRow & "/>", Space(PadCount) & Field)

                HTML = ""

                For OptionRow = 0 To 18
                    ' Here a row is listed only when both catalog thickness and catalog cost are
                    ' positive; UserCost is not consulted.
                    If CostData.GetCostData(Surface, OptionRow).Thickness > 0 And CostData.GetCostData(Surface, OptionRow).Cost > 0 Then
                        If OptionRow = 0 Then
                            If Me.mbIsNew Then
                                Field = Space(16) & "Bare" & Space(4)
                            Else
                                Field = Space(13) & "Do Nothing" & Space(1)
                            End If
                            HTML = HTML & Field
                        Else
                            If OptionRow = 7 Then
                                HTML = HTML & Space(12) & "Double Layer" & vbCr
                            End If

                            If OptionRow = 13 Then
                                HTML = HTML & Space(12) & "Triple Layer" & vbCr
                            End If

                            ' Each cell is right-aligned by padding to a fixed width: 16 for
                            ' thickness, then 8, 8, 9, 13, 10 and 10 for cost, annualized cost,
                            ' payback, Pvhs, heat flow and surface temperature.
                            Field = VB6.Format(CostData.GetCostData(Surface, OptionRow).Thickness, "0.0")
                            PadCount = 16 - Len(Field)
                            HTML = HTML & Space(PadCount) & Field

                            Field = VB6.Format(CostData.GetCostData(Surface, OptionRow).Cost, "0.00")
                            PadCount = 8 - Len(Field)
                            HTML = HTML & Space(PadCount) & Field
                        End If

                        Field = VB6.Format(Me.Acst(Surface, OptionRow), "0.00")
                        PadCount = 8 - Len(Field)
                        HTML = HTML & Space(PadCount) & Field

                        Field = VB6.Format(Me.Pbpa(Surface, OptionRow), "0.00")
                        PadCount = 9 - Len(Field)
                        HTML = HTML & Space(PadCount) & Field

                        Field = VB6.Format(Me.Pvhs(Surface, OptionRow), "0.00")
                        PadCount = 13 - Len(Field)
                        HTML = HTML & Space(PadCount) & Field

                        Field = VB6.Format(Me.Q(Surface, OptionRow), "0")
                        PadCount = 10 - Len(Field)
                        HTML = HTML & Space(PadCount) & Field

                        Field = VB6.Format(Me.TS(Surface, OptionRow), "0")
                        PadCount = 10 - Len(Field)
                        HTML = HTML & Space(PadCount) & Field

                        HTML = HTML & vbCr
                    End If
                Next

                Page = Replace(Page, "<TableData/>", HTML & vbCr)

                Call Me.Etival(Surface, LowestCostRow)
                ' The thickness is printed without unit conversion or unit text.
                If LowestCostRow < 7 Then
                    Field = "single layer " & VB6.Format(Me.EtiValue(Surface, 1, 1), "0.00")
                ElseIf LowestCostRow < 13 Then
                    Field = "double layer " & VB6.Format(Me.EtiValue(Surface, 1, 1), "0.0")
                Else
                    Field = "triple layer " & VB6.Format(Me.EtiValue(Surface, 1, 1), "0.0")
                End If
                Page = Replace(Page, "<EconomicThickness/>", Field)
                Page = Replace(Page, "<Savings/>", VB6.Format(Me.EtiValue(Surface, 7, 1), "0.00"))

                EnvironmentalStr = ""
                For Each Pollutant In mFuel.Pollutants
                    EnvironmentalStr = EnvironmentalStr & Space(9) & "The reduction in " & Pollutant.Name & " is "
                    ' Each reduction is EtiValue field 8 × hours ÷ 1,000,000 ÷ (efficiency ÷ 100)
                    ' × the pollutant's Amount. For example, a difference of 50 over 8000 hours at
                    ' 80 percent with Amount 100 gives 50 × 8000 ÷ 1,000,000 ÷ 0.8 × 100 = 50.0.
                    EnvironmentalStr = EnvironmentalStr & VB6.Format(Me.EtiValue(Surface, 8, 1) * Me.msngOperatingHours / 1000000 / (msngFuelEfficiency / 100) * Pollutant.Amount, "0.0")
                    If Surface < 27 Then
                        EnvironmentalStr = EnvironmentalStr & " Lbs/lnft/yr" & vbCr
                    Else
                        EnvironmentalStr = EnvironmentalStr & " Lbs/sqft/yr" & vbCr
                    End If
                Next

                Page = Replace(Page, "<PollutionData/>", EnvironmentalStr & vbCr)
                Page = Replace(Page, "<PageNumber/>", PageCount)
                PageCount = PageCount + 1

                FinalReport = FinalReport & Page
            End If
        Next

        Exit Sub

ErrorHandler:
        MsgBox("An error occured while creating environmental page.  " & Err.Number & ": " & Err.Description)

    End Sub

    ''' <summary>
    ''' Appends the general inputs page from GeneralEconomicTemplate.htm: company header, fuel,
    ''' climate, installation costs, economic rates and installation complexity, converted to SI
    ''' units when mbIsSI is set. An error shows a message and appends nothing.
    ''' </summary>
    Private Sub PrintGeneralEconomics()

        On Error GoTo ErrorHandler
        Dim GeneralEconomicReport As String

        Dim ReportText As System.IO.StreamReader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\GeneralEconomicTemplate.htm")
        GeneralEconomicReport = ReportText.ReadToEnd()
        ReportText.Close()

        GeneralEconomicReport = Replace(GeneralEconomicReport, "<CompanyName/>", Me.msCompanyName)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<Address/>", Me.msAddress)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<CityStateZip/>", Me.msCityStateZip)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<PhoneNumber/>", Me.msPhoneNumber)


        GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelName/>", Me.mFuel.Name)
        If mbIsSI Then

            ' The fuel ID chooses the SI price and heating value units. IDs outside 1 to 5 leave
            ' those placeholders in the page.
            Select Case Me.mFuel.ID
                Case 1
                    ' The price is divided by 1000 here, as UnitFuelCost does for the same ID.
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelPrice/>", VB6.Format(Me.msngFuelPrice / 1000 / cufttom3(1), "0.00"))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelCostUnits/>", "$/m^3")
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTU/>", Round2(BTUtoJ(msngFuelHeatingValue) / (cufttom3(1))))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTUUnits/>", "J/m^3")
                Case 2
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelPrice/>", VB6.Format(Me.msngFuelPrice / GallonsToLiters(1), "0.00"))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelCostUnits/>", "$/l")
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTU/>", Round2(BTUtoJ(msngFuelHeatingValue) / GallonsToLiters(1)))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTUUnits/>", "J/l")
                Case 3
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelPrice/>", VB6.Format(Me.msngFuelPrice / GallonsToLiters(1), "0.00"))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelCostUnits/>", "$/l")
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTU/>", Round2(BTUtoJ(msngFuelHeatingValue) / GallonsToLiters(1)))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTUUnits/>", "J/l")
                Case 4
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelPrice/>", VB6.Format(Me.msngFuelPrice / TonToTonne(1), "0.00"))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelCostUnits/>", "$/tonne")
                    ' The heating value is multiplied by 2000, the same factor UnitFuelCost
                    ' divides the price by for ID 4.
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTU/>", Round2(BTUtoJ(msngFuelHeatingValue) * 2000 / (TonToTonne(1))))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTUUnits/>", "J/tonne")
                Case 5
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelPrice/>", VB6.Format(Me.msngFuelPrice, "0.00"))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelCostUnits/>", "$/kwh")
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTU/>", Round2(BTUtoJ(msngFuelHeatingValue)))
                    GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTUUnits/>", "J/kwh")
            End Select

            GeneralEconomicReport = Replace(GeneralEconomicReport, "<AverageTemp/>", VB6.Format(FToC(Me.msngAverageTemp), "0.0") & " °C")

            GeneralEconomicReport = Replace(GeneralEconomicReport, "<AverageWindSpeed/>", VB6.Format(WindSpeedToSI(Me.msngAverageWindSpeed), "0.0") & " m/s")

            GeneralEconomicReport = Replace(GeneralEconomicReport, "<ReferenceThickness/>", VB6.Format(InchesToMM(Me.msngReferenceThickness), "0") & " mm")

            GeneralEconomicReport = Replace(GeneralEconomicReport, "<PipeInstallationCost/>", VB6.Format(Me.msngPipeInsulationCost / FootToMeter(1), "0.00") & "$/m")
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<BoardInstallationCost/>", VB6.Format(Me.msngBoardInsulationCost / SqftToSqm(1), "0.00") & "$/sqm")

            GeneralEconomicReport = Replace(GeneralEconomicReport, "<ProcessTemperature/>", VB6.Format(FToC(Me.msngProcessTemperature), "0") & "°C")
        Else

            ' English units show the values as entered, with unit strings taken from the fuel
            ' object.
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelPrice/>", Me.msngFuelPrice)
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelCostUnits/>", Me.mFuel.CostUnits)
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTU/>", Me.msngFuelHeatingValue)
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelBTUUnits/>", Me.mFuel.BTUUnits)
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<AverageTemp/>", Me.msngAverageTemp & " °F")
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<AverageWindSpeed/>", Me.msngAverageWindSpeed & " mph")
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<ReferenceThickness/>", Me.msngReferenceThickness & " inches")

            GeneralEconomicReport = Replace(GeneralEconomicReport, "<PipeInstallationCost/>", Me.msngPipeInsulationCost & "$/lnft")
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<BoardInstallationCost/>", Me.msngBoardInsulationCost & "$/sqft")
            GeneralEconomicReport = Replace(GeneralEconomicReport, "<ProcessTemperature/>", Me.msngProcessTemperature & "°F")
        End If

        ' Rates are shown as entered percentages; Analyze divides the same fields by 100.
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelEfficiency/>", Me.msngFuelEfficiency & " %")
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelInflationRate/>", Me.msngAnnualInflation & " %/yr")
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<OperatingHours/>", Me.msngOperatingHours)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<InterestRate/>", Me.msngInterestRate & " %")
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<TaxRate/>", Me.msngTaxRate & " %")
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<PlantDepreciationPeriod/>", Me.msngPlantDepreciationPeriod)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<InsulationDepreciationPeriod/>", Me.msngInsulationDepreciationPeriod)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<InvestmentRate/>", Me.msngInvestmentRate)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<InsulationMaintenancePercent/>", Me.msngInsulationMaintenancePercent & " %")
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<FuelMaintenancePercent/>", Me.msngFuelMaintenancePercent & " %")
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<JacketEmittance/>", Me.mJacketMaterial.Emittance)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<LaborRate/>", Me.msngLaborRate)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<JacketName/>", Me.mJacketMaterial.Name)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<BaseEmittance/>", Me.mBaseMetal.Emittance)
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<ReferenceThickness/>", Me.msngReferenceThickness)

        Select Case Me.mlInstallationComplexity
            Case 1
                GeneralEconomicReport = Replace(GeneralEconomicReport, "<InstallationComplexity/>", "Complex")
            Case 2
                GeneralEconomicReport = Replace(GeneralEconomicReport, "<InstallationComplexity/>", "Average")
            Case 3
                GeneralEconomicReport = Replace(GeneralEconomicReport, "<InstallationComplexity/>", "Simple")
            Case 4
                GeneralEconomicReport = Replace(GeneralEconomicReport, "<InstallationComplexity/>", "Very Simple")
        End Select

        GeneralEconomicReport = Replace(GeneralEconomicReport, "<ProductivityFactor/>", Me.msngRegionalProductivityFactor)

        GeneralEconomicReport = Replace(GeneralEconomicReport, "<Date/>", Me.msDate)
        ' VB6.Format reads mm as month in this pattern, so the stamp is today's date in month,
        ' day, four-digit year order.
        GeneralEconomicReport = Replace(GeneralEconomicReport, "<ReportDate/>", VB6.Format(Now(), "mm/dd/yyyy"))

        ' Appended after the cover, so this page follows it in the file.
        FinalReport = FinalReport + GeneralEconomicReport

        Exit Sub
ErrorHandler:
        MsgBox("An error occured while creating economic page.  " & Err.Number & ": " & Err.Description)
    End Sub

    ''' <summary>
    ''' Starts FinalReport from CoverTemplate.htm, with the company and item fields filled. It
    ''' assigns rather than appends, so any earlier text is discarded.
    ''' </summary>
    Private Sub PrintCover()
        On Error GoTo ErrorHandler

        Dim ReportText As System.IO.StreamReader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\CoverTemplate.htm")
        Dim HTML As String = ReportText.ReadToEnd()
        ReportText.Close()

        'OUTPUT COMPANY
        HTML = Replace(HTML, "<CompanyName/>", Me.msCompanyName)

        'OUTPUT ADDRESS
        HTML = Replace(HTML, "<Address/>", Me.msAddress)

        'OUTPUT CITYSTATEZIP
        HTML = Replace(HTML, "<CityStateZip/>", Me.msCityStateZip)

        'OUTPUT PHONE NUMBER
        HTML = Replace(HTML, "<PhoneNumber/>", Me.msPhoneNumber)

        'OUTPUT ITEM ID
        HTML = Replace(HTML, "<ItemID/>", Me.msItemID)

        'OUTPUT ITEM DESCRIPTION
        HTML = Replace(HTML, "<ItemDescription/>", Me.msItemDescription)

        Me.FinalReport = HTML

        Exit Sub

ErrorHandler:
        MsgBox("An error occured while creating cover page.  " & Err.Number & ": " & Err.Description)
    End Sub

    ''' <summary>
    ''' Appends DisclaimerTemplate.htm unchanged; no placeholders are replaced.
    ''' </summary>
    Private Sub PrintDisclaimer()
        On Error GoTo ErrorHandler

        Dim ReportText As System.IO.StreamReader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\DisclaimerTemplate.htm")
        FinalReport = FinalReport & ReportText.ReadToEnd()
        ReportText.Close()

        Exit Sub

ErrorHandler:
        MsgBox("An error occured while creating cover page.  " & Err.Number & ": " & Err.Description)
    End Sub


    Private Sub ConvertUnits()
        'N/A: Pipe size is processed from other functions
    End Sub


    ''' <summary>
    ''' Sets Ufc, which Acost and GetDpp multiply by hours and heat flow. IDs 1 and 4 scale the
    ''' price by 1/1000 and 1/2000 before dividing by the heating value, 2 and 3 divide directly, 5
    ''' divides by a fixed 3412.87 and ignores the heating value, and other IDs use price ÷
    ''' 1,000,000. For example, ID 1 with price 10 and heating value 1000 gives 0.00001.
    ''' </summary>
    Public Sub UnitFuelCost()
        Select Case Me.mFuel.ID

            Case 1
                Ufc = (Me.msngFuelPrice / 1000) / Me.msngFuelHeatingValue
            Case 2
                Ufc = Me.msngFuelPrice / Me.msngFuelHeatingValue
            Case 3
                Ufc = Me.msngFuelPrice / Me.msngFuelHeatingValue
            Case 4
                Ufc = (Me.msngFuelPrice / 2000) / Me.msngFuelHeatingValue
            Case 5
                Ufc = Me.msngFuelPrice / 3412.87
            Case Else
                Ufc = (Me.msngFuelPrice / 1000) / 1000
        End Select
    End Sub

    ''' <summary>
    ''' Finds a dew point for msngAverageTemp and msngChillerRelativeHumidity by Newton iteration on
    ''' Logp over the Theta ratio, then maps the converged ratio back to a temperature on the same
    ''' scale as the input.
    ''' </summary>
    Private Function DewPoint() As Single
        Dim DeltaTheta As Single
        Dim NewTheta As Single
        Dim PDP As Single
        Dim Theta As Single
        Dim Ftdb As Single

        Dim LogpAmbient As Single, LogpDew As Single, DewPointTemp As Single
        Dim Count As Short

        Theta = 273.16 / ((((5 * (Me.msngAverageTemp - 32)) / 9) + 273.16))
        ' Humidity below 1 is raised to 1 in the field itself. This keeps Log10 of RH/100 finite.
        If msngChillerRelativeHumidity < 1 Then
            msngChillerRelativeHumidity = 1
        End If

        LogpAmbient = Logp(Theta)
        ' The dew-point ratio is where Logp equals the ambient value plus log10(RH/100). At 100
        ' percent the target equals the ambient value, so the result is the ambient temperature.
        LogpDew = LogpAmbient + Log10(msngChillerRelativeHumidity / 100)
        ' Starting guess: ambient 80 at 50 percent gives 80 − 29 × 0.5 = 65.5.
        DewPointTemp = msngAverageTemp - (29 * (1 - (msngChillerRelativeHumidity / 100)))
        Theta = Me.Theta(DewPointTemp)

        Count = 0
        ' The loop always runs at least 11 steps, then continues while the relative change in
        ' Theta exceeds 0.00001.
        Do While Count < 11 Or DeltaTheta > 0.00001
            Count = Count + 1
            Ftdb = Logp(Theta) - LogpDew
            PDP = Dedx(Theta)
            ' Newton step: the residual divided by the slope from Dedx.
            NewTheta = Theta - (Ftdb / PDP)
            DeltaTheta = Math.Abs((NewTheta - Theta) / NewTheta)
            Theta = NewTheta
        Loop

        ' Inverse of Theta(). Since 2458.44 = 9 × 273.16, T = 32 + (1/Theta − 1) × 9 × 273.16 ÷ 5,
        ' so a ratio of 1 maps back to 32.
        DewPointTemp = 32 + 2458.44 * ((1 / NewTheta) - 1) / 5

        DewPoint = DewPointTemp
    End Function

    ''' <summary>
    ''' Slope used as the Newton derivative in DewPoint; Xx is a Theta ratio.
    ''' </summary>
    Private Function Dedx(ByRef Xx As Single) As Single
        Dedx = -10.79586 + (2.1836188058 / Xx) + _
            ((0.0012484375524 * 10 ^ (-8.29692 * ((1.0 / Xx) - 1.0))) / Xx ^ 2) - _
            (0.0020448491715 * 10 ^ (4.76955 * (1.0 - Xx)))
    End Function

    ''' <summary>
    ''' Computes 273.16 ÷ (5 × (T − 32) ÷ 9 + 273.16): 32 gives 1, and 212 gives 273.16 ÷ 373.16 ≈
    ''' 0.732.
    ''' </summary>
    Private Function Theta(ByRef T As Single) As Single
        Theta = 273.16 / (((5.0 * (T - 32.0)) / 9.0) + 273.16)
    End Function

    ''' <summary>
    ''' At Xx = 1, every term but the constant vanishes, giving −2.2195983. DewPoint compares its
    ''' value at ambient with its value at trial dew points.
    ''' </summary>
    Private Function Logp(ByRef Xx As Single) As Single
        Logp = 10.79586 * (1.0 - Xx) + _
                5.02802 * Log10(Xx) + _
                0.000150474 * (1.0 - 10 ^ (-8.29692 * ((1.0 / Xx) - 1.0))) + _
                0.00042873 * ((10 ^ (4.76955 * (1.0 - Xx))) - 1.0) - _
                2.2195983
    End Function

    ''' <summary>
    ''' Base-10 logarithm through natural logs: 100 gives 2. An input of 0 gives negative infinity
    ''' and a negative input gives NaN, with no error.
    ''' </summary>
    Private Function Log10(ByRef Xx As Single) As Single
        Log10 = System.Math.Log(Xx) / System.Math.Log(10)
    End Function

    ''' <summary>
    ''' Sets msngComplexityCoefficient(Index) from a size band and mlInstallationComplexity.
    ''' Complexity 1, 2 and 3 take the band's first, second and third value, and 4 takes 1. The SI
    ''' and English branches use the same bands.
    ''' </summary>
    Public Sub Complex(ByRef Index As Integer)
        Dim tempCoefficient As Single
        Dim tempCoefficient2 As Single
        Dim tempCoefficient3 As Single
        If mbIsSI Then
            ' Flat surfaces 27 to 29 are tested first because mcolPipes is read only for surfaces
            ' 1 to 26. They share the largest-pipe band. A pipe takes the band of its nominal
            ' inches, as in English units.
            If Index >= 27 Then
                tempCoefficient = 1.3
                tempCoefficient2 = 1.2
                tempCoefficient3 = 1.15
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 12 Then
                tempCoefficient = 1.3
                tempCoefficient2 = 1.2
                tempCoefficient3 = 1.15
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 8 Then
                tempCoefficient = 1.28
                tempCoefficient2 = 1.15
                tempCoefficient3 = 1.12
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 4 Then
                tempCoefficient = 1.25
                tempCoefficient2 = 1.15
                tempCoefficient3 = 1.1
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 2 Then
                tempCoefficient = 1.35
                tempCoefficient2 = 1.2
                tempCoefficient3 = 1.15
            Else
                tempCoefficient = 1.6
                tempCoefficient2 = 1.3
                tempCoefficient3 = 1.2
            End If
        Else
            If Index >= 27 Then
                tempCoefficient = 1.3
                tempCoefficient2 = 1.2
                tempCoefficient3 = 1.15
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 12 Then
                tempCoefficient = 1.3
                tempCoefficient2 = 1.2
                tempCoefficient3 = 1.15
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 8 Then
                tempCoefficient = 1.28
                tempCoefficient2 = 1.15
                tempCoefficient3 = 1.12
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 4 Then
                tempCoefficient = 1.25
                tempCoefficient2 = 1.15
                tempCoefficient3 = 1.1
            ElseIf Me.mcolPipes.Item(Index).USNPS >= 2 Then
                tempCoefficient = 1.35
                tempCoefficient2 = 1.2
                tempCoefficient3 = 1.15
            Else
                tempCoefficient = 1.6
                tempCoefficient2 = 1.3
                tempCoefficient3 = 1.2
            End If
        End If

        ' For example, USNPS 6 falls in the band starting at 4, so complexity 2 gives 1.15. A
        ' complexity outside 1 to 4 leaves the stored coefficient unchanged, which is 0 until
        ' first set.
        Select Case mlInstallationComplexity
            Case 1
                Me.msngComplexityCoefficient(Index) = tempCoefficient
            Case 2
                Me.msngComplexityCoefficient(Index) = tempCoefficient2
            Case 3
                Me.msngComplexityCoefficient(Index) = tempCoefficient3
            Case 4
                Me.msngComplexityCoefficient(Index) = 1
        End Select
    End Sub

    ''' <summary>
    ''' For each included surface and pass, solves every costed option row, prices it with Acost,
    ''' computes a payback with GetDpp for rows thicker than the reference, and stores the
    ''' lowest-cost row's values in EtiValue. Rows are taken in index order, and the payback
    ''' baseline moves as thinner rows are passed, so the order of rows in CostData affects the
    ''' results.
    ''' </summary>
    Private Sub Analyze()
        Dim Acst1 As Single
        Dim PB As Single
        Dim NonCnv As Short
        Dim RefQ As Single
        Dim TermB As Single
        Dim TermC As Single
        Dim TermD As Single
        Dim TermE As Single
        Dim AnnCst As Single
        Dim InsulationCost As Single
        Dim Dpp As Single
        Dim U As Single
        Dim Spd As Single
        Dim LowestCostRow As Integer
        Dim Surface As Integer
        Dim Pass As Integer
        Dim OptionRow As Integer
        Dim PassCount As Integer
        Dim RowQ As Single
        Dim Layer As Integer
        Dim GeometryIndex As Integer

        ' Copies the inputs into the members that Acost, GetDpp and the Fn helpers read.
        Ppdp = Me.msngPlantDepreciationPeriod
        Nidp = Me.msngInsulationDepreciationPeriod
        Cwo = Me.msngChillerMakeUpWaterCost
        Wocf = Me.msngChillerCondensorFactor
        Cop = Me.msngChillerCoefficientOfPerformance
        Irf = Me.msngInterestRate / 100
        Afir = Me.msngAnnualInflation
        Afirf = Afir / 100
        Awirf = Me.msngChillerMakeUpWaterInflationRate / 100
        Aimf = Me.msngInsulationMaintenancePercent / 100
        Ppmf = Me.msngFuelMaintenancePercent / 100
        Eitrf = Me.msngTaxRate / 100

        ' Ufc must be set before the first Acost call below.
        Call Me.UnitFuelCost()

        If Not Me.mbIsHotSurface Then
            Call DewPoint()
        End If

        ' Economic reports solve six temperatures, one per page column; engineering reports solve
        ' one.
        If Not Me.mbIsEngineeringReport Then
            PassCount = 6
        Else
            PassCount = 1
        End If

        ' The same SPD value that Acost and GetDpp compute for themselves.
        Spd = Me.msngInvestmentRate / 1000 / 1000

        For Surface = 1 To 29
            If mSelectedSurfaces(Surface - 1) Or frmMain.optReportAllSurfaces.Checked Then
                frmProgress.ProgressBar1.Value = frmProgress.ProgressBar1.Value + 1
                System.Windows.Forms.Application.DoEvents()

                If Surface < 27 Then
                    If mbIsSI Then
                        ' In SI the pipe's metric size is converted to inches, so msngPipeSize
                        ' always holds inches.
                        Me.msngPipeSize(Surface) = MMToInches(CStr(Me.mcolPipes.Item(Surface).USMetric))
                    Else
                        Me.msngPipeSize(Surface) = Me.mcolPipes.Item(Surface).USNPS
                    End If
                End If

                ' The coefficient must be set before any row is priced.
                Call Complex(Surface)

                If Surface < 27 Then
                    ' The pipe is assigned once per surface, before the passes.
                    mHeatLossCalculator.Pipe = Me.mcolPipes.Item(Surface)
                End If

                For Pass = 1 To PassCount
                    With mHeatLossCalculator
                        ' Pass n solves at the temperature of the economic page's column n.
                        If Me.mbIsEngineeringReport Then
                            .ProcessTemp = Me.msngProcessTemperature
                        Else
                            .ProcessTemp = Me.msngStartingTemp + ((Pass - 1) * Me.msngTempIncrement)
                        End If
                        .AmbientTemp = Me.msngAverageTemp
                        .WindSpeed = Me.msngAverageWindSpeed
                        .HoursPerYear = Me.msngOperatingHours
                        .JacketMaterial = mJacketMaterial
                        .BaseMetal = mBaseMetal
                    End With

                    For OptionRow = 0 To 18
                        ' Row 0 is always solved. Other rows need positive thickness and a
                        ' positive catalog or user cost.
                        If OptionRow = 0 Or ((CostData.data(Surface, OptionRow).Thickness > 0) And ((CostData.data(Surface, OptionRow).Cost > 0) Or (CostData.data(Surface, OptionRow).UserCost > 0))) Then

                            ' Count is read once when the loop starts, and removing item 1 each
                            ' time empties the collection.
                            For Layer = 1 To mHeatLossCalculator.InsulationLayers.Count
                                Call mHeatLossCalculator.InsulationLayers.Remove(1)
                            Next

                            'Surface Geometry
                            ' Geometry IDs 1, 5, 6 and 7 serve pipes, the vertical flat surface,
                            ' the top and the bottom. If no entry has the ID, the geometry from
                            ' the previous solve stays in place.
                            If Surface < 27 Then
                                For GeometryIndex = 1 To Me.mcolSurfaceGeometries.Count
                                    If Me.mcolSurfaceGeometries.Item(GeometryIndex).ID = 1 Then
                                        mHeatLossCalculator.SurfaceGeometry = Me.mcolSurfaceGeometries.Item(GeometryIndex)
                                        Exit For
                                    End If
                                Next

                            ElseIf Surface = 27 Then

                                For GeometryIndex = 1 To Me.mcolSurfaceGeometries.Count
                                    If Me.mcolSurfaceGeometries.Item(GeometryIndex).ID = 5 Then
                                        mHeatLossCalculator.SurfaceGeometry = Me.mcolSurfaceGeometries.Item(GeometryIndex)
                                        Exit For
                                    End If
                                Next

                            ElseIf Surface = 28 Then

                                For GeometryIndex = 1 To Me.mcolSurfaceGeometries.Count
                                    If Me.mcolSurfaceGeometries.Item(GeometryIndex).ID = 6 Then
                                        mHeatLossCalculator.SurfaceGeometry = Me.mcolSurfaceGeometries.Item(GeometryIndex)
                                        Exit For
                                    End If
                                Next

                            ElseIf Surface = 29 Then
                                For GeometryIndex = 1 To Me.mcolSurfaceGeometries.Count
                                    If Me.mcolSurfaceGeometries.Item(GeometryIndex).ID = 7 Then
                                        mHeatLossCalculator.SurfaceGeometry = Me.mcolSurfaceGeometries.Item(GeometryIndex)
                                        Exit For
                                    End If
                                Next
                            End If

                            ' Reset before every solve so an outer diameter set for an earlier row
                            ' is not reused.
                            mHeatLossCalculator.InsulationOD = -1

                            ' An insulated row on an existing system stacks the existing material
                            ' and thickness under the new material; a new system gets the new
                            ' material alone. Row 0 adds no layers in either case. Thickness and
                            ' outer diameter come from the catalog thickness through mParent; the
                            ' catalog diameter holds for a single layer only.
                            If Not Me.mbIsNew Then
                                If OptionRow <> 0 Then
                                    With mHeatLossCalculator
                                        .InsulationLayers.Add(Me.mExistingInsulationMaterial)
                                        .InsulationLayers.Item(1).Thickness = Me.msngExistingInsulationThickness
                                        .InsulationLayers.Add(Me.mInsulationMaterial)
                                        .InsulationLayers.Item(2).Thickness = Me.mParent.GetInsulationThickness(.SurfaceGeometry.ID, .InsulationLayers.Item(2).Name, CostData.data(Surface, OptionRow).Thickness, modApplication.mcApplication.SystemUnits, .Pipe, Nothing)
                                    End With
                                End If
                            Else
                                If OptionRow <> 0 Then
                                    With mHeatLossCalculator
                                        .InsulationLayers.Add(Me.mInsulationMaterial)
                                        .InsulationLayers.Item(1).Thickness = Me.mParent.GetInsulationThickness(.SurfaceGeometry.ID, .InsulationLayers.Item(1).Name, CostData.data(Surface, OptionRow).Thickness, modApplication.mcApplication.SystemUnits, .Pipe, Nothing)
                                        .InsulationOD = Me.mParent.GetInsulationOD(.SurfaceGeometry.ID, .InsulationLayers.Item(1).Name, CostData.data(Surface, OptionRow).Thickness, .Pipe, Nothing)
                                    End With
                                End If
                            End If
                            ' Results are read from the calculator right after Solve, before the
                            ' next row changes its inputs.
                            Call mHeatLossCalculator.Solve()

                            Q(Surface, OptionRow) = mHeatLossCalculator.UnitHeatFlow
                            If OptionRow = 0 Then
                                ' Row 0 has no insulation layers, so its surface temperature comes
                                ' from the base metal.
                                TS(Surface, OptionRow) = mHeatLossCalculator.BaseMetal.OutsideTemp
                            Else
                                TS(Surface, OptionRow) = mHeatLossCalculator.InsulationLayers.Item(mHeatLossCalculator.InsulationLayers.Count).OutsideTemp
                            End If

                            RowQ = Q(Surface, OptionRow)

                            ' UserData chooses the user's cost; either cost is scaled by the
                            ' complexity coefficient.
                            If Not CostData.data(Surface, OptionRow).UserData Then
                                InsulationCost = CostData.data(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)
                            Else
                                InsulationCost = CostData.data(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)
                            End If
                            ' Acost receives |RowQ| and the cost, and returns the annualized cost
                            ' in Acst1 along with TermB to TermE. TermB and TermC feed U below.
                            Me.Acost(Math.Abs(RowQ), InsulationCost, Acst1, TermB, TermC, TermD, TermE)

                            ' Stored as a positive value with 2 decimals, so −12.3467 becomes
                            ' 12.35.
                            Me.Acst(Surface, OptionRow) = Math.Round(Math.Abs(Acst1), 2)

                            ' Row 0 resets the baseline to zero cost and its own heat flow.
                            If OptionRow = 0 Then
                                AnnCst = 0
                                PB = 0
                                RefQ = Q(Surface, 0)
                            Else
                                ' A zero coefficient is replaced by 1 before AnnCst, so AnnCst is
                                ' never forced to 0 by an unset coefficient.
                                If Me.msngComplexityCoefficient(Surface) = 0 Then
                                    Me.msngComplexityCoefficient(Surface) = 1
                                End If
                                If Not CostData.data(Surface, OptionRow).UserData Then
                                    AnnCst = CostData.data(Surface, OptionRow).Cost * Me.msngComplexityCoefficient(Surface)
                                Else
                                    AnnCst = CostData.data(Surface, OptionRow).UserCost * Me.msngComplexityCoefficient(Surface)
                                End If
                            End If

                            Dpp = 0

                            ' Only rows thicker than the reference get a payback, measured against
                            ' the baseline RefQ and PB. With reference 1.0 and rows of 0.5, 1.0
                            ' and 1.5, the 1.5 row is measured against the 1.0 row.
                            If OptionRow > 0 And CostData.data(Surface, OptionRow).Thickness > Me.msngReferenceThickness Then
                                Me.GetDpp(RefQ, PB, AnnCst, RowQ, Dpp, NonCnv)
                                ' U uses TermB and TermC from this row's Acost call. Pvhs is then
                                ' |U × (RefQ − RowQ)|.
                                U = Spd + Ufc * Me.msngOperatingHours / (Me.msngFuelEfficiency / 100) * TermB * TermC * (Ppmf * (1 - Eitrf) - Eitrf + 1)
                                Me.Pvhs(Surface, OptionRow) = Math.Abs(U * (RefQ - RowQ))
                            End If

                            ' Dpp stays 0 for row 0 and for rows at or below the reference
                            ' thickness.
                            Me.Pbpa(Surface, OptionRow) = Dpp

                            ' The baseline moves only after this row's payback is stored, so a row
                            ' is never compared with itself.
                            If OptionRow > 0 And CostData.data(Surface, OptionRow).Thickness <= Me.msngReferenceThickness Then
                                PB = AnnCst
                                RefQ = RowQ
                            End If
                        Else
                            ' Skipped rows are zeroed so Etival passes over them; TS keeps its
                            ' earlier value.
                            Me.Q(Surface, OptionRow) = 0
                            Me.Acst(Surface, OptionRow) = 0
                            Me.Pbpa(Surface, OptionRow) = 0
                            Me.Pvhs(Surface, OptionRow) = 0
                        End If
                    Next
                    ' Etival returns in LowestCostRow the row with the lowest positive annualized
                    ' cost. That row's values fill this pass of EtiValue.
                    Call Me.Etival(Surface, LowestCostRow)
                    Me.EtiValue(Surface, 1, Pass) = CostData.data(Surface, LowestCostRow).Thickness
                    Me.EtiValue(Surface, 2, Pass) = Me.Q(Surface, LowestCostRow)
                    ' On a cold surface whose chosen row sits above ambient, the stored heat flow
                    ' is negated.
                    If Not Me.mbIsHotSurface And Me.TS(Surface, LowestCostRow) > Me.msngAverageTemp Then
                        Me.EtiValue(Surface, 2, Pass) = -1 * Me.EtiValue(Surface, 2, Pass)
                    End If
                    Me.EtiValue(Surface, 3, Pass) = Me.TS(Surface, LowestCostRow)
                    Me.EtiValue(Surface, 4, Pass) = Me.Pbpa(Surface, LowestCostRow)
                    Me.EtiValue(Surface, 5, Pass) = Me.Acst(Surface, LowestCostRow)
                    Me.EtiValue(Surface, 6, Pass) = Me.Pvhs(Surface, LowestCostRow)
                    ' Saving against row 0. For example, Acst 40.00 for row 0 and 12.50 for the
                    ' chosen row give 27.50.
                    Me.EtiValue(Surface, 7, Pass) = Me.Acst(Surface, 0) - Me.Acst(Surface, LowestCostRow)
                    Me.EtiValue(Surface, 8, Pass) = Math.Abs(Me.Q(Surface, 0) - Me.Q(Surface, LowestCostRow))
                Next

            End If

        Next
    End Sub

    ''' <summary>
    ''' Returns in K the row 0 to 18 with the smallest positive Acst for Surface. Ties keep the
    ''' earlier row, and when no row is positive and below 1,000,000, K stays 0. For example, Acst
    ''' values of 12.5, 0, 9.8 and 10.1 for rows 0 to 3 give K = 2.
    ''' </summary>
    Private Sub Etival(ByRef Surface As Integer, ByRef K As Integer)
        Dim Count As Short
        K = 0
        Dim Minimum As Single = 1000000

        For Count = 0 To 18
            If Me.Acst(Surface, Count) > 0 Then
                If Me.Acst(Surface, Count) < Minimum Then
                    K = Count
                    Minimum = Me.Acst(Surface, Count)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Finds the payback Dpp for moving from a baseline (heat flow Qr, cost Cr) to an option (Qs,
    ''' Ci): the X at which the function X5 changes sign. The straight estimate DX is used when the
    ''' rates are near zero or no sign change is bracketed; otherwise X5 is bisected on 0 to 3 ×
    ''' Nidp. NonCnv is 1 only when no root is bracketed.
    ''' </summary>
    Private Sub GetDpp(ByRef Qr As Single, ByRef Cr As Single, ByRef Ci As Single, ByRef Qs As Single, ByRef Dpp As Single, ByRef NonCnv As Short)
        Dim Result As Double
        NonCnv = 0
        Dim B As Single
        Dim Y1 As Double
        Dim C As Single
        Dim D As Single
        Dim dtQs As Single
        Dim dtCio As Single
        Dim E As Single
        Dim F As Single
        Dim G As Single
        Dim A As Single
        Dim Z1 As Short
        Dim X1 As Single
        Dim SPD As Single = Me.msngInvestmentRate / 1000 / 1000
        ' F is the extra first cost and G the heat flow difference. Both enter every term below.
        F = Ci - Cr
        G = Math.Abs(Qr - Qs)
        Dim Largest As Single
        Dim DX As Double
        Dim X5 As Double
        Dim P2 As Single
        Dim P3 As Single
        Dim P4 As Single
        Dim X2 As Single
        Dim XMid As Single
        Dim Sign2 As Double
        Dim Sign1 As Double

        ' Ppdp is a shared member, so this clamp also holds for later Acost calls.
        If Ppdp < 1 Then
            Ppdp = 1
        End If
        ' B, C, D and E are the coefficients of the X5 terms built from G or F. A is the extra
        ' cold-surface term and is 0 for hot surfaces.
        B = G * SPD * Eitrf / Ppdp
        C = G * (1 + Ppmf) * (1 - Eitrf) * Ufc * Me.msngOperatingHours / (Me.msngFuelEfficiency / 100)
        D = F * (1 - Eitrf) * Aimf
        E = F * Eitrf / Nidp
        If Me.mbIsHotSurface Then
            A = 0
        Else
            A = (1 - Eitrf) * Cwo * (Wocf / 12000) * G * Me.msngOperatingHours
        End If

        dtQs = G * SPD
        dtCio = F
        ' DX divides the net first cost F − G × SPD by the sum of the yearly coefficients. F 100,
        ' G × SPD 0 and a sum of 40 give 2.5. Estimates of 100 or more become 25.
        DX = (dtCio - dtQs) / (-B + C - D + E + A)

        If DX >= 100 Then
            DX = 25
        End If

        Z1 = 0
        ' With both rates near zero the estimate is final, with a floor of 0.1.
        If Irf <= 0.0001 And Math.Abs(Afirf - Irf) <= 0.0001 Then
            Dpp = DX
            If Dpp < 0.1 Then
                Dpp = 0.1
            End If
            Z1 = -1
        End If

        If Z1 = 0 Then
            Y1 = 1
            X1 = 0
            P2 = Me.FnPoa(X1)

            If Irf <> Afirf Then
                P3 = Me.FnPoao(Irf, X1, Afirf)
            Else
                P3 = X1
            End If

            If Me.mbIsHotSurface Then
                P4 = 0
            ElseIf Irf = Awirf Then
                P4 = X1
            Else
                P4 = Me.FnPoao(Irf, X1, Awirf)
            End If

            X5 = ((E - B) * P2) + ((C - D) * P3) + dtQs - dtCio + (A * P4)
            Sign1 = Me.FnDsign(Y1, X5)

            ' The upper end is three insulation periods: Nidp 20 brackets the search on 0 to 60.
            X2 = 3 * Nidp
            P2 = Me.FnPoa(X2)

            If Irf <> Afirf Then
                P3 = Me.FnPoao(Irf, X2, Afirf)
            Else
                P3 = X2
            End If

            If Me.mbIsHotSurface Then
                P4 = 0
            ElseIf Irf = Awirf Then
                P4 = X2
            Else
                P4 = Me.FnPoao(Irf, X2, Awirf)
            End If

            X5 = ((E - B) * P2) + ((C - D) * P3) + dtQs - dtCio + (A * P4)
            Sign2 = Me.FnDsign(Y1, X5)
            ' Equal signs at both ends mean no root lies between them, so DX is used, with a floor
            ' of 0.
            If Sign1 = Sign2 Then
                NonCnv = 1
                Dpp = DX
                If Dpp < 0 Then
                    Dpp = 0
                End If

                Z1 = -1
            End If

            If Z1 <> 0 Then Exit Sub

            ' Bisection: with the ends at 0 and 60, the first midpoint is 30.
            Do
                XMid = 0.5 * (X1 + X2)

                P2 = FnPoa(XMid)

                If Irf <> Afirf Then
                    P3 = Me.FnPoao(Irf, XMid, Afirf)
                Else
                    P3 = XMid
                End If

                If Me.mbIsHotSurface Then
                    P4 = 0
                ElseIf Irf = Awirf Then
                    P4 = XMid
                Else
                    P4 = Me.FnPoao(Irf, XMid, Awirf)
                End If

                X5 = ((E - B) * P2) + ((C - D) * P3) + dtQs - dtCio + (A * P4)
                Sign1 = Me.FnDsign(Y1, X5)

                ' Z1 uses −1 for true: Not 0 is −1 and Not −1 is 0, so the loop repeats only while
                ' Z1 is 0.
                Z1 = 0
                Largest = Math.Abs(X1)
                If Math.Abs(X2) > Largest Then
                    Largest = Math.Abs(X2)
                End If

                ' The loop stops when the interval width is under 0.5 percent of the larger end:
                ' 30 and 30.1 give 0.1 ÷ 30.1 ≈ 0.0033.
                If Math.Abs(X1 - X2) / Largest < 0.005 Then
                    Result = XMid
                    Z1 = -1
                ElseIf Sign1 = Sign2 Then
                    X2 = XMid
                    Sign2 = Sign1
                Else
                    X1 = XMid
                End If
            Loop While Not Z1

            ' A positive result under 0.1 is raised to 0.1, and a negative result becomes 0.
            Dpp = Result
            If Dpp > 0 And Dpp < 0.1 Then
                Dpp = 0.1
            End If
            If Dpp < 0 Then
                Dpp = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns |A| with B's sign. GetDpp passes A = 1, so X5 = −3 gives −1 and X5 = 0 gives 1.
    ''' </summary>
    Private Function FnDsign(ByRef A As Double, ByRef B As Double) As Double
        FnDsign = Math.Abs(A)
        If B < 0 Then FnDsign = -FnDsign
    End Function

    ''' <summary>
    ''' With Irf 0.1 and Xx 2: (1.21 − 1) ÷ (0.1 × 1.21) ≈ 1.7355. Irf 0 makes it 0 ÷ 0, which
    ''' yields NaN.
    ''' </summary>
    Private Function FnPoa(ByRef Xx As Single) As Single
        FnPoa = (((1 + Irf) ^ Xx) - 1) / (Irf * (1 + Irf) ^ Xx)
    End Function

    ''' <summary>
    ''' The parameters shadow the members of the same names. With Irf 0.1, Afirf 0.05 and Xx 2: 1.05
    ''' × (1 − (1.05 ÷ 1.1)²) ÷ 0.05 ≈ 1.8657. Equal rates would divide by zero, so callers
    ''' substitute Xx instead.
    ''' </summary>
    Private Function FnPoao(ByRef Irf As Single, ByRef Xx As Single, ByRef Afirf As Single) As Single
        FnPoao = ((1 + Afirf) * (1 - ((1 + Afirf) / (1 + Irf)) ^ Xx)) / (Irf - Afirf)
    End Function

    ''' <summary>
    ''' Computes the annualized cost A for heat flow Qs and installed cost Ci from the members set
    ''' in Analyze. It also returns TermB to TermE, which Analyze uses to build U.
    ''' </summary>
    Private Sub Acost(ByRef Qs As Single, ByRef Ci As Single, ByRef A As Single, ByRef TermB As Single, ByRef TermC As Single, ByRef TermD As Single, ByRef TermE As Single)
        Dim PB As Single
        Dim PA As Single
        Dim Term3 As Single
        Dim Term4 As Single
        Dim SPD As Single = Me.msngInvestmentRate / 1000 / 1000
        Dim Term2 As Single
        Dim Term1 As Single

        ' With Irf 0.1 and Ppdp 2: 0.1 × 1.21 ÷ 0.21 ≈ 0.5762. Near-zero interest falls back to 1
        ' ÷ period.
        If Irf <= 0.0001 Then
            PA = 1 / Ppdp
        Else
            PA = (Irf * (Irf + 1) ^ Ppdp) / ((Irf + 1) ^ Ppdp - 1)
        End If

        If Irf <= 0.0001 Then
            PB = 1 / Nidp
        Else
            PB = (Irf * (Irf + 1) ^ Nidp) / ((Irf + 1) ^ Nidp - 1)
        End If

        ' When the interest and inflation members are equal, the ratio form would divide by zero,
        ' so TermB is 1, TermC is Nidp and Term3 is Nidp × PB.
        If Irf = Afirf Then
            TermB = 1
            TermC = Nidp
            Term3 = Nidp * PB
        Else
            TermB = (1 + Afirf) / (Irf - Afirf)
            TermC = (1 - ((1 + Afirf) / (1 + Irf)) ^ Nidp)
            Term3 = TermB * TermC * PB
        End If

        Term1 = Ci / Nidp
        Term2 = SPD * Qs / Ppdp
        If Me.mbIsHotSurface Then
            TermD = 0
            TermE = 0
            ' Hot surfaces add the fuel term, with no Cop divisor and no water term.
            A = SPD * Qs * PA + Ufc * Me.msngOperatingHours * Qs * Term3 / (Me.msngFuelEfficiency / 100) * (Ppmf * (1 - Eitrf) - Eitrf + 1) + Ci * PB + Ci * (Aimf * Term3) * (1 - Eitrf) - Eitrf * (Term1 + Term2)
        Else
            If Irf = Awirf Then
                TermD = 1
                TermE = Nidp
                Term4 = Nidp * PB
            Else
                TermD = (1 + Awirf) / (Irf - Awirf)
                TermE = (1 - ((1 + Awirf) / (1 + Irf)) ^ Nidp)
                Term4 = PB * TermD * TermE
            End If
            ' Cold surfaces also divide the fuel term by Cop and add a term in Cwo, Wocf ÷ 12000
            ' and Term4.
            A = SPD * Qs * PA + Ufc * Me.msngOperatingHours * Qs * Term3 / (Me.msngFuelEfficiency / 100 * Cop) * (Ppmf * (1 - Eitrf) - Eitrf + 1) + Ci * PB + Ci * (Aimf * Term3) * (1 - Eitrf) - Eitrf * (Term1 + Term2) + (Qs * Cwo * (Wocf / 12000) * Me.msngOperatingHours * Term4 * (1 - Eitrf))
        End If
    End Sub

    ''' <summary>
    ''' Builds estimated costs in several steps. It reads the thickness list, then 27 labor rows
    ''' scaled by labor rate and productivity, then the material block whose type matches the
    ''' insulation. It combines material price and labor for each row and thickness, and writes the
    ''' result into CostData for all 29 surfaces. An error closes the file and leaves CostData as it
    ''' was.
    ''' </summary>
    Public Sub GetFEA()
        Dim BmMat As Single
        Dim BMFac As Single
        Dim Counter As Integer
        Dim FieldIndex As Integer
        Dim MaterialBlock As Integer
        Dim LaborCost As Single(,) = New Single(30, 20) {}
        Dim BlockInsulationType As Integer
        Dim MaterialCost As Single(,) = New Single(30, 20) {}
        Dim FEAData As System.IO.StreamReader
        Dim SplitPiece As String()
        Dim FEAStr As String
        Dim Thicknesses(17) As Single
        Dim ThicknessIndex As Integer
        Dim MaterialColumn As Integer
        On Error GoTo ErrorHandler

        ' A missing file shows a message and returns with CostData unchanged.
        If Not Microsoft.VisualBasic.FileIO.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\FEAratio.dta") Then
            MsgBox("File FEAratio.dta cannot be found in the 3E Plus program directory.  This program will terminate.")
            Exit Sub
        End If

        FEAData = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\FEARatio.dta")
        FEAStr = FEAData.ReadLine()
        SplitPiece = Split(FEAStr, ",")

        ' Each value is converted to Single using the current culture. A 19th value overflows
        ' Thicknesses and ends the method at the handler.
        For ThicknessIndex = LBound(SplitPiece) To UBound(SplitPiece)
            SplitPiece(ThicknessIndex) = Trim(SplitPiece(ThicknessIndex))
            Thicknesses(ThicknessIndex) = SplitPiece(ThicknessIndex)
        Next

        ' Zero labor rate and productivity are replaced with defaults in the fields themselves, so
        ' the report shows them too.
        If Me.msngLaborRate = 0 Then
            Me.msngLaborRate = 38.35
        End If

        If Me.msngRegionalProductivityFactor = 0 Then
            Me.msngRegionalProductivityFactor = 100
        End If

        Select Case Me.mInsulationMaterial.InsulationType
            Case 1
                Me.msngFEAPipeCostFactor = 0.87
                Me.msngFEABoardCostFactor = 0.92
            Case 2
                Me.msngFEAPipeCostFactor = 0.87
                Me.msngFEABoardCostFactor = 0.92
            Case 3
                Me.msngFEAPipeCostFactor = 1
                Me.msngFEABoardCostFactor = 1
            Case 4
                Me.msngFEAPipeCostFactor = 1.15
                Me.msngFEABoardCostFactor = 1.1
            Case Else
                MsgBox(" The FEA procedure cannot supply estimated cost information for type OTHER insulation material")
                Me.msngFEAPipeCostFactor = 1
                Me.msngFEABoardCostFactor = 1
        End Select

        ' If either installed cost is 0, both are replaced with the type's defaults, so a nonzero
        ' value in the other field is overwritten.
        If Me.msngPipeInsulationCost = 0 Or Me.msngBoardInsulationCost = 0 Then
            Select Case Me.mInsulationMaterial.InsulationType
                Case 1
                    Me.msngPipeInsulationCost = 4.97
                    Me.msngBoardInsulationCost = 1.71
                Case 2
                    Me.msngPipeInsulationCost = 4.97
                    Me.msngBoardInsulationCost = 1.71
                Case 3
                    Me.msngPipeInsulationCost = 4.88
                    Me.msngBoardInsulationCost = 1.9
                Case 4
                    Me.msngPipeInsulationCost = 4.63
                    Me.msngBoardInsulationCost = 1.92
                Case Else
                    Me.msngPipeInsulationCost = 5
                    Me.msngBoardInsulationCost = 2

            End Select
        End If

        ' With factor 1, productivity 100 and labor 38.35, the multiplier is 1 × 1 × 38.35 × 0.012
        ' = 0.4602.
        BMFac = (Me.msngFEAPipeCostFactor * Me.msngRegionalProductivityFactor / 100) * Me.msngLaborRate * 0.012
        BmMat = (Me.msngFEABoardCostFactor * Me.msngRegionalProductivityFactor / 100) * Me.msngLaborRate * 0.012

        ' Rows 0 to 25 are scaled by the pipe multiplier BMFac, and row 26 by the board multiplier
        ' BmMat.
        For Counter = 0 To 26
            FEAStr = FEAData.ReadLine()
            SplitPiece = Split(FEAStr, ",")
            For FieldIndex = LBound(SplitPiece) To UBound(SplitPiece)
                SplitPiece(FieldIndex) = Trim(SplitPiece(FieldIndex))
                LaborCost(Counter, FieldIndex) = SplitPiece(FieldIndex)

                If Counter = 26 Then
                    LaborCost(Counter, FieldIndex) = LaborCost(Counter, FieldIndex) * BmMat
                Else
                    LaborCost(Counter, FieldIndex) = LaborCost(Counter, FieldIndex) * BMFac
                End If

                If Counter = 16 Then
                    Debug.Print(LaborCost(Counter, FieldIndex))
                End If

            Next
        Next

        ' Four blocks follow. Each is a header line whose first field is an insulation type,
        ' followed by 27 data lines; a block for another type is read past line by line.
        For MaterialBlock = 1 To 4
            FEAStr = FEAData.ReadLine()
            SplitPiece = Split(FEAStr, ",")
            For FieldIndex = LBound(SplitPiece) To UBound(SplitPiece)
                SplitPiece(FieldIndex) = Trim(SplitPiece(FieldIndex))
            Next

            ' The type is converted from text, and a non-numeric header sends control to the
            ' handler.
            BlockInsulationType = SplitPiece(0)

            If BlockInsulationType <> mInsulationMaterial.InsulationType Then
                For Counter = 1 To 27
                    FEAStr = FEAData.ReadLine()
                Next
            Else
                For Counter = 0 To 26
                    FEAStr = FEAData.ReadLine()
                    SplitPiece = Split(FEAStr, ",")
                    For MaterialColumn = LBound(SplitPiece) To UBound(SplitPiece)
                        SplitPiece(MaterialColumn) = Trim(SplitPiece(MaterialColumn))
                        MaterialCost(Counter, MaterialColumn) = SplitPiece(MaterialColumn)
                        ' A nonzero entry becomes entry × installed cost + the matching labor
                        ' cost. For example, entry 2, pipe cost 4.97 and labor 0.5 give 10.44. For
                        ' pipe rows, negative entries and results under 0.5 become 0; the board
                        ' row has no floor.
                        If MaterialCost(Counter, MaterialColumn) <> 0 Then
                            If Counter = 26 Then
                                MaterialCost(Counter, MaterialColumn) = MaterialCost(Counter, MaterialColumn) * Me.msngBoardInsulationCost + LaborCost(Counter, MaterialColumn)
                            Else
                                If MaterialCost(Counter, MaterialColumn) > 0 Then
                                    MaterialCost(Counter, MaterialColumn) = MaterialCost(Counter, MaterialColumn) * Me.msngPipeInsulationCost + LaborCost(Counter, MaterialColumn)
                                End If

                                If MaterialCost(Counter, MaterialColumn) < 0.5 Then
                                    MaterialCost(Counter, MaterialColumn) = 0
                                End If
                            End If
                        End If
                    Next
                Next
            End If
        Next
        FEAData.Close()

        ' CostData is cleared only after the whole file has been read, so a read or conversion
        ' error leaves the previous data and IsCostDataLoaded as they were.
        CostData.ClearCostData()

        ' Row 0 of each surface gets no thickness and no cost. Surfaces 1 to 26 take cost rows 0
        ' to 25, while surfaces 27, 28 and 29 all take the board row 26.
        For Counter = 0 To 28
            CostData.data(Counter + 1, 0).Thickness = 0
            CostData.data(Counter + 1, 0).Cost = 0
            If Counter < 27 Then
                For MaterialColumn = 0 To 17
                    CostData.data(Counter + 1, MaterialColumn + 1).Thickness = Thicknesses(MaterialColumn)
                    CostData.data(Counter + 1, MaterialColumn + 1).Cost = MaterialCost(Counter, MaterialColumn)
                Next
            Else
                For MaterialColumn = 0 To 17
                    CostData.data(Counter + 1, MaterialColumn + 1).Thickness = Thicknesses(MaterialColumn)
                    CostData.data(Counter + 1, MaterialColumn + 1).Cost = MaterialCost(26, MaterialColumn)
                Next
            End If
        Next

        ' Set only after every surface has been filled.
        CostData.IsCostDataLoaded = True
        Exit Sub
ErrorHandler:
        ' The reader is closed when the error came after it was opened.
        If FEAData IsNot Nothing Then FEAData.Close()

    End Sub

    ''' <summary>
    ''' Defaults for a new report: no surface selected, report saved, FEA costs, hot surface, new installation.
    ''' </summary>
    Private Sub Class_Initialize()
        Dim Count As Short

        For Count = 0 To 28
            mSelectedSurfaces(Count) = False
        Next

        mbSaveReport = True
        mbFEAMethod = True
        mbIsHotSurface = True
        mbIsNew = True
    End Sub

    ''' <summary>
    ''' Runs Class_Initialize so the defaults apply to every instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize()
    End Sub
End Class
