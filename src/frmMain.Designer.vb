<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMain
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
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFileImport As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUnits As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUnitsEnglish As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuUnitsSI As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMaterials As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMaterialsAddInsulation As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMaterialsEditInsulation As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMaterialsAddFuel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMaterialsEditFuel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents lblHeader As System.Windows.Forms.Label
	Public WithEvents pnlCompany As System.Windows.Forms.Panel
	Public WithEvents lblUserName As System.Windows.Forms.Label
	Public WithEvents txtUserName As System.Windows.Forms.TextBox
	Public WithEvents lblCompanyName As System.Windows.Forms.Label
	Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
	Public WithEvents lblAddress As System.Windows.Forms.Label
	Public WithEvents txtAddress As System.Windows.Forms.TextBox
	Public WithEvents lblCityStateZip As System.Windows.Forms.Label
	Public WithEvents txtCityStateZip As System.Windows.Forms.TextBox
	Public WithEvents lblPhoneNumber As System.Windows.Forms.Label
	Public WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
	Public WithEvents pnlJob As System.Windows.Forms.Panel
	Public WithEvents lblItemID As System.Windows.Forms.Label
	Public WithEvents txtItemID As System.Windows.Forms.TextBox
	Public WithEvents lblItemDescription As System.Windows.Forms.Label
	Public WithEvents txtItemDescription As System.Windows.Forms.TextBox
	Public WithEvents lblJobName As System.Windows.Forms.Label
	Public WithEvents txtJobName As System.Windows.Forms.TextBox
	Public WithEvents lblPath As System.Windows.Forms.Label
	Public WithEvents txtPath As System.Windows.Forms.TextBox
	Public WithEvents lblReportName As System.Windows.Forms.Label
	Public WithEvents txtReportName As System.Windows.Forms.TextBox
	Public WithEvents lblDate As System.Windows.Forms.Label
	Public WithEvents txtDate As System.Windows.Forms.TextBox
	Public WithEvents lblProjectNumber As System.Windows.Forms.Label
	Public WithEvents txtProjectNumber As System.Windows.Forms.TextBox
	Public WithEvents lblSystem As System.Windows.Forms.Label
	Public WithEvents txtSystem As System.Windows.Forms.TextBox
	Public WithEvents lblLocation As System.Windows.Forms.Label
	Public WithEvents txtLocation As System.Windows.Forms.TextBox
	Public WithEvents lblEngineer As System.Windows.Forms.Label
	Public WithEvents txtEngineer As System.Windows.Forms.TextBox
	Public WithEvents lblContact As System.Windows.Forms.Label
	Public WithEvents txtContact As System.Windows.Forms.TextBox
	Public WithEvents lblPhone As System.Windows.Forms.Label
	Public WithEvents txtPhone As System.Windows.Forms.TextBox
	Public WithEvents lblReportingUnits As System.Windows.Forms.Label
	Public WithEvents cboReportingUnits As System.Windows.Forms.ComboBox
	Public WithEvents pnlCalculation As System.Windows.Forms.Panel
	Public WithEvents lblInsulationThicknessCalculationType As System.Windows.Forms.Label
	Public WithEvents cboInsulationThicknessCalculationType As System.Windows.Forms.ComboBox
	Public WithEvents lblSystemUnits As System.Windows.Forms.Label
	Public WithEvents cboSystemUnits As System.Windows.Forms.ComboBox
	Public WithEvents lblEvenIncrement As System.Windows.Forms.Label
	Public WithEvents txtEvenIncrement As System.Windows.Forms.TextBox
	Public WithEvents lblEvenIncrementUnits As System.Windows.Forms.Label
	Public WithEvents lblSurfaceGeometries As System.Windows.Forms.Label
	Public WithEvents cboSurfaceGeometries As System.Windows.Forms.ComboBox
	Public WithEvents lblPipeSize As System.Windows.Forms.Label
	Public WithEvents cboPipeSize As System.Windows.Forms.ComboBox
	Public WithEvents lblDuctWidth As System.Windows.Forms.Label
	Public WithEvents txtDuctWidth As System.Windows.Forms.TextBox
	Public WithEvents lblDuctWidthUnits As System.Windows.Forms.Label
	Public WithEvents lblDuctDepth As System.Windows.Forms.Label
	Public WithEvents txtDuctDepth As System.Windows.Forms.TextBox
	Public WithEvents lblDuctDepthUnits As System.Windows.Forms.Label
	Public WithEvents lblMaxSurfaceTemp As System.Windows.Forms.Label
	Public WithEvents txtMaxSurfaceTemp As System.Windows.Forms.TextBox
	Public WithEvents lblMaxSurfaceTempUnits As System.Windows.Forms.Label
	Public WithEvents lblHeatFlowLimit As System.Windows.Forms.Label
	Public WithEvents txtHeatFlowLimit As System.Windows.Forms.TextBox
	Public WithEvents lblHeatFlowLimitUnits As System.Windows.Forms.Label
	Public WithEvents fraCondensation As System.Windows.Forms.GroupBox
	Public WithEvents optWetBulbTemperature As System.Windows.Forms.RadioButton
	Public WithEvents txtWetBulbTemperature As System.Windows.Forms.TextBox
	Public WithEvents lblWetBulbTemperatureUnits As System.Windows.Forms.Label
	Public WithEvents optRelativeHumidity As System.Windows.Forms.RadioButton
	Public WithEvents txtRelativeHumidity As System.Windows.Forms.TextBox
	Public WithEvents lblRelativeHumidityUnits As System.Windows.Forms.Label
	Public WithEvents optDewPoint As System.Windows.Forms.RadioButton
	Public WithEvents txtDewPoint As System.Windows.Forms.TextBox
	Public WithEvents lblDewPointUnits As System.Windows.Forms.Label
	Public WithEvents pnlEconomics As System.Windows.Forms.Panel
	Public WithEvents fraHotCold As System.Windows.Forms.GroupBox
	Public WithEvents optHot As System.Windows.Forms.RadioButton
	Public WithEvents optCold As System.Windows.Forms.RadioButton
	Public WithEvents fraNewRetrofit As System.Windows.Forms.GroupBox
	Public WithEvents optNew As System.Windows.Forms.RadioButton
	Public WithEvents optRetrofit As System.Windows.Forms.RadioButton
	Public WithEvents lblFuelType As System.Windows.Forms.Label
	Public WithEvents cboFuelType As System.Windows.Forms.ComboBox
	Public WithEvents lblHeatContent As System.Windows.Forms.Label
	Public WithEvents txtHeatContent As System.Windows.Forms.TextBox
	Public WithEvents lblHeatContentUnits As System.Windows.Forms.Label
	Public WithEvents lblFuelCost As System.Windows.Forms.Label
	Public WithEvents txtFuelCost As System.Windows.Forms.TextBox
	Public WithEvents lblFuelCostUnits As System.Windows.Forms.Label
	Public WithEvents lblConversionEfficiency As System.Windows.Forms.Label
	Public WithEvents txtConversionEfficiency As System.Windows.Forms.TextBox
	Public WithEvents lblConversionEfficiencyUnits As System.Windows.Forms.Label
	Public WithEvents lblAnnualInflationRate As System.Windows.Forms.Label
	Public WithEvents txtAnnualInflationRate As System.Windows.Forms.TextBox
	Public WithEvents lblAnnualInflationRateUnits As System.Windows.Forms.Label
	Public WithEvents lblShortInterestRate As System.Windows.Forms.Label
	Public WithEvents txtShortInterestRate As System.Windows.Forms.TextBox
	Public WithEvents lblShortInterestRateUnits As System.Windows.Forms.Label
	Public WithEvents lblShortTaxRate As System.Windows.Forms.Label
	Public WithEvents txtShortTaxRate As System.Windows.Forms.TextBox
	Public WithEvents lblShortTaxRateUnits As System.Windows.Forms.Label
	Public WithEvents lblPlantDepreciationPeriod As System.Windows.Forms.Label
	Public WithEvents txtPlantDepreciationPeriod As System.Windows.Forms.TextBox
	Public WithEvents lblPlantDepreciationPeriodUnits As System.Windows.Forms.Label
	Public WithEvents lblShortInsulationDepreciationPeriod As System.Windows.Forms.Label
	Public WithEvents txtShortInsulationDepreciationPeriod As System.Windows.Forms.TextBox
	Public WithEvents lblShortInsulationDepreciationPeriodUnits As System.Windows.Forms.Label
	Public WithEvents lblInvestmentRate As System.Windows.Forms.Label
	Public WithEvents txtInvestmentRate As System.Windows.Forms.TextBox
	Public WithEvents lblInvestmentRateUnits As System.Windows.Forms.Label
	Public WithEvents lblInsulationMaintenancePercent As System.Windows.Forms.Label
	Public WithEvents txtInsulationMaintenancePercent As System.Windows.Forms.TextBox
	Public WithEvents lblInsulationMaintenancePercentUnits As System.Windows.Forms.Label
	Public WithEvents lblFuelMaintenancePercent As System.Windows.Forms.Label
	Public WithEvents txtFuelMaintenancePercent As System.Windows.Forms.TextBox
	Public WithEvents lblFuelMaintenancePercentUnits As System.Windows.Forms.Label
	Public WithEvents lblPaybackReferenceThickness As System.Windows.Forms.Label
	Public WithEvents txtPaybackReferenceThickness As System.Windows.Forms.TextBox
	Public WithEvents lblPaybackReferenceThicknessUnits As System.Windows.Forms.Label
	Public WithEvents lblReportInstallationComplexity As System.Windows.Forms.Label
	Public WithEvents cboReportInstallationComplexity As System.Windows.Forms.ComboBox
	Public WithEvents lblPipeInsulationPrice As System.Windows.Forms.Label
	Public WithEvents txtPipeInsulationPrice As System.Windows.Forms.TextBox
	Public WithEvents lblPipeInsulationPriceUnits As System.Windows.Forms.Label
	Public WithEvents lblBoardInsulationPrice As System.Windows.Forms.Label
	Public WithEvents txtBoardInsulationPrice As System.Windows.Forms.TextBox
	Public WithEvents lblBoardInsulationPriceUnits As System.Windows.Forms.Label
	Public WithEvents lblLaborRate As System.Windows.Forms.Label
	Public WithEvents txtLaborRate As System.Windows.Forms.TextBox
	Public WithEvents lblLaborRateUnits As System.Windows.Forms.Label
	Public WithEvents lblLaborProductivityFactor As System.Windows.Forms.Label
	Public WithEvents txtLaborProductivityFactor As System.Windows.Forms.TextBox
	Public WithEvents lblLaborProductivityFactorUnits As System.Windows.Forms.Label
	Public WithEvents lblChillerCondensorFactor As System.Windows.Forms.Label
	Public WithEvents txtChillerCondensorFactor As System.Windows.Forms.TextBox
	Public WithEvents lblChillerCondensorFactorUnits As System.Windows.Forms.Label
	Public WithEvents lblChillerCoefficientOfPerformance As System.Windows.Forms.Label
	Public WithEvents txtChillerCoefficientOfPerformance As System.Windows.Forms.TextBox
	Public WithEvents lblChillerCoefficientOfPerformanceUnits As System.Windows.Forms.Label
	Public WithEvents lblChillerWetBulbTemperature As System.Windows.Forms.Label
	Public WithEvents txtChillerWetBulbTemperature As System.Windows.Forms.TextBox
	Public WithEvents lblChillerWetBulbTemperatureUnits As System.Windows.Forms.Label
	Public WithEvents lblChillerRelativeHumidity As System.Windows.Forms.Label
	Public WithEvents txtChillerRelativeHumidity As System.Windows.Forms.TextBox
	Public WithEvents lblChillerRelativeHumidityUnits As System.Windows.Forms.Label
	Public WithEvents lblChillerMakeUpWaterCost As System.Windows.Forms.Label
	Public WithEvents txtChillerMakeUpWaterCost As System.Windows.Forms.TextBox
	Public WithEvents lblChillerMakeUpWaterCostUnits As System.Windows.Forms.Label
	Public WithEvents lblChillerMakeUpWaterInflationRate As System.Windows.Forms.Label
	Public WithEvents txtChillerMakeUpWaterInflationRate As System.Windows.Forms.TextBox
	Public WithEvents lblChillerMakeUpWaterInflationRateUnits As System.Windows.Forms.Label
	Public WithEvents fraReportType As System.Windows.Forms.GroupBox
	Public WithEvents optEngineeringReport As System.Windows.Forms.RadioButton
	Public WithEvents optTablesReport As System.Windows.Forms.RadioButton
	Public WithEvents fraReportNumberOfSurfaces As System.Windows.Forms.GroupBox
	Public WithEvents optReportAllSurfaces As System.Windows.Forms.RadioButton
	Public WithEvents optReportSelectSurfaces As System.Windows.Forms.RadioButton
	Public WithEvents lblReportStartingTemperature As System.Windows.Forms.Label
	Public WithEvents txtReportStartingTemperature As System.Windows.Forms.TextBox
	Public WithEvents lblReportStartingTemperatureUnits As System.Windows.Forms.Label
	Public WithEvents lblReportTemperatureIncrement As System.Windows.Forms.Label
	Public WithEvents txtReportTemperatureIncrement As System.Windows.Forms.TextBox
	Public WithEvents lblReportTemperatureIncrementUnits As System.Windows.Forms.Label
	Public WithEvents cmdSelectSurfaces As System.Windows.Forms.Button
	Public WithEvents cmdEditCostData As System.Windows.Forms.Button
	Public WithEvents pnlConditions As System.Windows.Forms.Panel
	Public WithEvents lblProcessTemp As System.Windows.Forms.Label
	Public WithEvents txtProcessTemp As System.Windows.Forms.TextBox
	Public WithEvents lblProcessTempUnits As System.Windows.Forms.Label
	Public WithEvents lblAmbientTemp As System.Windows.Forms.Label
	Public WithEvents txtAmbientTemp As System.Windows.Forms.TextBox
	Public WithEvents lblAmbientTempUnits As System.Windows.Forms.Label
	Public WithEvents lblWindSpeed As System.Windows.Forms.Label
	Public WithEvents txtWindSpeed As System.Windows.Forms.TextBox
	Public WithEvents lblWindSpeedUnits As System.Windows.Forms.Label
	Public WithEvents lblHoursPerYear As System.Windows.Forms.Label
	Public WithEvents txtHoursPerYear As System.Windows.Forms.TextBox
	Public WithEvents lblHoursPerYearUnits As System.Windows.Forms.Label
	Public WithEvents pnlLayers As System.Windows.Forms.Panel
	Public WithEvents flxInsulationLayers As System.Windows.Forms.DataGridView
	Public WithEvents lblBaseMetals As System.Windows.Forms.Label
	Public WithEvents cboBaseMetals As System.Windows.Forms.ComboBox
	Public WithEvents lblJacketMaterials As System.Windows.Forms.Label
	Public WithEvents cboJacketMaterials As System.Windows.Forms.ComboBox
	Public WithEvents lblInsulations As System.Windows.Forms.Label
	Public WithEvents cboInsulations As System.Windows.Forms.ComboBox
	Public WithEvents cmdAddLayer As System.Windows.Forms.Button
	Public WithEvents cmdRemoveLayer As System.Windows.Forms.Button
	Public WithEvents fraOutput As System.Windows.Forms.GroupBox
	Public WithEvents flxResults As System.Windows.Forms.DataGridView
	Public WithEvents cmdCalculate As System.Windows.Forms.Button
	Public WithEvents dlgOpenJob As System.Windows.Forms.OpenFileDialog
	Public WithEvents dlgSaveJob As System.Windows.Forms.SaveFileDialog
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuFileImport = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuUnits = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuUnitsEnglish = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuUnitsSI = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuMaterials = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuMaterialsAddInsulation = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuMaterialsEditInsulation = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuMaterialsAddFuel = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuMaterialsEditFuel = New System.Windows.Forms.ToolStripMenuItem()
		Me.lblHeader = New System.Windows.Forms.Label()
		Me.pnlCompany = New System.Windows.Forms.Panel()
		Me.lblUserName = New System.Windows.Forms.Label()
		Me.txtUserName = New System.Windows.Forms.TextBox()
		Me.lblCompanyName = New System.Windows.Forms.Label()
		Me.txtCompanyName = New System.Windows.Forms.TextBox()
		Me.lblAddress = New System.Windows.Forms.Label()
		Me.txtAddress = New System.Windows.Forms.TextBox()
		Me.lblCityStateZip = New System.Windows.Forms.Label()
		Me.txtCityStateZip = New System.Windows.Forms.TextBox()
		Me.lblPhoneNumber = New System.Windows.Forms.Label()
		Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
		Me.pnlJob = New System.Windows.Forms.Panel()
		Me.lblItemID = New System.Windows.Forms.Label()
		Me.txtItemID = New System.Windows.Forms.TextBox()
		Me.lblItemDescription = New System.Windows.Forms.Label()
		Me.txtItemDescription = New System.Windows.Forms.TextBox()
		Me.lblJobName = New System.Windows.Forms.Label()
		Me.txtJobName = New System.Windows.Forms.TextBox()
		Me.lblPath = New System.Windows.Forms.Label()
		Me.txtPath = New System.Windows.Forms.TextBox()
		Me.lblReportName = New System.Windows.Forms.Label()
		Me.txtReportName = New System.Windows.Forms.TextBox()
		Me.lblDate = New System.Windows.Forms.Label()
		Me.txtDate = New System.Windows.Forms.TextBox()
		Me.lblProjectNumber = New System.Windows.Forms.Label()
		Me.txtProjectNumber = New System.Windows.Forms.TextBox()
		Me.lblSystem = New System.Windows.Forms.Label()
		Me.txtSystem = New System.Windows.Forms.TextBox()
		Me.lblLocation = New System.Windows.Forms.Label()
		Me.txtLocation = New System.Windows.Forms.TextBox()
		Me.lblEngineer = New System.Windows.Forms.Label()
		Me.txtEngineer = New System.Windows.Forms.TextBox()
		Me.lblContact = New System.Windows.Forms.Label()
		Me.txtContact = New System.Windows.Forms.TextBox()
		Me.lblPhone = New System.Windows.Forms.Label()
		Me.txtPhone = New System.Windows.Forms.TextBox()
		Me.lblReportingUnits = New System.Windows.Forms.Label()
		Me.cboReportingUnits = New System.Windows.Forms.ComboBox()
		Me.pnlCalculation = New System.Windows.Forms.Panel()
		Me.lblInsulationThicknessCalculationType = New System.Windows.Forms.Label()
		Me.cboInsulationThicknessCalculationType = New System.Windows.Forms.ComboBox()
		Me.lblSystemUnits = New System.Windows.Forms.Label()
		Me.cboSystemUnits = New System.Windows.Forms.ComboBox()
		Me.lblEvenIncrement = New System.Windows.Forms.Label()
		Me.txtEvenIncrement = New System.Windows.Forms.TextBox()
		Me.lblEvenIncrementUnits = New System.Windows.Forms.Label()
		Me.lblSurfaceGeometries = New System.Windows.Forms.Label()
		Me.cboSurfaceGeometries = New System.Windows.Forms.ComboBox()
		Me.lblPipeSize = New System.Windows.Forms.Label()
		Me.cboPipeSize = New System.Windows.Forms.ComboBox()
		Me.lblDuctWidth = New System.Windows.Forms.Label()
		Me.txtDuctWidth = New System.Windows.Forms.TextBox()
		Me.lblDuctWidthUnits = New System.Windows.Forms.Label()
		Me.lblDuctDepth = New System.Windows.Forms.Label()
		Me.txtDuctDepth = New System.Windows.Forms.TextBox()
		Me.lblDuctDepthUnits = New System.Windows.Forms.Label()
		Me.lblMaxSurfaceTemp = New System.Windows.Forms.Label()
		Me.txtMaxSurfaceTemp = New System.Windows.Forms.TextBox()
		Me.lblMaxSurfaceTempUnits = New System.Windows.Forms.Label()
		Me.lblHeatFlowLimit = New System.Windows.Forms.Label()
		Me.txtHeatFlowLimit = New System.Windows.Forms.TextBox()
		Me.lblHeatFlowLimitUnits = New System.Windows.Forms.Label()
		Me.fraCondensation = New System.Windows.Forms.GroupBox()
		Me.optWetBulbTemperature = New System.Windows.Forms.RadioButton()
		Me.txtWetBulbTemperature = New System.Windows.Forms.TextBox()
		Me.lblWetBulbTemperatureUnits = New System.Windows.Forms.Label()
		Me.optRelativeHumidity = New System.Windows.Forms.RadioButton()
		Me.txtRelativeHumidity = New System.Windows.Forms.TextBox()
		Me.lblRelativeHumidityUnits = New System.Windows.Forms.Label()
		Me.optDewPoint = New System.Windows.Forms.RadioButton()
		Me.txtDewPoint = New System.Windows.Forms.TextBox()
		Me.lblDewPointUnits = New System.Windows.Forms.Label()
		Me.pnlEconomics = New System.Windows.Forms.Panel()
		Me.fraHotCold = New System.Windows.Forms.GroupBox()
		Me.optHot = New System.Windows.Forms.RadioButton()
		Me.optCold = New System.Windows.Forms.RadioButton()
		Me.fraNewRetrofit = New System.Windows.Forms.GroupBox()
		Me.optNew = New System.Windows.Forms.RadioButton()
		Me.optRetrofit = New System.Windows.Forms.RadioButton()
		Me.lblFuelType = New System.Windows.Forms.Label()
		Me.cboFuelType = New System.Windows.Forms.ComboBox()
		Me.lblHeatContent = New System.Windows.Forms.Label()
		Me.txtHeatContent = New System.Windows.Forms.TextBox()
		Me.lblHeatContentUnits = New System.Windows.Forms.Label()
		Me.lblFuelCost = New System.Windows.Forms.Label()
		Me.txtFuelCost = New System.Windows.Forms.TextBox()
		Me.lblFuelCostUnits = New System.Windows.Forms.Label()
		Me.lblConversionEfficiency = New System.Windows.Forms.Label()
		Me.txtConversionEfficiency = New System.Windows.Forms.TextBox()
		Me.lblConversionEfficiencyUnits = New System.Windows.Forms.Label()
		Me.lblAnnualInflationRate = New System.Windows.Forms.Label()
		Me.txtAnnualInflationRate = New System.Windows.Forms.TextBox()
		Me.lblAnnualInflationRateUnits = New System.Windows.Forms.Label()
		Me.lblShortInterestRate = New System.Windows.Forms.Label()
		Me.txtShortInterestRate = New System.Windows.Forms.TextBox()
		Me.lblShortInterestRateUnits = New System.Windows.Forms.Label()
		Me.lblShortTaxRate = New System.Windows.Forms.Label()
		Me.txtShortTaxRate = New System.Windows.Forms.TextBox()
		Me.lblShortTaxRateUnits = New System.Windows.Forms.Label()
		Me.lblPlantDepreciationPeriod = New System.Windows.Forms.Label()
		Me.txtPlantDepreciationPeriod = New System.Windows.Forms.TextBox()
		Me.lblPlantDepreciationPeriodUnits = New System.Windows.Forms.Label()
		Me.lblShortInsulationDepreciationPeriod = New System.Windows.Forms.Label()
		Me.txtShortInsulationDepreciationPeriod = New System.Windows.Forms.TextBox()
		Me.lblShortInsulationDepreciationPeriodUnits = New System.Windows.Forms.Label()
		Me.lblInvestmentRate = New System.Windows.Forms.Label()
		Me.txtInvestmentRate = New System.Windows.Forms.TextBox()
		Me.lblInvestmentRateUnits = New System.Windows.Forms.Label()
		Me.lblInsulationMaintenancePercent = New System.Windows.Forms.Label()
		Me.txtInsulationMaintenancePercent = New System.Windows.Forms.TextBox()
		Me.lblInsulationMaintenancePercentUnits = New System.Windows.Forms.Label()
		Me.lblFuelMaintenancePercent = New System.Windows.Forms.Label()
		Me.txtFuelMaintenancePercent = New System.Windows.Forms.TextBox()
		Me.lblFuelMaintenancePercentUnits = New System.Windows.Forms.Label()
		Me.lblPaybackReferenceThickness = New System.Windows.Forms.Label()
		Me.txtPaybackReferenceThickness = New System.Windows.Forms.TextBox()
		Me.lblPaybackReferenceThicknessUnits = New System.Windows.Forms.Label()
		Me.lblReportInstallationComplexity = New System.Windows.Forms.Label()
		Me.cboReportInstallationComplexity = New System.Windows.Forms.ComboBox()
		Me.lblPipeInsulationPrice = New System.Windows.Forms.Label()
		Me.txtPipeInsulationPrice = New System.Windows.Forms.TextBox()
		Me.lblPipeInsulationPriceUnits = New System.Windows.Forms.Label()
		Me.lblBoardInsulationPrice = New System.Windows.Forms.Label()
		Me.txtBoardInsulationPrice = New System.Windows.Forms.TextBox()
		Me.lblBoardInsulationPriceUnits = New System.Windows.Forms.Label()
		Me.lblLaborRate = New System.Windows.Forms.Label()
		Me.txtLaborRate = New System.Windows.Forms.TextBox()
		Me.lblLaborRateUnits = New System.Windows.Forms.Label()
		Me.lblLaborProductivityFactor = New System.Windows.Forms.Label()
		Me.txtLaborProductivityFactor = New System.Windows.Forms.TextBox()
		Me.lblLaborProductivityFactorUnits = New System.Windows.Forms.Label()
		Me.lblChillerCondensorFactor = New System.Windows.Forms.Label()
		Me.txtChillerCondensorFactor = New System.Windows.Forms.TextBox()
		Me.lblChillerCondensorFactorUnits = New System.Windows.Forms.Label()
		Me.lblChillerCoefficientOfPerformance = New System.Windows.Forms.Label()
		Me.txtChillerCoefficientOfPerformance = New System.Windows.Forms.TextBox()
		Me.lblChillerCoefficientOfPerformanceUnits = New System.Windows.Forms.Label()
		Me.lblChillerWetBulbTemperature = New System.Windows.Forms.Label()
		Me.txtChillerWetBulbTemperature = New System.Windows.Forms.TextBox()
		Me.lblChillerWetBulbTemperatureUnits = New System.Windows.Forms.Label()
		Me.lblChillerRelativeHumidity = New System.Windows.Forms.Label()
		Me.txtChillerRelativeHumidity = New System.Windows.Forms.TextBox()
		Me.lblChillerRelativeHumidityUnits = New System.Windows.Forms.Label()
		Me.lblChillerMakeUpWaterCost = New System.Windows.Forms.Label()
		Me.txtChillerMakeUpWaterCost = New System.Windows.Forms.TextBox()
		Me.lblChillerMakeUpWaterCostUnits = New System.Windows.Forms.Label()
		Me.lblChillerMakeUpWaterInflationRate = New System.Windows.Forms.Label()
		Me.txtChillerMakeUpWaterInflationRate = New System.Windows.Forms.TextBox()
		Me.lblChillerMakeUpWaterInflationRateUnits = New System.Windows.Forms.Label()
		Me.fraReportType = New System.Windows.Forms.GroupBox()
		Me.optEngineeringReport = New System.Windows.Forms.RadioButton()
		Me.optTablesReport = New System.Windows.Forms.RadioButton()
		Me.fraReportNumberOfSurfaces = New System.Windows.Forms.GroupBox()
		Me.optReportAllSurfaces = New System.Windows.Forms.RadioButton()
		Me.optReportSelectSurfaces = New System.Windows.Forms.RadioButton()
		Me.lblReportStartingTemperature = New System.Windows.Forms.Label()
		Me.txtReportStartingTemperature = New System.Windows.Forms.TextBox()
		Me.lblReportStartingTemperatureUnits = New System.Windows.Forms.Label()
		Me.lblReportTemperatureIncrement = New System.Windows.Forms.Label()
		Me.txtReportTemperatureIncrement = New System.Windows.Forms.TextBox()
		Me.lblReportTemperatureIncrementUnits = New System.Windows.Forms.Label()
		Me.cmdSelectSurfaces = New System.Windows.Forms.Button()
		Me.cmdEditCostData = New System.Windows.Forms.Button()
		Me.pnlConditions = New System.Windows.Forms.Panel()
		Me.lblProcessTemp = New System.Windows.Forms.Label()
		Me.txtProcessTemp = New System.Windows.Forms.TextBox()
		Me.lblProcessTempUnits = New System.Windows.Forms.Label()
		Me.lblAmbientTemp = New System.Windows.Forms.Label()
		Me.txtAmbientTemp = New System.Windows.Forms.TextBox()
		Me.lblAmbientTempUnits = New System.Windows.Forms.Label()
		Me.lblWindSpeed = New System.Windows.Forms.Label()
		Me.txtWindSpeed = New System.Windows.Forms.TextBox()
		Me.lblWindSpeedUnits = New System.Windows.Forms.Label()
		Me.lblHoursPerYear = New System.Windows.Forms.Label()
		Me.txtHoursPerYear = New System.Windows.Forms.TextBox()
		Me.lblHoursPerYearUnits = New System.Windows.Forms.Label()
		Me.pnlLayers = New System.Windows.Forms.Panel()
		Me.flxInsulationLayers = New System.Windows.Forms.DataGridView()
		Me.lblBaseMetals = New System.Windows.Forms.Label()
		Me.cboBaseMetals = New System.Windows.Forms.ComboBox()
		Me.lblJacketMaterials = New System.Windows.Forms.Label()
		Me.cboJacketMaterials = New System.Windows.Forms.ComboBox()
		Me.lblInsulations = New System.Windows.Forms.Label()
		Me.cboInsulations = New System.Windows.Forms.ComboBox()
		Me.cmdAddLayer = New System.Windows.Forms.Button()
		Me.cmdRemoveLayer = New System.Windows.Forms.Button()
		Me.fraOutput = New System.Windows.Forms.GroupBox()
		Me.flxResults = New System.Windows.Forms.DataGridView()
		Me.cmdCalculate = New System.Windows.Forms.Button()
		Me.dlgOpenJob = New System.Windows.Forms.OpenFileDialog()
		Me.dlgSaveJob = New System.Windows.Forms.SaveFileDialog()
		Me.SuspendLayout()
		'
		'mnuFileOpen
		'
		Me.mnuFileOpen.Name = "mnuFileOpen"
		Me.mnuFileOpen.Text = "&Open Job..."
		'
		'mnuFileSave
		'
		Me.mnuFileSave.Name = "mnuFileSave"
		Me.mnuFileSave.Text = "&Save Job..."
		'
		'mnuFileImport
		'
		Me.mnuFileImport.Name = "mnuFileImport"
		Me.mnuFileImport.Text = "&Import from Excel..."
		'
		'mnuFileExit
		'
		Me.mnuFileExit.Name = "mnuFileExit"
		Me.mnuFileExit.Text = "E&xit"
		'
		'mnuFile
		'
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOpen, Me.mnuFileSave, Me.mnuFileImport, Me.mnuFileExit})
		Me.mnuFile.Name = "mnuFile"
		Me.mnuFile.Text = "&File"
		'
		'mnuUnitsEnglish
		'
		Me.mnuUnitsEnglish.Name = "mnuUnitsEnglish"
		Me.mnuUnitsEnglish.Text = "&English"
		'
		'mnuUnitsSI
		'
		Me.mnuUnitsSI.Name = "mnuUnitsSI"
		Me.mnuUnitsSI.Text = "&SI"
		'
		'mnuUnits
		'
		Me.mnuUnits.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUnitsEnglish, Me.mnuUnitsSI})
		Me.mnuUnits.Name = "mnuUnits"
		Me.mnuUnits.Text = "&Units"
		'
		'mnuMaterialsAddInsulation
		'
		Me.mnuMaterialsAddInsulation.Name = "mnuMaterialsAddInsulation"
		Me.mnuMaterialsAddInsulation.Text = "Add Insulation..."
		'
		'mnuMaterialsEditInsulation
		'
		Me.mnuMaterialsEditInsulation.Name = "mnuMaterialsEditInsulation"
		Me.mnuMaterialsEditInsulation.Text = "Edit Insulation..."
		'
		'mnuMaterialsAddFuel
		'
		Me.mnuMaterialsAddFuel.Name = "mnuMaterialsAddFuel"
		Me.mnuMaterialsAddFuel.Text = "Add Fuel..."
		'
		'mnuMaterialsEditFuel
		'
		Me.mnuMaterialsEditFuel.Name = "mnuMaterialsEditFuel"
		Me.mnuMaterialsEditFuel.Text = "Edit Fuel..."
		'
		'mnuMaterials
		'
		Me.mnuMaterials.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaterialsAddInsulation, Me.mnuMaterialsEditInsulation, Me.mnuMaterialsAddFuel, Me.mnuMaterialsEditFuel})
		Me.mnuMaterials.Name = "mnuMaterials"
		Me.mnuMaterials.Text = "&Materials"
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuUnits, Me.mnuMaterials})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(1000, 24)
		Me.MainMenu1.TabIndex = 0
		'
		'lblHeader
		'
		Me.lblHeader.Location = New System.Drawing.Point(10, 30)
		Me.lblHeader.Name = "lblHeader"
		Me.lblHeader.Size = New System.Drawing.Size(500, 22)
		Me.lblHeader.TabIndex = 1
		Me.lblHeader.Text = ""
		Me.lblHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
		'
		'pnlCompany
		'
		Me.pnlCompany.Location = New System.Drawing.Point(10, 55)
		Me.pnlCompany.Name = "pnlCompany"
		Me.pnlCompany.Size = New System.Drawing.Size(540, 600)
		Me.pnlCompany.TabIndex = 2
		Me.pnlCompany.Controls.Add(Me.lblUserName)
		Me.pnlCompany.Controls.Add(Me.txtUserName)
		Me.pnlCompany.Controls.Add(Me.lblCompanyName)
		Me.pnlCompany.Controls.Add(Me.txtCompanyName)
		Me.pnlCompany.Controls.Add(Me.lblAddress)
		Me.pnlCompany.Controls.Add(Me.txtAddress)
		Me.pnlCompany.Controls.Add(Me.lblCityStateZip)
		Me.pnlCompany.Controls.Add(Me.txtCityStateZip)
		Me.pnlCompany.Controls.Add(Me.lblPhoneNumber)
		Me.pnlCompany.Controls.Add(Me.txtPhoneNumber)
		'
		'lblUserName
		'
		Me.lblUserName.Location = New System.Drawing.Point(5, 8)
		Me.lblUserName.Name = "lblUserName"
		Me.lblUserName.Size = New System.Drawing.Size(150, 20)
		Me.lblUserName.TabIndex = 3
		Me.lblUserName.Text = "User Name"
		'
		'txtUserName
		'
		Me.txtUserName.Location = New System.Drawing.Point(155, 5)
		Me.txtUserName.Name = "txtUserName"
		Me.txtUserName.Size = New System.Drawing.Size(300, 22)
		Me.txtUserName.TabIndex = 4
		'
		'lblCompanyName
		'
		Me.lblCompanyName.Location = New System.Drawing.Point(5, 34)
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Size = New System.Drawing.Size(150, 20)
		Me.lblCompanyName.TabIndex = 5
		Me.lblCompanyName.Text = "Company Name"
		'
		'txtCompanyName
		'
		Me.txtCompanyName.Location = New System.Drawing.Point(155, 31)
		Me.txtCompanyName.Name = "txtCompanyName"
		Me.txtCompanyName.Size = New System.Drawing.Size(300, 22)
		Me.txtCompanyName.TabIndex = 6
		'
		'lblAddress
		'
		Me.lblAddress.Location = New System.Drawing.Point(5, 60)
		Me.lblAddress.Name = "lblAddress"
		Me.lblAddress.Size = New System.Drawing.Size(150, 20)
		Me.lblAddress.TabIndex = 7
		Me.lblAddress.Text = "Address"
		'
		'txtAddress
		'
		Me.txtAddress.Location = New System.Drawing.Point(155, 57)
		Me.txtAddress.Name = "txtAddress"
		Me.txtAddress.Size = New System.Drawing.Size(300, 22)
		Me.txtAddress.TabIndex = 8
		'
		'lblCityStateZip
		'
		Me.lblCityStateZip.Location = New System.Drawing.Point(5, 86)
		Me.lblCityStateZip.Name = "lblCityStateZip"
		Me.lblCityStateZip.Size = New System.Drawing.Size(150, 20)
		Me.lblCityStateZip.TabIndex = 9
		Me.lblCityStateZip.Text = "City, State, Zip"
		'
		'txtCityStateZip
		'
		Me.txtCityStateZip.Location = New System.Drawing.Point(155, 83)
		Me.txtCityStateZip.Name = "txtCityStateZip"
		Me.txtCityStateZip.Size = New System.Drawing.Size(300, 22)
		Me.txtCityStateZip.TabIndex = 10
		'
		'lblPhoneNumber
		'
		Me.lblPhoneNumber.Location = New System.Drawing.Point(5, 112)
		Me.lblPhoneNumber.Name = "lblPhoneNumber"
		Me.lblPhoneNumber.Size = New System.Drawing.Size(150, 20)
		Me.lblPhoneNumber.TabIndex = 11
		Me.lblPhoneNumber.Text = "Phone Number"
		'
		'txtPhoneNumber
		'
		Me.txtPhoneNumber.Location = New System.Drawing.Point(155, 109)
		Me.txtPhoneNumber.Name = "txtPhoneNumber"
		Me.txtPhoneNumber.Size = New System.Drawing.Size(300, 22)
		Me.txtPhoneNumber.TabIndex = 12
		'
		'pnlJob
		'
		Me.pnlJob.Location = New System.Drawing.Point(10, 55)
		Me.pnlJob.Name = "pnlJob"
		Me.pnlJob.Size = New System.Drawing.Size(540, 600)
		Me.pnlJob.TabIndex = 13
		Me.pnlJob.Controls.Add(Me.lblItemID)
		Me.pnlJob.Controls.Add(Me.txtItemID)
		Me.pnlJob.Controls.Add(Me.lblItemDescription)
		Me.pnlJob.Controls.Add(Me.txtItemDescription)
		Me.pnlJob.Controls.Add(Me.lblJobName)
		Me.pnlJob.Controls.Add(Me.txtJobName)
		Me.pnlJob.Controls.Add(Me.lblPath)
		Me.pnlJob.Controls.Add(Me.txtPath)
		Me.pnlJob.Controls.Add(Me.lblReportName)
		Me.pnlJob.Controls.Add(Me.txtReportName)
		Me.pnlJob.Controls.Add(Me.lblDate)
		Me.pnlJob.Controls.Add(Me.txtDate)
		Me.pnlJob.Controls.Add(Me.lblProjectNumber)
		Me.pnlJob.Controls.Add(Me.txtProjectNumber)
		Me.pnlJob.Controls.Add(Me.lblSystem)
		Me.pnlJob.Controls.Add(Me.txtSystem)
		Me.pnlJob.Controls.Add(Me.lblLocation)
		Me.pnlJob.Controls.Add(Me.txtLocation)
		Me.pnlJob.Controls.Add(Me.lblEngineer)
		Me.pnlJob.Controls.Add(Me.txtEngineer)
		Me.pnlJob.Controls.Add(Me.lblContact)
		Me.pnlJob.Controls.Add(Me.txtContact)
		Me.pnlJob.Controls.Add(Me.lblPhone)
		Me.pnlJob.Controls.Add(Me.txtPhone)
		Me.pnlJob.Controls.Add(Me.lblReportingUnits)
		Me.pnlJob.Controls.Add(Me.cboReportingUnits)
		'
		'lblItemID
		'
		Me.lblItemID.Location = New System.Drawing.Point(5, 8)
		Me.lblItemID.Name = "lblItemID"
		Me.lblItemID.Size = New System.Drawing.Size(150, 20)
		Me.lblItemID.TabIndex = 14
		Me.lblItemID.Text = "Item ID"
		'
		'txtItemID
		'
		Me.txtItemID.Location = New System.Drawing.Point(155, 5)
		Me.txtItemID.Name = "txtItemID"
		Me.txtItemID.Size = New System.Drawing.Size(300, 22)
		Me.txtItemID.TabIndex = 15
		'
		'lblItemDescription
		'
		Me.lblItemDescription.Location = New System.Drawing.Point(5, 34)
		Me.lblItemDescription.Name = "lblItemDescription"
		Me.lblItemDescription.Size = New System.Drawing.Size(150, 20)
		Me.lblItemDescription.TabIndex = 16
		Me.lblItemDescription.Text = "Item Description"
		'
		'txtItemDescription
		'
		Me.txtItemDescription.Location = New System.Drawing.Point(155, 31)
		Me.txtItemDescription.Name = "txtItemDescription"
		Me.txtItemDescription.Size = New System.Drawing.Size(300, 22)
		Me.txtItemDescription.TabIndex = 17
		'
		'lblJobName
		'
		Me.lblJobName.Location = New System.Drawing.Point(5, 60)
		Me.lblJobName.Name = "lblJobName"
		Me.lblJobName.Size = New System.Drawing.Size(150, 20)
		Me.lblJobName.TabIndex = 18
		Me.lblJobName.Text = "Job Name"
		'
		'txtJobName
		'
		Me.txtJobName.Location = New System.Drawing.Point(155, 57)
		Me.txtJobName.Name = "txtJobName"
		Me.txtJobName.Size = New System.Drawing.Size(300, 22)
		Me.txtJobName.TabIndex = 19
		'
		'lblPath
		'
		Me.lblPath.Location = New System.Drawing.Point(5, 86)
		Me.lblPath.Name = "lblPath"
		Me.lblPath.Size = New System.Drawing.Size(150, 20)
		Me.lblPath.TabIndex = 20
		Me.lblPath.Text = "Report File"
		'
		'txtPath
		'
		Me.txtPath.Location = New System.Drawing.Point(155, 83)
		Me.txtPath.Name = "txtPath"
		Me.txtPath.Size = New System.Drawing.Size(300, 22)
		Me.txtPath.TabIndex = 21
		'
		'lblReportName
		'
		Me.lblReportName.Location = New System.Drawing.Point(5, 112)
		Me.lblReportName.Name = "lblReportName"
		Me.lblReportName.Size = New System.Drawing.Size(150, 20)
		Me.lblReportName.TabIndex = 22
		Me.lblReportName.Text = "Report Name"
		'
		'txtReportName
		'
		Me.txtReportName.Location = New System.Drawing.Point(155, 109)
		Me.txtReportName.Name = "txtReportName"
		Me.txtReportName.Size = New System.Drawing.Size(300, 22)
		Me.txtReportName.TabIndex = 23
		'
		'lblDate
		'
		Me.lblDate.Location = New System.Drawing.Point(5, 138)
		Me.lblDate.Name = "lblDate"
		Me.lblDate.Size = New System.Drawing.Size(150, 20)
		Me.lblDate.TabIndex = 24
		Me.lblDate.Text = "Date"
		'
		'txtDate
		'
		Me.txtDate.Location = New System.Drawing.Point(155, 135)
		Me.txtDate.Name = "txtDate"
		Me.txtDate.Size = New System.Drawing.Size(300, 22)
		Me.txtDate.TabIndex = 25
		'
		'lblProjectNumber
		'
		Me.lblProjectNumber.Location = New System.Drawing.Point(5, 164)
		Me.lblProjectNumber.Name = "lblProjectNumber"
		Me.lblProjectNumber.Size = New System.Drawing.Size(150, 20)
		Me.lblProjectNumber.TabIndex = 26
		Me.lblProjectNumber.Text = "Project Number"
		'
		'txtProjectNumber
		'
		Me.txtProjectNumber.Location = New System.Drawing.Point(155, 161)
		Me.txtProjectNumber.Name = "txtProjectNumber"
		Me.txtProjectNumber.Size = New System.Drawing.Size(300, 22)
		Me.txtProjectNumber.TabIndex = 27
		'
		'lblSystem
		'
		Me.lblSystem.Location = New System.Drawing.Point(5, 190)
		Me.lblSystem.Name = "lblSystem"
		Me.lblSystem.Size = New System.Drawing.Size(150, 20)
		Me.lblSystem.TabIndex = 28
		Me.lblSystem.Text = "System"
		'
		'txtSystem
		'
		Me.txtSystem.Location = New System.Drawing.Point(155, 187)
		Me.txtSystem.Name = "txtSystem"
		Me.txtSystem.Size = New System.Drawing.Size(300, 22)
		Me.txtSystem.TabIndex = 29
		'
		'lblLocation
		'
		Me.lblLocation.Location = New System.Drawing.Point(5, 216)
		Me.lblLocation.Name = "lblLocation"
		Me.lblLocation.Size = New System.Drawing.Size(150, 20)
		Me.lblLocation.TabIndex = 30
		Me.lblLocation.Text = "Location"
		'
		'txtLocation
		'
		Me.txtLocation.Location = New System.Drawing.Point(155, 213)
		Me.txtLocation.Name = "txtLocation"
		Me.txtLocation.Size = New System.Drawing.Size(300, 22)
		Me.txtLocation.TabIndex = 31
		'
		'lblEngineer
		'
		Me.lblEngineer.Location = New System.Drawing.Point(5, 242)
		Me.lblEngineer.Name = "lblEngineer"
		Me.lblEngineer.Size = New System.Drawing.Size(150, 20)
		Me.lblEngineer.TabIndex = 32
		Me.lblEngineer.Text = "Engineer"
		'
		'txtEngineer
		'
		Me.txtEngineer.Location = New System.Drawing.Point(155, 239)
		Me.txtEngineer.Name = "txtEngineer"
		Me.txtEngineer.Size = New System.Drawing.Size(300, 22)
		Me.txtEngineer.TabIndex = 33
		'
		'lblContact
		'
		Me.lblContact.Location = New System.Drawing.Point(5, 268)
		Me.lblContact.Name = "lblContact"
		Me.lblContact.Size = New System.Drawing.Size(150, 20)
		Me.lblContact.TabIndex = 34
		Me.lblContact.Text = "Contact"
		'
		'txtContact
		'
		Me.txtContact.Location = New System.Drawing.Point(155, 265)
		Me.txtContact.Name = "txtContact"
		Me.txtContact.Size = New System.Drawing.Size(300, 22)
		Me.txtContact.TabIndex = 35
		'
		'lblPhone
		'
		Me.lblPhone.Location = New System.Drawing.Point(5, 294)
		Me.lblPhone.Name = "lblPhone"
		Me.lblPhone.Size = New System.Drawing.Size(150, 20)
		Me.lblPhone.TabIndex = 36
		Me.lblPhone.Text = "Phone"
		'
		'txtPhone
		'
		Me.txtPhone.Location = New System.Drawing.Point(155, 291)
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.Size = New System.Drawing.Size(300, 22)
		Me.txtPhone.TabIndex = 37
		'
		'lblReportingUnits
		'
		Me.lblReportingUnits.Location = New System.Drawing.Point(5, 320)
		Me.lblReportingUnits.Name = "lblReportingUnits"
		Me.lblReportingUnits.Size = New System.Drawing.Size(150, 20)
		Me.lblReportingUnits.TabIndex = 38
		Me.lblReportingUnits.Text = "Reporting Units"
		'
		'cboReportingUnits
		'
		Me.cboReportingUnits.Location = New System.Drawing.Point(155, 317)
		Me.cboReportingUnits.Name = "cboReportingUnits"
		Me.cboReportingUnits.Size = New System.Drawing.Size(300, 22)
		Me.cboReportingUnits.TabIndex = 39
		Me.cboReportingUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'pnlCalculation
		'
		Me.pnlCalculation.Location = New System.Drawing.Point(10, 55)
		Me.pnlCalculation.Name = "pnlCalculation"
		Me.pnlCalculation.Size = New System.Drawing.Size(540, 600)
		Me.pnlCalculation.TabIndex = 40
		Me.pnlCalculation.Controls.Add(Me.lblInsulationThicknessCalculationType)
		Me.pnlCalculation.Controls.Add(Me.cboInsulationThicknessCalculationType)
		Me.pnlCalculation.Controls.Add(Me.lblSystemUnits)
		Me.pnlCalculation.Controls.Add(Me.cboSystemUnits)
		Me.pnlCalculation.Controls.Add(Me.lblEvenIncrement)
		Me.pnlCalculation.Controls.Add(Me.txtEvenIncrement)
		Me.pnlCalculation.Controls.Add(Me.lblEvenIncrementUnits)
		Me.pnlCalculation.Controls.Add(Me.lblSurfaceGeometries)
		Me.pnlCalculation.Controls.Add(Me.cboSurfaceGeometries)
		Me.pnlCalculation.Controls.Add(Me.lblPipeSize)
		Me.pnlCalculation.Controls.Add(Me.cboPipeSize)
		Me.pnlCalculation.Controls.Add(Me.lblDuctWidth)
		Me.pnlCalculation.Controls.Add(Me.txtDuctWidth)
		Me.pnlCalculation.Controls.Add(Me.lblDuctWidthUnits)
		Me.pnlCalculation.Controls.Add(Me.lblDuctDepth)
		Me.pnlCalculation.Controls.Add(Me.txtDuctDepth)
		Me.pnlCalculation.Controls.Add(Me.lblDuctDepthUnits)
		Me.pnlCalculation.Controls.Add(Me.lblMaxSurfaceTemp)
		Me.pnlCalculation.Controls.Add(Me.txtMaxSurfaceTemp)
		Me.pnlCalculation.Controls.Add(Me.lblMaxSurfaceTempUnits)
		Me.pnlCalculation.Controls.Add(Me.lblHeatFlowLimit)
		Me.pnlCalculation.Controls.Add(Me.txtHeatFlowLimit)
		Me.pnlCalculation.Controls.Add(Me.lblHeatFlowLimitUnits)
		Me.pnlCalculation.Controls.Add(Me.fraCondensation)
		'
		'lblInsulationThicknessCalculationType
		'
		Me.lblInsulationThicknessCalculationType.Location = New System.Drawing.Point(5, 8)
		Me.lblInsulationThicknessCalculationType.Name = "lblInsulationThicknessCalculationType"
		Me.lblInsulationThicknessCalculationType.Size = New System.Drawing.Size(150, 20)
		Me.lblInsulationThicknessCalculationType.TabIndex = 41
		Me.lblInsulationThicknessCalculationType.Text = "Calculation Type"
		'
		'cboInsulationThicknessCalculationType
		'
		Me.cboInsulationThicknessCalculationType.Location = New System.Drawing.Point(155, 5)
		Me.cboInsulationThicknessCalculationType.Name = "cboInsulationThicknessCalculationType"
		Me.cboInsulationThicknessCalculationType.Size = New System.Drawing.Size(300, 22)
		Me.cboInsulationThicknessCalculationType.TabIndex = 42
		Me.cboInsulationThicknessCalculationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblSystemUnits
		'
		Me.lblSystemUnits.Location = New System.Drawing.Point(5, 34)
		Me.lblSystemUnits.Name = "lblSystemUnits"
		Me.lblSystemUnits.Size = New System.Drawing.Size(150, 20)
		Me.lblSystemUnits.TabIndex = 43
		Me.lblSystemUnits.Text = "Thickness System"
		'
		'cboSystemUnits
		'
		Me.cboSystemUnits.Location = New System.Drawing.Point(155, 31)
		Me.cboSystemUnits.Name = "cboSystemUnits"
		Me.cboSystemUnits.Size = New System.Drawing.Size(150, 22)
		Me.cboSystemUnits.TabIndex = 44
		Me.cboSystemUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblEvenIncrement
		'
		Me.lblEvenIncrement.Location = New System.Drawing.Point(5, 60)
		Me.lblEvenIncrement.Name = "lblEvenIncrement"
		Me.lblEvenIncrement.Size = New System.Drawing.Size(150, 20)
		Me.lblEvenIncrement.TabIndex = 45
		Me.lblEvenIncrement.Text = "Even Increment"
		'
		'txtEvenIncrement
		'
		Me.txtEvenIncrement.Location = New System.Drawing.Point(155, 57)
		Me.txtEvenIncrement.Name = "txtEvenIncrement"
		Me.txtEvenIncrement.Size = New System.Drawing.Size(90, 22)
		Me.txtEvenIncrement.TabIndex = 46
		'
		'lblEvenIncrementUnits
		'
		Me.lblEvenIncrementUnits.Location = New System.Drawing.Point(250, 60)
		Me.lblEvenIncrementUnits.Name = "lblEvenIncrementUnits"
		Me.lblEvenIncrementUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblEvenIncrementUnits.TabIndex = 47
		Me.lblEvenIncrementUnits.Text = "in"
		'
		'lblSurfaceGeometries
		'
		Me.lblSurfaceGeometries.Location = New System.Drawing.Point(5, 86)
		Me.lblSurfaceGeometries.Name = "lblSurfaceGeometries"
		Me.lblSurfaceGeometries.Size = New System.Drawing.Size(150, 20)
		Me.lblSurfaceGeometries.TabIndex = 48
		Me.lblSurfaceGeometries.Text = "Surface Geometry"
		'
		'cboSurfaceGeometries
		'
		Me.cboSurfaceGeometries.Location = New System.Drawing.Point(155, 83)
		Me.cboSurfaceGeometries.Name = "cboSurfaceGeometries"
		Me.cboSurfaceGeometries.Size = New System.Drawing.Size(300, 22)
		Me.cboSurfaceGeometries.TabIndex = 49
		Me.cboSurfaceGeometries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblPipeSize
		'
		Me.lblPipeSize.Location = New System.Drawing.Point(5, 112)
		Me.lblPipeSize.Name = "lblPipeSize"
		Me.lblPipeSize.Size = New System.Drawing.Size(150, 20)
		Me.lblPipeSize.TabIndex = 50
		Me.lblPipeSize.Text = "Pipe Size"
		'
		'cboPipeSize
		'
		Me.cboPipeSize.Location = New System.Drawing.Point(155, 109)
		Me.cboPipeSize.Name = "cboPipeSize"
		Me.cboPipeSize.Size = New System.Drawing.Size(150, 22)
		Me.cboPipeSize.TabIndex = 51
		Me.cboPipeSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblDuctWidth
		'
		Me.lblDuctWidth.Location = New System.Drawing.Point(5, 138)
		Me.lblDuctWidth.Name = "lblDuctWidth"
		Me.lblDuctWidth.Size = New System.Drawing.Size(150, 20)
		Me.lblDuctWidth.TabIndex = 52
		Me.lblDuctWidth.Text = "Duct Width"
		'
		'txtDuctWidth
		'
		Me.txtDuctWidth.Location = New System.Drawing.Point(155, 135)
		Me.txtDuctWidth.Name = "txtDuctWidth"
		Me.txtDuctWidth.Size = New System.Drawing.Size(90, 22)
		Me.txtDuctWidth.TabIndex = 53
		'
		'lblDuctWidthUnits
		'
		Me.lblDuctWidthUnits.Location = New System.Drawing.Point(250, 138)
		Me.lblDuctWidthUnits.Name = "lblDuctWidthUnits"
		Me.lblDuctWidthUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblDuctWidthUnits.TabIndex = 54
		Me.lblDuctWidthUnits.Text = "in"
		'
		'lblDuctDepth
		'
		Me.lblDuctDepth.Location = New System.Drawing.Point(5, 164)
		Me.lblDuctDepth.Name = "lblDuctDepth"
		Me.lblDuctDepth.Size = New System.Drawing.Size(150, 20)
		Me.lblDuctDepth.TabIndex = 55
		Me.lblDuctDepth.Text = "Duct Depth"
		'
		'txtDuctDepth
		'
		Me.txtDuctDepth.Location = New System.Drawing.Point(155, 161)
		Me.txtDuctDepth.Name = "txtDuctDepth"
		Me.txtDuctDepth.Size = New System.Drawing.Size(90, 22)
		Me.txtDuctDepth.TabIndex = 56
		'
		'lblDuctDepthUnits
		'
		Me.lblDuctDepthUnits.Location = New System.Drawing.Point(250, 164)
		Me.lblDuctDepthUnits.Name = "lblDuctDepthUnits"
		Me.lblDuctDepthUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblDuctDepthUnits.TabIndex = 57
		Me.lblDuctDepthUnits.Text = "in"
		'
		'lblMaxSurfaceTemp
		'
		Me.lblMaxSurfaceTemp.Location = New System.Drawing.Point(5, 190)
		Me.lblMaxSurfaceTemp.Name = "lblMaxSurfaceTemp"
		Me.lblMaxSurfaceTemp.Size = New System.Drawing.Size(150, 20)
		Me.lblMaxSurfaceTemp.TabIndex = 58
		Me.lblMaxSurfaceTemp.Text = "Max. Surface Temp."
		'
		'txtMaxSurfaceTemp
		'
		Me.txtMaxSurfaceTemp.Location = New System.Drawing.Point(155, 187)
		Me.txtMaxSurfaceTemp.Name = "txtMaxSurfaceTemp"
		Me.txtMaxSurfaceTemp.Size = New System.Drawing.Size(90, 22)
		Me.txtMaxSurfaceTemp.TabIndex = 59
		'
		'lblMaxSurfaceTempUnits
		'
		Me.lblMaxSurfaceTempUnits.Location = New System.Drawing.Point(250, 190)
		Me.lblMaxSurfaceTempUnits.Name = "lblMaxSurfaceTempUnits"
		Me.lblMaxSurfaceTempUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblMaxSurfaceTempUnits.TabIndex = 60
		Me.lblMaxSurfaceTempUnits.Text = "°F"
		'
		'lblHeatFlowLimit
		'
		Me.lblHeatFlowLimit.Location = New System.Drawing.Point(5, 216)
		Me.lblHeatFlowLimit.Name = "lblHeatFlowLimit"
		Me.lblHeatFlowLimit.Size = New System.Drawing.Size(150, 20)
		Me.lblHeatFlowLimit.TabIndex = 61
		Me.lblHeatFlowLimit.Text = "Heat Flow Limit"
		'
		'txtHeatFlowLimit
		'
		Me.txtHeatFlowLimit.Location = New System.Drawing.Point(155, 213)
		Me.txtHeatFlowLimit.Name = "txtHeatFlowLimit"
		Me.txtHeatFlowLimit.Size = New System.Drawing.Size(90, 22)
		Me.txtHeatFlowLimit.TabIndex = 62
		'
		'lblHeatFlowLimitUnits
		'
		Me.lblHeatFlowLimitUnits.Location = New System.Drawing.Point(250, 216)
		Me.lblHeatFlowLimitUnits.Name = "lblHeatFlowLimitUnits"
		Me.lblHeatFlowLimitUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblHeatFlowLimitUnits.TabIndex = 63
		Me.lblHeatFlowLimitUnits.Text = "Btu/hr/ft²"
		'
		'fraCondensation
		'
		Me.fraCondensation.Location = New System.Drawing.Point(5, 244)
		Me.fraCondensation.Name = "fraCondensation"
		Me.fraCondensation.Size = New System.Drawing.Size(420, 90)
		Me.fraCondensation.TabIndex = 64
		Me.fraCondensation.Text = "Condensation"
		Me.fraCondensation.Controls.Add(Me.optWetBulbTemperature)
		Me.fraCondensation.Controls.Add(Me.txtWetBulbTemperature)
		Me.fraCondensation.Controls.Add(Me.lblWetBulbTemperatureUnits)
		Me.fraCondensation.Controls.Add(Me.optRelativeHumidity)
		Me.fraCondensation.Controls.Add(Me.txtRelativeHumidity)
		Me.fraCondensation.Controls.Add(Me.lblRelativeHumidityUnits)
		Me.fraCondensation.Controls.Add(Me.optDewPoint)
		Me.fraCondensation.Controls.Add(Me.txtDewPoint)
		Me.fraCondensation.Controls.Add(Me.lblDewPointUnits)
		'
		'optWetBulbTemperature
		'
		Me.optWetBulbTemperature.Location = New System.Drawing.Point(10, 18)
		Me.optWetBulbTemperature.Name = "optWetBulbTemperature"
		Me.optWetBulbTemperature.Size = New System.Drawing.Size(150, 20)
		Me.optWetBulbTemperature.TabIndex = 65
		Me.optWetBulbTemperature.Text = "Wet Bulb Temp."
		'
		'txtWetBulbTemperature
		'
		Me.txtWetBulbTemperature.Location = New System.Drawing.Point(165, 17)
		Me.txtWetBulbTemperature.Name = "txtWetBulbTemperature"
		Me.txtWetBulbTemperature.Size = New System.Drawing.Size(90, 22)
		Me.txtWetBulbTemperature.TabIndex = 66
		'
		'lblWetBulbTemperatureUnits
		'
		Me.lblWetBulbTemperatureUnits.Location = New System.Drawing.Point(260, 20)
		Me.lblWetBulbTemperatureUnits.Name = "lblWetBulbTemperatureUnits"
		Me.lblWetBulbTemperatureUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblWetBulbTemperatureUnits.TabIndex = 67
		Me.lblWetBulbTemperatureUnits.Text = "°F"
		'
		'optRelativeHumidity
		'
		Me.optRelativeHumidity.Location = New System.Drawing.Point(10, 41)
		Me.optRelativeHumidity.Name = "optRelativeHumidity"
		Me.optRelativeHumidity.Size = New System.Drawing.Size(150, 20)
		Me.optRelativeHumidity.TabIndex = 68
		Me.optRelativeHumidity.Text = "Relative Humidity"
		'
		'txtRelativeHumidity
		'
		Me.txtRelativeHumidity.Location = New System.Drawing.Point(165, 40)
		Me.txtRelativeHumidity.Name = "txtRelativeHumidity"
		Me.txtRelativeHumidity.Size = New System.Drawing.Size(90, 22)
		Me.txtRelativeHumidity.TabIndex = 69
		'
		'lblRelativeHumidityUnits
		'
		Me.lblRelativeHumidityUnits.Location = New System.Drawing.Point(260, 43)
		Me.lblRelativeHumidityUnits.Name = "lblRelativeHumidityUnits"
		Me.lblRelativeHumidityUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblRelativeHumidityUnits.TabIndex = 70
		Me.lblRelativeHumidityUnits.Text = "%"
		'
		'optDewPoint
		'
		Me.optDewPoint.Location = New System.Drawing.Point(10, 64)
		Me.optDewPoint.Name = "optDewPoint"
		Me.optDewPoint.Size = New System.Drawing.Size(150, 20)
		Me.optDewPoint.TabIndex = 71
		Me.optDewPoint.Text = "Dew Point"
		'
		'txtDewPoint
		'
		Me.txtDewPoint.Location = New System.Drawing.Point(165, 63)
		Me.txtDewPoint.Name = "txtDewPoint"
		Me.txtDewPoint.Size = New System.Drawing.Size(90, 22)
		Me.txtDewPoint.TabIndex = 72
		'
		'lblDewPointUnits
		'
		Me.lblDewPointUnits.Location = New System.Drawing.Point(260, 66)
		Me.lblDewPointUnits.Name = "lblDewPointUnits"
		Me.lblDewPointUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblDewPointUnits.TabIndex = 73
		Me.lblDewPointUnits.Text = "°F"
		'
		'pnlEconomics
		'
		Me.pnlEconomics.Location = New System.Drawing.Point(10, 55)
		Me.pnlEconomics.Name = "pnlEconomics"
		Me.pnlEconomics.Size = New System.Drawing.Size(540, 600)
		Me.pnlEconomics.TabIndex = 74
		Me.pnlEconomics.Controls.Add(Me.fraHotCold)
		Me.pnlEconomics.Controls.Add(Me.fraNewRetrofit)
		Me.pnlEconomics.Controls.Add(Me.lblFuelType)
		Me.pnlEconomics.Controls.Add(Me.cboFuelType)
		Me.pnlEconomics.Controls.Add(Me.lblHeatContent)
		Me.pnlEconomics.Controls.Add(Me.txtHeatContent)
		Me.pnlEconomics.Controls.Add(Me.lblHeatContentUnits)
		Me.pnlEconomics.Controls.Add(Me.lblFuelCost)
		Me.pnlEconomics.Controls.Add(Me.txtFuelCost)
		Me.pnlEconomics.Controls.Add(Me.lblFuelCostUnits)
		Me.pnlEconomics.Controls.Add(Me.lblConversionEfficiency)
		Me.pnlEconomics.Controls.Add(Me.txtConversionEfficiency)
		Me.pnlEconomics.Controls.Add(Me.lblConversionEfficiencyUnits)
		Me.pnlEconomics.Controls.Add(Me.lblAnnualInflationRate)
		Me.pnlEconomics.Controls.Add(Me.txtAnnualInflationRate)
		Me.pnlEconomics.Controls.Add(Me.lblAnnualInflationRateUnits)
		Me.pnlEconomics.Controls.Add(Me.lblShortInterestRate)
		Me.pnlEconomics.Controls.Add(Me.txtShortInterestRate)
		Me.pnlEconomics.Controls.Add(Me.lblShortInterestRateUnits)
		Me.pnlEconomics.Controls.Add(Me.lblShortTaxRate)
		Me.pnlEconomics.Controls.Add(Me.txtShortTaxRate)
		Me.pnlEconomics.Controls.Add(Me.lblShortTaxRateUnits)
		Me.pnlEconomics.Controls.Add(Me.lblPlantDepreciationPeriod)
		Me.pnlEconomics.Controls.Add(Me.txtPlantDepreciationPeriod)
		Me.pnlEconomics.Controls.Add(Me.lblPlantDepreciationPeriodUnits)
		Me.pnlEconomics.Controls.Add(Me.lblShortInsulationDepreciationPeriod)
		Me.pnlEconomics.Controls.Add(Me.txtShortInsulationDepreciationPeriod)
		Me.pnlEconomics.Controls.Add(Me.lblShortInsulationDepreciationPeriodUnits)
		Me.pnlEconomics.Controls.Add(Me.lblInvestmentRate)
		Me.pnlEconomics.Controls.Add(Me.txtInvestmentRate)
		Me.pnlEconomics.Controls.Add(Me.lblInvestmentRateUnits)
		Me.pnlEconomics.Controls.Add(Me.lblInsulationMaintenancePercent)
		Me.pnlEconomics.Controls.Add(Me.txtInsulationMaintenancePercent)
		Me.pnlEconomics.Controls.Add(Me.lblInsulationMaintenancePercentUnits)
		Me.pnlEconomics.Controls.Add(Me.lblFuelMaintenancePercent)
		Me.pnlEconomics.Controls.Add(Me.txtFuelMaintenancePercent)
		Me.pnlEconomics.Controls.Add(Me.lblFuelMaintenancePercentUnits)
		Me.pnlEconomics.Controls.Add(Me.lblPaybackReferenceThickness)
		Me.pnlEconomics.Controls.Add(Me.txtPaybackReferenceThickness)
		Me.pnlEconomics.Controls.Add(Me.lblPaybackReferenceThicknessUnits)
		Me.pnlEconomics.Controls.Add(Me.lblReportInstallationComplexity)
		Me.pnlEconomics.Controls.Add(Me.cboReportInstallationComplexity)
		Me.pnlEconomics.Controls.Add(Me.lblPipeInsulationPrice)
		Me.pnlEconomics.Controls.Add(Me.txtPipeInsulationPrice)
		Me.pnlEconomics.Controls.Add(Me.lblPipeInsulationPriceUnits)
		Me.pnlEconomics.Controls.Add(Me.lblBoardInsulationPrice)
		Me.pnlEconomics.Controls.Add(Me.txtBoardInsulationPrice)
		Me.pnlEconomics.Controls.Add(Me.lblBoardInsulationPriceUnits)
		Me.pnlEconomics.Controls.Add(Me.lblLaborRate)
		Me.pnlEconomics.Controls.Add(Me.txtLaborRate)
		Me.pnlEconomics.Controls.Add(Me.lblLaborRateUnits)
		Me.pnlEconomics.Controls.Add(Me.lblLaborProductivityFactor)
		Me.pnlEconomics.Controls.Add(Me.txtLaborProductivityFactor)
		Me.pnlEconomics.Controls.Add(Me.lblLaborProductivityFactorUnits)
		Me.pnlEconomics.Controls.Add(Me.lblChillerCondensorFactor)
		Me.pnlEconomics.Controls.Add(Me.txtChillerCondensorFactor)
		Me.pnlEconomics.Controls.Add(Me.lblChillerCondensorFactorUnits)
		Me.pnlEconomics.Controls.Add(Me.lblChillerCoefficientOfPerformance)
		Me.pnlEconomics.Controls.Add(Me.txtChillerCoefficientOfPerformance)
		Me.pnlEconomics.Controls.Add(Me.lblChillerCoefficientOfPerformanceUnits)
		Me.pnlEconomics.Controls.Add(Me.lblChillerWetBulbTemperature)
		Me.pnlEconomics.Controls.Add(Me.txtChillerWetBulbTemperature)
		Me.pnlEconomics.Controls.Add(Me.lblChillerWetBulbTemperatureUnits)
		Me.pnlEconomics.Controls.Add(Me.lblChillerRelativeHumidity)
		Me.pnlEconomics.Controls.Add(Me.txtChillerRelativeHumidity)
		Me.pnlEconomics.Controls.Add(Me.lblChillerRelativeHumidityUnits)
		Me.pnlEconomics.Controls.Add(Me.lblChillerMakeUpWaterCost)
		Me.pnlEconomics.Controls.Add(Me.txtChillerMakeUpWaterCost)
		Me.pnlEconomics.Controls.Add(Me.lblChillerMakeUpWaterCostUnits)
		Me.pnlEconomics.Controls.Add(Me.lblChillerMakeUpWaterInflationRate)
		Me.pnlEconomics.Controls.Add(Me.txtChillerMakeUpWaterInflationRate)
		Me.pnlEconomics.Controls.Add(Me.lblChillerMakeUpWaterInflationRateUnits)
		Me.pnlEconomics.Controls.Add(Me.fraReportType)
		Me.pnlEconomics.Controls.Add(Me.fraReportNumberOfSurfaces)
		Me.pnlEconomics.Controls.Add(Me.lblReportStartingTemperature)
		Me.pnlEconomics.Controls.Add(Me.txtReportStartingTemperature)
		Me.pnlEconomics.Controls.Add(Me.lblReportStartingTemperatureUnits)
		Me.pnlEconomics.Controls.Add(Me.lblReportTemperatureIncrement)
		Me.pnlEconomics.Controls.Add(Me.txtReportTemperatureIncrement)
		Me.pnlEconomics.Controls.Add(Me.lblReportTemperatureIncrementUnits)
		Me.pnlEconomics.Controls.Add(Me.cmdSelectSurfaces)
		Me.pnlEconomics.Controls.Add(Me.cmdEditCostData)
		'
		'fraHotCold
		'
		Me.fraHotCold.Location = New System.Drawing.Point(5, 0)
		Me.fraHotCold.Name = "fraHotCold"
		Me.fraHotCold.Size = New System.Drawing.Size(260, 42)
		Me.fraHotCold.TabIndex = 75
		Me.fraHotCold.Text = "Surface"
		Me.fraHotCold.Controls.Add(Me.optHot)
		Me.fraHotCold.Controls.Add(Me.optCold)
		'
		'optHot
		'
		Me.optHot.Location = New System.Drawing.Point(10, 16)
		Me.optHot.Name = "optHot"
		Me.optHot.Size = New System.Drawing.Size(100, 20)
		Me.optHot.TabIndex = 76
		Me.optHot.Text = "Hot"
		'
		'optCold
		'
		Me.optCold.Location = New System.Drawing.Point(120, 16)
		Me.optCold.Name = "optCold"
		Me.optCold.Size = New System.Drawing.Size(100, 20)
		Me.optCold.TabIndex = 77
		Me.optCold.Text = "Cold"
		'
		'fraNewRetrofit
		'
		Me.fraNewRetrofit.Location = New System.Drawing.Point(275, 0)
		Me.fraNewRetrofit.Name = "fraNewRetrofit"
		Me.fraNewRetrofit.Size = New System.Drawing.Size(260, 42)
		Me.fraNewRetrofit.TabIndex = 78
		Me.fraNewRetrofit.Text = "Application"
		Me.fraNewRetrofit.Controls.Add(Me.optNew)
		Me.fraNewRetrofit.Controls.Add(Me.optRetrofit)
		'
		'optNew
		'
		Me.optNew.Location = New System.Drawing.Point(10, 16)
		Me.optNew.Name = "optNew"
		Me.optNew.Size = New System.Drawing.Size(100, 20)
		Me.optNew.TabIndex = 79
		Me.optNew.Text = "New"
		'
		'optRetrofit
		'
		Me.optRetrofit.Location = New System.Drawing.Point(120, 16)
		Me.optRetrofit.Name = "optRetrofit"
		Me.optRetrofit.Size = New System.Drawing.Size(120, 20)
		Me.optRetrofit.TabIndex = 80
		Me.optRetrofit.Text = "Retrofit"
		'
		'lblFuelType
		'
		Me.lblFuelType.Location = New System.Drawing.Point(5, 51)
		Me.lblFuelType.Name = "lblFuelType"
		Me.lblFuelType.Size = New System.Drawing.Size(130, 20)
		Me.lblFuelType.TabIndex = 81
		Me.lblFuelType.Text = "Fuel Type"
		'
		'cboFuelType
		'
		Me.cboFuelType.Location = New System.Drawing.Point(135, 48)
		Me.cboFuelType.Name = "cboFuelType"
		Me.cboFuelType.Size = New System.Drawing.Size(120, 22)
		Me.cboFuelType.TabIndex = 82
		Me.cboFuelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblHeatContent
		'
		Me.lblHeatContent.Location = New System.Drawing.Point(5, 76)
		Me.lblHeatContent.Name = "lblHeatContent"
		Me.lblHeatContent.Size = New System.Drawing.Size(130, 20)
		Me.lblHeatContent.TabIndex = 83
		Me.lblHeatContent.Text = "Heat Content"
		'
		'txtHeatContent
		'
		Me.txtHeatContent.Location = New System.Drawing.Point(135, 73)
		Me.txtHeatContent.Name = "txtHeatContent"
		Me.txtHeatContent.Size = New System.Drawing.Size(60, 22)
		Me.txtHeatContent.TabIndex = 84
		'
		'lblHeatContentUnits
		'
		Me.lblHeatContentUnits.Location = New System.Drawing.Point(200, 76)
		Me.lblHeatContentUnits.Name = "lblHeatContentUnits"
		Me.lblHeatContentUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblHeatContentUnits.TabIndex = 85
		Me.lblHeatContentUnits.Text = ""
		'
		'lblFuelCost
		'
		Me.lblFuelCost.Location = New System.Drawing.Point(5, 101)
		Me.lblFuelCost.Name = "lblFuelCost"
		Me.lblFuelCost.Size = New System.Drawing.Size(130, 20)
		Me.lblFuelCost.TabIndex = 86
		Me.lblFuelCost.Text = "Fuel Cost"
		'
		'txtFuelCost
		'
		Me.txtFuelCost.Location = New System.Drawing.Point(135, 98)
		Me.txtFuelCost.Name = "txtFuelCost"
		Me.txtFuelCost.Size = New System.Drawing.Size(60, 22)
		Me.txtFuelCost.TabIndex = 87
		'
		'lblFuelCostUnits
		'
		Me.lblFuelCostUnits.Location = New System.Drawing.Point(200, 101)
		Me.lblFuelCostUnits.Name = "lblFuelCostUnits"
		Me.lblFuelCostUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblFuelCostUnits.TabIndex = 88
		Me.lblFuelCostUnits.Text = ""
		'
		'lblConversionEfficiency
		'
		Me.lblConversionEfficiency.Location = New System.Drawing.Point(5, 126)
		Me.lblConversionEfficiency.Name = "lblConversionEfficiency"
		Me.lblConversionEfficiency.Size = New System.Drawing.Size(130, 20)
		Me.lblConversionEfficiency.TabIndex = 89
		Me.lblConversionEfficiency.Text = "Conversion Efficiency"
		'
		'txtConversionEfficiency
		'
		Me.txtConversionEfficiency.Location = New System.Drawing.Point(135, 123)
		Me.txtConversionEfficiency.Name = "txtConversionEfficiency"
		Me.txtConversionEfficiency.Size = New System.Drawing.Size(60, 22)
		Me.txtConversionEfficiency.TabIndex = 90
		'
		'lblConversionEfficiencyUnits
		'
		Me.lblConversionEfficiencyUnits.Location = New System.Drawing.Point(200, 126)
		Me.lblConversionEfficiencyUnits.Name = "lblConversionEfficiencyUnits"
		Me.lblConversionEfficiencyUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblConversionEfficiencyUnits.TabIndex = 91
		Me.lblConversionEfficiencyUnits.Text = "%"
		'
		'lblAnnualInflationRate
		'
		Me.lblAnnualInflationRate.Location = New System.Drawing.Point(5, 151)
		Me.lblAnnualInflationRate.Name = "lblAnnualInflationRate"
		Me.lblAnnualInflationRate.Size = New System.Drawing.Size(130, 20)
		Me.lblAnnualInflationRate.TabIndex = 92
		Me.lblAnnualInflationRate.Text = "Annual Fuel Inflation"
		'
		'txtAnnualInflationRate
		'
		Me.txtAnnualInflationRate.Location = New System.Drawing.Point(135, 148)
		Me.txtAnnualInflationRate.Name = "txtAnnualInflationRate"
		Me.txtAnnualInflationRate.Size = New System.Drawing.Size(60, 22)
		Me.txtAnnualInflationRate.TabIndex = 93
		'
		'lblAnnualInflationRateUnits
		'
		Me.lblAnnualInflationRateUnits.Location = New System.Drawing.Point(200, 151)
		Me.lblAnnualInflationRateUnits.Name = "lblAnnualInflationRateUnits"
		Me.lblAnnualInflationRateUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblAnnualInflationRateUnits.TabIndex = 94
		Me.lblAnnualInflationRateUnits.Text = "%"
		'
		'lblShortInterestRate
		'
		Me.lblShortInterestRate.Location = New System.Drawing.Point(5, 176)
		Me.lblShortInterestRate.Name = "lblShortInterestRate"
		Me.lblShortInterestRate.Size = New System.Drawing.Size(130, 20)
		Me.lblShortInterestRate.TabIndex = 95
		Me.lblShortInterestRate.Text = "Interest Rate"
		'
		'txtShortInterestRate
		'
		Me.txtShortInterestRate.Location = New System.Drawing.Point(135, 173)
		Me.txtShortInterestRate.Name = "txtShortInterestRate"
		Me.txtShortInterestRate.Size = New System.Drawing.Size(60, 22)
		Me.txtShortInterestRate.TabIndex = 96
		'
		'lblShortInterestRateUnits
		'
		Me.lblShortInterestRateUnits.Location = New System.Drawing.Point(200, 176)
		Me.lblShortInterestRateUnits.Name = "lblShortInterestRateUnits"
		Me.lblShortInterestRateUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblShortInterestRateUnits.TabIndex = 97
		Me.lblShortInterestRateUnits.Text = "%"
		'
		'lblShortTaxRate
		'
		Me.lblShortTaxRate.Location = New System.Drawing.Point(5, 201)
		Me.lblShortTaxRate.Name = "lblShortTaxRate"
		Me.lblShortTaxRate.Size = New System.Drawing.Size(130, 20)
		Me.lblShortTaxRate.TabIndex = 98
		Me.lblShortTaxRate.Text = "Tax Rate"
		'
		'txtShortTaxRate
		'
		Me.txtShortTaxRate.Location = New System.Drawing.Point(135, 198)
		Me.txtShortTaxRate.Name = "txtShortTaxRate"
		Me.txtShortTaxRate.Size = New System.Drawing.Size(60, 22)
		Me.txtShortTaxRate.TabIndex = 99
		'
		'lblShortTaxRateUnits
		'
		Me.lblShortTaxRateUnits.Location = New System.Drawing.Point(200, 201)
		Me.lblShortTaxRateUnits.Name = "lblShortTaxRateUnits"
		Me.lblShortTaxRateUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblShortTaxRateUnits.TabIndex = 100
		Me.lblShortTaxRateUnits.Text = "%"
		'
		'lblPlantDepreciationPeriod
		'
		Me.lblPlantDepreciationPeriod.Location = New System.Drawing.Point(5, 226)
		Me.lblPlantDepreciationPeriod.Name = "lblPlantDepreciationPeriod"
		Me.lblPlantDepreciationPeriod.Size = New System.Drawing.Size(130, 20)
		Me.lblPlantDepreciationPeriod.TabIndex = 101
		Me.lblPlantDepreciationPeriod.Text = "Plant Depreciation"
		'
		'txtPlantDepreciationPeriod
		'
		Me.txtPlantDepreciationPeriod.Location = New System.Drawing.Point(135, 223)
		Me.txtPlantDepreciationPeriod.Name = "txtPlantDepreciationPeriod"
		Me.txtPlantDepreciationPeriod.Size = New System.Drawing.Size(60, 22)
		Me.txtPlantDepreciationPeriod.TabIndex = 102
		'
		'lblPlantDepreciationPeriodUnits
		'
		Me.lblPlantDepreciationPeriodUnits.Location = New System.Drawing.Point(200, 226)
		Me.lblPlantDepreciationPeriodUnits.Name = "lblPlantDepreciationPeriodUnits"
		Me.lblPlantDepreciationPeriodUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblPlantDepreciationPeriodUnits.TabIndex = 103
		Me.lblPlantDepreciationPeriodUnits.Text = "yrs"
		'
		'lblShortInsulationDepreciationPeriod
		'
		Me.lblShortInsulationDepreciationPeriod.Location = New System.Drawing.Point(5, 251)
		Me.lblShortInsulationDepreciationPeriod.Name = "lblShortInsulationDepreciationPeriod"
		Me.lblShortInsulationDepreciationPeriod.Size = New System.Drawing.Size(130, 20)
		Me.lblShortInsulationDepreciationPeriod.TabIndex = 104
		Me.lblShortInsulationDepreciationPeriod.Text = "Insulation Depreciation"
		'
		'txtShortInsulationDepreciationPeriod
		'
		Me.txtShortInsulationDepreciationPeriod.Location = New System.Drawing.Point(135, 248)
		Me.txtShortInsulationDepreciationPeriod.Name = "txtShortInsulationDepreciationPeriod"
		Me.txtShortInsulationDepreciationPeriod.Size = New System.Drawing.Size(60, 22)
		Me.txtShortInsulationDepreciationPeriod.TabIndex = 105
		'
		'lblShortInsulationDepreciationPeriodUnits
		'
		Me.lblShortInsulationDepreciationPeriodUnits.Location = New System.Drawing.Point(200, 251)
		Me.lblShortInsulationDepreciationPeriodUnits.Name = "lblShortInsulationDepreciationPeriodUnits"
		Me.lblShortInsulationDepreciationPeriodUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblShortInsulationDepreciationPeriodUnits.TabIndex = 106
		Me.lblShortInsulationDepreciationPeriodUnits.Text = "yrs"
		'
		'lblInvestmentRate
		'
		Me.lblInvestmentRate.Location = New System.Drawing.Point(5, 276)
		Me.lblInvestmentRate.Name = "lblInvestmentRate"
		Me.lblInvestmentRate.Size = New System.Drawing.Size(130, 20)
		Me.lblInvestmentRate.TabIndex = 107
		Me.lblInvestmentRate.Text = "Investment Rate"
		'
		'txtInvestmentRate
		'
		Me.txtInvestmentRate.Location = New System.Drawing.Point(135, 273)
		Me.txtInvestmentRate.Name = "txtInvestmentRate"
		Me.txtInvestmentRate.Size = New System.Drawing.Size(60, 22)
		Me.txtInvestmentRate.TabIndex = 108
		'
		'lblInvestmentRateUnits
		'
		Me.lblInvestmentRateUnits.Location = New System.Drawing.Point(200, 276)
		Me.lblInvestmentRateUnits.Name = "lblInvestmentRateUnits"
		Me.lblInvestmentRateUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblInvestmentRateUnits.TabIndex = 109
		Me.lblInvestmentRateUnits.Text = "$/MMBtu/hr"
		'
		'lblInsulationMaintenancePercent
		'
		Me.lblInsulationMaintenancePercent.Location = New System.Drawing.Point(5, 301)
		Me.lblInsulationMaintenancePercent.Name = "lblInsulationMaintenancePercent"
		Me.lblInsulationMaintenancePercent.Size = New System.Drawing.Size(130, 20)
		Me.lblInsulationMaintenancePercent.TabIndex = 110
		Me.lblInsulationMaintenancePercent.Text = "Insulation Maintenance"
		'
		'txtInsulationMaintenancePercent
		'
		Me.txtInsulationMaintenancePercent.Location = New System.Drawing.Point(135, 298)
		Me.txtInsulationMaintenancePercent.Name = "txtInsulationMaintenancePercent"
		Me.txtInsulationMaintenancePercent.Size = New System.Drawing.Size(60, 22)
		Me.txtInsulationMaintenancePercent.TabIndex = 111
		'
		'lblInsulationMaintenancePercentUnits
		'
		Me.lblInsulationMaintenancePercentUnits.Location = New System.Drawing.Point(200, 301)
		Me.lblInsulationMaintenancePercentUnits.Name = "lblInsulationMaintenancePercentUnits"
		Me.lblInsulationMaintenancePercentUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblInsulationMaintenancePercentUnits.TabIndex = 112
		Me.lblInsulationMaintenancePercentUnits.Text = "%"
		'
		'lblFuelMaintenancePercent
		'
		Me.lblFuelMaintenancePercent.Location = New System.Drawing.Point(5, 326)
		Me.lblFuelMaintenancePercent.Name = "lblFuelMaintenancePercent"
		Me.lblFuelMaintenancePercent.Size = New System.Drawing.Size(130, 20)
		Me.lblFuelMaintenancePercent.TabIndex = 113
		Me.lblFuelMaintenancePercent.Text = "Fuel Maintenance"
		'
		'txtFuelMaintenancePercent
		'
		Me.txtFuelMaintenancePercent.Location = New System.Drawing.Point(135, 323)
		Me.txtFuelMaintenancePercent.Name = "txtFuelMaintenancePercent"
		Me.txtFuelMaintenancePercent.Size = New System.Drawing.Size(60, 22)
		Me.txtFuelMaintenancePercent.TabIndex = 114
		'
		'lblFuelMaintenancePercentUnits
		'
		Me.lblFuelMaintenancePercentUnits.Location = New System.Drawing.Point(200, 326)
		Me.lblFuelMaintenancePercentUnits.Name = "lblFuelMaintenancePercentUnits"
		Me.lblFuelMaintenancePercentUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblFuelMaintenancePercentUnits.TabIndex = 115
		Me.lblFuelMaintenancePercentUnits.Text = "%"
		'
		'lblPaybackReferenceThickness
		'
		Me.lblPaybackReferenceThickness.Location = New System.Drawing.Point(5, 351)
		Me.lblPaybackReferenceThickness.Name = "lblPaybackReferenceThickness"
		Me.lblPaybackReferenceThickness.Size = New System.Drawing.Size(130, 20)
		Me.lblPaybackReferenceThickness.TabIndex = 116
		Me.lblPaybackReferenceThickness.Text = "Payback Reference"
		'
		'txtPaybackReferenceThickness
		'
		Me.txtPaybackReferenceThickness.Location = New System.Drawing.Point(135, 348)
		Me.txtPaybackReferenceThickness.Name = "txtPaybackReferenceThickness"
		Me.txtPaybackReferenceThickness.Size = New System.Drawing.Size(60, 22)
		Me.txtPaybackReferenceThickness.TabIndex = 117
		'
		'lblPaybackReferenceThicknessUnits
		'
		Me.lblPaybackReferenceThicknessUnits.Location = New System.Drawing.Point(200, 351)
		Me.lblPaybackReferenceThicknessUnits.Name = "lblPaybackReferenceThicknessUnits"
		Me.lblPaybackReferenceThicknessUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblPaybackReferenceThicknessUnits.TabIndex = 118
		Me.lblPaybackReferenceThicknessUnits.Text = "in"
		'
		'lblReportInstallationComplexity
		'
		Me.lblReportInstallationComplexity.Location = New System.Drawing.Point(5, 376)
		Me.lblReportInstallationComplexity.Name = "lblReportInstallationComplexity"
		Me.lblReportInstallationComplexity.Size = New System.Drawing.Size(130, 20)
		Me.lblReportInstallationComplexity.TabIndex = 119
		Me.lblReportInstallationComplexity.Text = "Installation Complexity"
		'
		'cboReportInstallationComplexity
		'
		Me.cboReportInstallationComplexity.Location = New System.Drawing.Point(135, 373)
		Me.cboReportInstallationComplexity.Name = "cboReportInstallationComplexity"
		Me.cboReportInstallationComplexity.Size = New System.Drawing.Size(120, 22)
		Me.cboReportInstallationComplexity.TabIndex = 120
		Me.cboReportInstallationComplexity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblPipeInsulationPrice
		'
		Me.lblPipeInsulationPrice.Location = New System.Drawing.Point(275, 51)
		Me.lblPipeInsulationPrice.Name = "lblPipeInsulationPrice"
		Me.lblPipeInsulationPrice.Size = New System.Drawing.Size(130, 20)
		Me.lblPipeInsulationPrice.TabIndex = 121
		Me.lblPipeInsulationPrice.Text = "Pipe Insulation Price"
		'
		'txtPipeInsulationPrice
		'
		Me.txtPipeInsulationPrice.Location = New System.Drawing.Point(405, 48)
		Me.txtPipeInsulationPrice.Name = "txtPipeInsulationPrice"
		Me.txtPipeInsulationPrice.Size = New System.Drawing.Size(60, 22)
		Me.txtPipeInsulationPrice.TabIndex = 122
		'
		'lblPipeInsulationPriceUnits
		'
		Me.lblPipeInsulationPriceUnits.Location = New System.Drawing.Point(470, 51)
		Me.lblPipeInsulationPriceUnits.Name = "lblPipeInsulationPriceUnits"
		Me.lblPipeInsulationPriceUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblPipeInsulationPriceUnits.TabIndex = 123
		Me.lblPipeInsulationPriceUnits.Text = "$/ft"
		'
		'lblBoardInsulationPrice
		'
		Me.lblBoardInsulationPrice.Location = New System.Drawing.Point(275, 76)
		Me.lblBoardInsulationPrice.Name = "lblBoardInsulationPrice"
		Me.lblBoardInsulationPrice.Size = New System.Drawing.Size(130, 20)
		Me.lblBoardInsulationPrice.TabIndex = 124
		Me.lblBoardInsulationPrice.Text = "Board Insulation Price"
		'
		'txtBoardInsulationPrice
		'
		Me.txtBoardInsulationPrice.Location = New System.Drawing.Point(405, 73)
		Me.txtBoardInsulationPrice.Name = "txtBoardInsulationPrice"
		Me.txtBoardInsulationPrice.Size = New System.Drawing.Size(60, 22)
		Me.txtBoardInsulationPrice.TabIndex = 125
		'
		'lblBoardInsulationPriceUnits
		'
		Me.lblBoardInsulationPriceUnits.Location = New System.Drawing.Point(470, 76)
		Me.lblBoardInsulationPriceUnits.Name = "lblBoardInsulationPriceUnits"
		Me.lblBoardInsulationPriceUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblBoardInsulationPriceUnits.TabIndex = 126
		Me.lblBoardInsulationPriceUnits.Text = "$/ft²"
		'
		'lblLaborRate
		'
		Me.lblLaborRate.Location = New System.Drawing.Point(275, 101)
		Me.lblLaborRate.Name = "lblLaborRate"
		Me.lblLaborRate.Size = New System.Drawing.Size(130, 20)
		Me.lblLaborRate.TabIndex = 127
		Me.lblLaborRate.Text = "Labor Rate"
		'
		'txtLaborRate
		'
		Me.txtLaborRate.Location = New System.Drawing.Point(405, 98)
		Me.txtLaborRate.Name = "txtLaborRate"
		Me.txtLaborRate.Size = New System.Drawing.Size(60, 22)
		Me.txtLaborRate.TabIndex = 128
		'
		'lblLaborRateUnits
		'
		Me.lblLaborRateUnits.Location = New System.Drawing.Point(470, 101)
		Me.lblLaborRateUnits.Name = "lblLaborRateUnits"
		Me.lblLaborRateUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblLaborRateUnits.TabIndex = 129
		Me.lblLaborRateUnits.Text = "$/hr"
		'
		'lblLaborProductivityFactor
		'
		Me.lblLaborProductivityFactor.Location = New System.Drawing.Point(275, 126)
		Me.lblLaborProductivityFactor.Name = "lblLaborProductivityFactor"
		Me.lblLaborProductivityFactor.Size = New System.Drawing.Size(130, 20)
		Me.lblLaborProductivityFactor.TabIndex = 130
		Me.lblLaborProductivityFactor.Text = "Labor Productivity"
		'
		'txtLaborProductivityFactor
		'
		Me.txtLaborProductivityFactor.Location = New System.Drawing.Point(405, 123)
		Me.txtLaborProductivityFactor.Name = "txtLaborProductivityFactor"
		Me.txtLaborProductivityFactor.Size = New System.Drawing.Size(60, 22)
		Me.txtLaborProductivityFactor.TabIndex = 131
		'
		'lblLaborProductivityFactorUnits
		'
		Me.lblLaborProductivityFactorUnits.Location = New System.Drawing.Point(470, 126)
		Me.lblLaborProductivityFactorUnits.Name = "lblLaborProductivityFactorUnits"
		Me.lblLaborProductivityFactorUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblLaborProductivityFactorUnits.TabIndex = 132
		Me.lblLaborProductivityFactorUnits.Text = ""
		'
		'lblChillerCondensorFactor
		'
		Me.lblChillerCondensorFactor.Location = New System.Drawing.Point(275, 151)
		Me.lblChillerCondensorFactor.Name = "lblChillerCondensorFactor"
		Me.lblChillerCondensorFactor.Size = New System.Drawing.Size(130, 20)
		Me.lblChillerCondensorFactor.TabIndex = 133
		Me.lblChillerCondensorFactor.Text = "Chiller Condensor Factor"
		'
		'txtChillerCondensorFactor
		'
		Me.txtChillerCondensorFactor.Location = New System.Drawing.Point(405, 148)
		Me.txtChillerCondensorFactor.Name = "txtChillerCondensorFactor"
		Me.txtChillerCondensorFactor.Size = New System.Drawing.Size(60, 22)
		Me.txtChillerCondensorFactor.TabIndex = 134
		'
		'lblChillerCondensorFactorUnits
		'
		Me.lblChillerCondensorFactorUnits.Location = New System.Drawing.Point(470, 151)
		Me.lblChillerCondensorFactorUnits.Name = "lblChillerCondensorFactorUnits"
		Me.lblChillerCondensorFactorUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblChillerCondensorFactorUnits.TabIndex = 135
		Me.lblChillerCondensorFactorUnits.Text = ""
		'
		'lblChillerCoefficientOfPerformance
		'
		Me.lblChillerCoefficientOfPerformance.Location = New System.Drawing.Point(275, 176)
		Me.lblChillerCoefficientOfPerformance.Name = "lblChillerCoefficientOfPerformance"
		Me.lblChillerCoefficientOfPerformance.Size = New System.Drawing.Size(130, 20)
		Me.lblChillerCoefficientOfPerformance.TabIndex = 136
		Me.lblChillerCoefficientOfPerformance.Text = "Chiller COP"
		'
		'txtChillerCoefficientOfPerformance
		'
		Me.txtChillerCoefficientOfPerformance.Location = New System.Drawing.Point(405, 173)
		Me.txtChillerCoefficientOfPerformance.Name = "txtChillerCoefficientOfPerformance"
		Me.txtChillerCoefficientOfPerformance.Size = New System.Drawing.Size(60, 22)
		Me.txtChillerCoefficientOfPerformance.TabIndex = 137
		'
		'lblChillerCoefficientOfPerformanceUnits
		'
		Me.lblChillerCoefficientOfPerformanceUnits.Location = New System.Drawing.Point(470, 176)
		Me.lblChillerCoefficientOfPerformanceUnits.Name = "lblChillerCoefficientOfPerformanceUnits"
		Me.lblChillerCoefficientOfPerformanceUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblChillerCoefficientOfPerformanceUnits.TabIndex = 138
		Me.lblChillerCoefficientOfPerformanceUnits.Text = ""
		'
		'lblChillerWetBulbTemperature
		'
		Me.lblChillerWetBulbTemperature.Location = New System.Drawing.Point(275, 201)
		Me.lblChillerWetBulbTemperature.Name = "lblChillerWetBulbTemperature"
		Me.lblChillerWetBulbTemperature.Size = New System.Drawing.Size(130, 20)
		Me.lblChillerWetBulbTemperature.TabIndex = 139
		Me.lblChillerWetBulbTemperature.Text = "Chiller Wet Bulb"
		'
		'txtChillerWetBulbTemperature
		'
		Me.txtChillerWetBulbTemperature.Location = New System.Drawing.Point(405, 198)
		Me.txtChillerWetBulbTemperature.Name = "txtChillerWetBulbTemperature"
		Me.txtChillerWetBulbTemperature.Size = New System.Drawing.Size(60, 22)
		Me.txtChillerWetBulbTemperature.TabIndex = 140
		'
		'lblChillerWetBulbTemperatureUnits
		'
		Me.lblChillerWetBulbTemperatureUnits.Location = New System.Drawing.Point(470, 201)
		Me.lblChillerWetBulbTemperatureUnits.Name = "lblChillerWetBulbTemperatureUnits"
		Me.lblChillerWetBulbTemperatureUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblChillerWetBulbTemperatureUnits.TabIndex = 141
		Me.lblChillerWetBulbTemperatureUnits.Text = "°F"
		'
		'lblChillerRelativeHumidity
		'
		Me.lblChillerRelativeHumidity.Location = New System.Drawing.Point(275, 226)
		Me.lblChillerRelativeHumidity.Name = "lblChillerRelativeHumidity"
		Me.lblChillerRelativeHumidity.Size = New System.Drawing.Size(130, 20)
		Me.lblChillerRelativeHumidity.TabIndex = 142
		Me.lblChillerRelativeHumidity.Text = "Chiller Rel. Humidity"
		'
		'txtChillerRelativeHumidity
		'
		Me.txtChillerRelativeHumidity.Location = New System.Drawing.Point(405, 223)
		Me.txtChillerRelativeHumidity.Name = "txtChillerRelativeHumidity"
		Me.txtChillerRelativeHumidity.Size = New System.Drawing.Size(60, 22)
		Me.txtChillerRelativeHumidity.TabIndex = 143
		'
		'lblChillerRelativeHumidityUnits
		'
		Me.lblChillerRelativeHumidityUnits.Location = New System.Drawing.Point(470, 226)
		Me.lblChillerRelativeHumidityUnits.Name = "lblChillerRelativeHumidityUnits"
		Me.lblChillerRelativeHumidityUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblChillerRelativeHumidityUnits.TabIndex = 144
		Me.lblChillerRelativeHumidityUnits.Text = "%"
		'
		'lblChillerMakeUpWaterCost
		'
		Me.lblChillerMakeUpWaterCost.Location = New System.Drawing.Point(275, 251)
		Me.lblChillerMakeUpWaterCost.Name = "lblChillerMakeUpWaterCost"
		Me.lblChillerMakeUpWaterCost.Size = New System.Drawing.Size(130, 20)
		Me.lblChillerMakeUpWaterCost.TabIndex = 145
		Me.lblChillerMakeUpWaterCost.Text = "Make-up Water Cost"
		'
		'txtChillerMakeUpWaterCost
		'
		Me.txtChillerMakeUpWaterCost.Location = New System.Drawing.Point(405, 248)
		Me.txtChillerMakeUpWaterCost.Name = "txtChillerMakeUpWaterCost"
		Me.txtChillerMakeUpWaterCost.Size = New System.Drawing.Size(60, 22)
		Me.txtChillerMakeUpWaterCost.TabIndex = 146
		'
		'lblChillerMakeUpWaterCostUnits
		'
		Me.lblChillerMakeUpWaterCostUnits.Location = New System.Drawing.Point(470, 251)
		Me.lblChillerMakeUpWaterCostUnits.Name = "lblChillerMakeUpWaterCostUnits"
		Me.lblChillerMakeUpWaterCostUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblChillerMakeUpWaterCostUnits.TabIndex = 147
		Me.lblChillerMakeUpWaterCostUnits.Text = "$/gal"
		'
		'lblChillerMakeUpWaterInflationRate
		'
		Me.lblChillerMakeUpWaterInflationRate.Location = New System.Drawing.Point(275, 276)
		Me.lblChillerMakeUpWaterInflationRate.Name = "lblChillerMakeUpWaterInflationRate"
		Me.lblChillerMakeUpWaterInflationRate.Size = New System.Drawing.Size(130, 20)
		Me.lblChillerMakeUpWaterInflationRate.TabIndex = 148
		Me.lblChillerMakeUpWaterInflationRate.Text = "Make-up Water Inflation"
		'
		'txtChillerMakeUpWaterInflationRate
		'
		Me.txtChillerMakeUpWaterInflationRate.Location = New System.Drawing.Point(405, 273)
		Me.txtChillerMakeUpWaterInflationRate.Name = "txtChillerMakeUpWaterInflationRate"
		Me.txtChillerMakeUpWaterInflationRate.Size = New System.Drawing.Size(60, 22)
		Me.txtChillerMakeUpWaterInflationRate.TabIndex = 149
		'
		'lblChillerMakeUpWaterInflationRateUnits
		'
		Me.lblChillerMakeUpWaterInflationRateUnits.Location = New System.Drawing.Point(470, 276)
		Me.lblChillerMakeUpWaterInflationRateUnits.Name = "lblChillerMakeUpWaterInflationRateUnits"
		Me.lblChillerMakeUpWaterInflationRateUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblChillerMakeUpWaterInflationRateUnits.TabIndex = 150
		Me.lblChillerMakeUpWaterInflationRateUnits.Text = "%"
		'
		'fraReportType
		'
		Me.fraReportType.Location = New System.Drawing.Point(275, 298)
		Me.fraReportType.Name = "fraReportType"
		Me.fraReportType.Size = New System.Drawing.Size(260, 42)
		Me.fraReportType.TabIndex = 151
		Me.fraReportType.Text = "Report Type"
		Me.fraReportType.Controls.Add(Me.optEngineeringReport)
		Me.fraReportType.Controls.Add(Me.optTablesReport)
		'
		'optEngineeringReport
		'
		Me.optEngineeringReport.Location = New System.Drawing.Point(10, 16)
		Me.optEngineeringReport.Name = "optEngineeringReport"
		Me.optEngineeringReport.Size = New System.Drawing.Size(110, 20)
		Me.optEngineeringReport.TabIndex = 152
		Me.optEngineeringReport.Text = "Engineering"
		'
		'optTablesReport
		'
		Me.optTablesReport.Location = New System.Drawing.Point(125, 16)
		Me.optTablesReport.Name = "optTablesReport"
		Me.optTablesReport.Size = New System.Drawing.Size(110, 20)
		Me.optTablesReport.TabIndex = 153
		Me.optTablesReport.Text = "Tables"
		'
		'fraReportNumberOfSurfaces
		'
		Me.fraReportNumberOfSurfaces.Location = New System.Drawing.Point(275, 344)
		Me.fraReportNumberOfSurfaces.Name = "fraReportNumberOfSurfaces"
		Me.fraReportNumberOfSurfaces.Size = New System.Drawing.Size(260, 42)
		Me.fraReportNumberOfSurfaces.TabIndex = 154
		Me.fraReportNumberOfSurfaces.Text = "Surfaces"
		Me.fraReportNumberOfSurfaces.Controls.Add(Me.optReportAllSurfaces)
		Me.fraReportNumberOfSurfaces.Controls.Add(Me.optReportSelectSurfaces)
		'
		'optReportAllSurfaces
		'
		Me.optReportAllSurfaces.Location = New System.Drawing.Point(10, 16)
		Me.optReportAllSurfaces.Name = "optReportAllSurfaces"
		Me.optReportAllSurfaces.Size = New System.Drawing.Size(110, 20)
		Me.optReportAllSurfaces.TabIndex = 155
		Me.optReportAllSurfaces.Text = "All"
		'
		'optReportSelectSurfaces
		'
		Me.optReportSelectSurfaces.Location = New System.Drawing.Point(125, 16)
		Me.optReportSelectSurfaces.Name = "optReportSelectSurfaces"
		Me.optReportSelectSurfaces.Size = New System.Drawing.Size(110, 20)
		Me.optReportSelectSurfaces.TabIndex = 156
		Me.optReportSelectSurfaces.Text = "Selected"
		'
		'lblReportStartingTemperature
		'
		Me.lblReportStartingTemperature.Location = New System.Drawing.Point(275, 393)
		Me.lblReportStartingTemperature.Name = "lblReportStartingTemperature"
		Me.lblReportStartingTemperature.Size = New System.Drawing.Size(130, 20)
		Me.lblReportStartingTemperature.TabIndex = 157
		Me.lblReportStartingTemperature.Text = "Starting Temperature"
		'
		'txtReportStartingTemperature
		'
		Me.txtReportStartingTemperature.Location = New System.Drawing.Point(405, 390)
		Me.txtReportStartingTemperature.Name = "txtReportStartingTemperature"
		Me.txtReportStartingTemperature.Size = New System.Drawing.Size(60, 22)
		Me.txtReportStartingTemperature.TabIndex = 158
		'
		'lblReportStartingTemperatureUnits
		'
		Me.lblReportStartingTemperatureUnits.Location = New System.Drawing.Point(470, 393)
		Me.lblReportStartingTemperatureUnits.Name = "lblReportStartingTemperatureUnits"
		Me.lblReportStartingTemperatureUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblReportStartingTemperatureUnits.TabIndex = 159
		Me.lblReportStartingTemperatureUnits.Text = "°F"
		'
		'lblReportTemperatureIncrement
		'
		Me.lblReportTemperatureIncrement.Location = New System.Drawing.Point(275, 418)
		Me.lblReportTemperatureIncrement.Name = "lblReportTemperatureIncrement"
		Me.lblReportTemperatureIncrement.Size = New System.Drawing.Size(130, 20)
		Me.lblReportTemperatureIncrement.TabIndex = 160
		Me.lblReportTemperatureIncrement.Text = "Temperature Increment"
		'
		'txtReportTemperatureIncrement
		'
		Me.txtReportTemperatureIncrement.Location = New System.Drawing.Point(405, 415)
		Me.txtReportTemperatureIncrement.Name = "txtReportTemperatureIncrement"
		Me.txtReportTemperatureIncrement.Size = New System.Drawing.Size(60, 22)
		Me.txtReportTemperatureIncrement.TabIndex = 161
		'
		'lblReportTemperatureIncrementUnits
		'
		Me.lblReportTemperatureIncrementUnits.Location = New System.Drawing.Point(470, 418)
		Me.lblReportTemperatureIncrementUnits.Name = "lblReportTemperatureIncrementUnits"
		Me.lblReportTemperatureIncrementUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblReportTemperatureIncrementUnits.TabIndex = 162
		Me.lblReportTemperatureIncrementUnits.Text = "°F"
		'
		'cmdSelectSurfaces
		'
		Me.cmdSelectSurfaces.Location = New System.Drawing.Point(5, 410)
		Me.cmdSelectSurfaces.Name = "cmdSelectSurfaces"
		Me.cmdSelectSurfaces.Size = New System.Drawing.Size(130, 26)
		Me.cmdSelectSurfaces.TabIndex = 163
		Me.cmdSelectSurfaces.Text = "Select Surfaces..."
		'
		'cmdEditCostData
		'
		Me.cmdEditCostData.Location = New System.Drawing.Point(140, 410)
		Me.cmdEditCostData.Name = "cmdEditCostData"
		Me.cmdEditCostData.Size = New System.Drawing.Size(130, 26)
		Me.cmdEditCostData.TabIndex = 164
		Me.cmdEditCostData.Text = "Edit Cost Data..."
		'
		'pnlConditions
		'
		Me.pnlConditions.Location = New System.Drawing.Point(560, 55)
		Me.pnlConditions.Name = "pnlConditions"
		Me.pnlConditions.Size = New System.Drawing.Size(430, 110)
		Me.pnlConditions.TabIndex = 165
		Me.pnlConditions.Controls.Add(Me.lblProcessTemp)
		Me.pnlConditions.Controls.Add(Me.txtProcessTemp)
		Me.pnlConditions.Controls.Add(Me.lblProcessTempUnits)
		Me.pnlConditions.Controls.Add(Me.lblAmbientTemp)
		Me.pnlConditions.Controls.Add(Me.txtAmbientTemp)
		Me.pnlConditions.Controls.Add(Me.lblAmbientTempUnits)
		Me.pnlConditions.Controls.Add(Me.lblWindSpeed)
		Me.pnlConditions.Controls.Add(Me.txtWindSpeed)
		Me.pnlConditions.Controls.Add(Me.lblWindSpeedUnits)
		Me.pnlConditions.Controls.Add(Me.lblHoursPerYear)
		Me.pnlConditions.Controls.Add(Me.txtHoursPerYear)
		Me.pnlConditions.Controls.Add(Me.lblHoursPerYearUnits)
		'
		'lblProcessTemp
		'
		Me.lblProcessTemp.Location = New System.Drawing.Point(5, 8)
		Me.lblProcessTemp.Name = "lblProcessTemp"
		Me.lblProcessTemp.Size = New System.Drawing.Size(150, 20)
		Me.lblProcessTemp.TabIndex = 166
		Me.lblProcessTemp.Text = "Process Temp."
		'
		'txtProcessTemp
		'
		Me.txtProcessTemp.Location = New System.Drawing.Point(155, 5)
		Me.txtProcessTemp.Name = "txtProcessTemp"
		Me.txtProcessTemp.Size = New System.Drawing.Size(90, 22)
		Me.txtProcessTemp.TabIndex = 167
		'
		'lblProcessTempUnits
		'
		Me.lblProcessTempUnits.Location = New System.Drawing.Point(250, 8)
		Me.lblProcessTempUnits.Name = "lblProcessTempUnits"
		Me.lblProcessTempUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblProcessTempUnits.TabIndex = 168
		Me.lblProcessTempUnits.Text = "°F"
		'
		'lblAmbientTemp
		'
		Me.lblAmbientTemp.Location = New System.Drawing.Point(5, 34)
		Me.lblAmbientTemp.Name = "lblAmbientTemp"
		Me.lblAmbientTemp.Size = New System.Drawing.Size(150, 20)
		Me.lblAmbientTemp.TabIndex = 169
		Me.lblAmbientTemp.Text = "Ambient Temp."
		'
		'txtAmbientTemp
		'
		Me.txtAmbientTemp.Location = New System.Drawing.Point(155, 31)
		Me.txtAmbientTemp.Name = "txtAmbientTemp"
		Me.txtAmbientTemp.Size = New System.Drawing.Size(90, 22)
		Me.txtAmbientTemp.TabIndex = 170
		'
		'lblAmbientTempUnits
		'
		Me.lblAmbientTempUnits.Location = New System.Drawing.Point(250, 34)
		Me.lblAmbientTempUnits.Name = "lblAmbientTempUnits"
		Me.lblAmbientTempUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblAmbientTempUnits.TabIndex = 171
		Me.lblAmbientTempUnits.Text = "°F"
		'
		'lblWindSpeed
		'
		Me.lblWindSpeed.Location = New System.Drawing.Point(5, 60)
		Me.lblWindSpeed.Name = "lblWindSpeed"
		Me.lblWindSpeed.Size = New System.Drawing.Size(150, 20)
		Me.lblWindSpeed.TabIndex = 172
		Me.lblWindSpeed.Text = "Wind Speed"
		'
		'txtWindSpeed
		'
		Me.txtWindSpeed.Location = New System.Drawing.Point(155, 57)
		Me.txtWindSpeed.Name = "txtWindSpeed"
		Me.txtWindSpeed.Size = New System.Drawing.Size(90, 22)
		Me.txtWindSpeed.TabIndex = 173
		'
		'lblWindSpeedUnits
		'
		Me.lblWindSpeedUnits.Location = New System.Drawing.Point(250, 60)
		Me.lblWindSpeedUnits.Name = "lblWindSpeedUnits"
		Me.lblWindSpeedUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblWindSpeedUnits.TabIndex = 174
		Me.lblWindSpeedUnits.Text = "mph"
		'
		'lblHoursPerYear
		'
		Me.lblHoursPerYear.Location = New System.Drawing.Point(5, 86)
		Me.lblHoursPerYear.Name = "lblHoursPerYear"
		Me.lblHoursPerYear.Size = New System.Drawing.Size(150, 20)
		Me.lblHoursPerYear.TabIndex = 175
		Me.lblHoursPerYear.Text = "Hours per Year"
		'
		'txtHoursPerYear
		'
		Me.txtHoursPerYear.Location = New System.Drawing.Point(155, 83)
		Me.txtHoursPerYear.Name = "txtHoursPerYear"
		Me.txtHoursPerYear.Size = New System.Drawing.Size(90, 22)
		Me.txtHoursPerYear.TabIndex = 176
		'
		'lblHoursPerYearUnits
		'
		Me.lblHoursPerYearUnits.Location = New System.Drawing.Point(250, 86)
		Me.lblHoursPerYearUnits.Name = "lblHoursPerYearUnits"
		Me.lblHoursPerYearUnits.Size = New System.Drawing.Size(70, 20)
		Me.lblHoursPerYearUnits.TabIndex = 177
		Me.lblHoursPerYearUnits.Text = ""
		'
		'pnlLayers
		'
		Me.pnlLayers.Location = New System.Drawing.Point(560, 170)
		Me.pnlLayers.Name = "pnlLayers"
		Me.pnlLayers.Size = New System.Drawing.Size(430, 235)
		Me.pnlLayers.TabIndex = 178
		Me.pnlLayers.Controls.Add(Me.flxInsulationLayers)
		Me.pnlLayers.Controls.Add(Me.lblBaseMetals)
		Me.pnlLayers.Controls.Add(Me.cboBaseMetals)
		Me.pnlLayers.Controls.Add(Me.lblJacketMaterials)
		Me.pnlLayers.Controls.Add(Me.cboJacketMaterials)
		Me.pnlLayers.Controls.Add(Me.lblInsulations)
		Me.pnlLayers.Controls.Add(Me.cboInsulations)
		Me.pnlLayers.Controls.Add(Me.cmdAddLayer)
		Me.pnlLayers.Controls.Add(Me.cmdRemoveLayer)
		'
		'flxInsulationLayers
		'
		Me.flxInsulationLayers.Location = New System.Drawing.Point(5, 0)
		Me.flxInsulationLayers.Name = "flxInsulationLayers"
		Me.flxInsulationLayers.Size = New System.Drawing.Size(420, 125)
		Me.flxInsulationLayers.TabIndex = 179
		Me.flxInsulationLayers.AllowUserToAddRows = False
		Me.flxInsulationLayers.AllowUserToDeleteRows = False
		Me.flxInsulationLayers.RowHeadersVisible = False
		Me.flxInsulationLayers.ColumnCount = 5
		Me.flxInsulationLayers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.flxInsulationLayers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'lblBaseMetals
		'
		Me.lblBaseMetals.Location = New System.Drawing.Point(5, 133)
		Me.lblBaseMetals.Name = "lblBaseMetals"
		Me.lblBaseMetals.Size = New System.Drawing.Size(100, 20)
		Me.lblBaseMetals.TabIndex = 180
		Me.lblBaseMetals.Text = "Base Metal"
		'
		'cboBaseMetals
		'
		Me.cboBaseMetals.Location = New System.Drawing.Point(105, 130)
		Me.cboBaseMetals.Name = "cboBaseMetals"
		Me.cboBaseMetals.Size = New System.Drawing.Size(260, 22)
		Me.cboBaseMetals.TabIndex = 181
		Me.cboBaseMetals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblJacketMaterials
		'
		Me.lblJacketMaterials.Location = New System.Drawing.Point(5, 159)
		Me.lblJacketMaterials.Name = "lblJacketMaterials"
		Me.lblJacketMaterials.Size = New System.Drawing.Size(100, 20)
		Me.lblJacketMaterials.TabIndex = 182
		Me.lblJacketMaterials.Text = "Jacket"
		'
		'cboJacketMaterials
		'
		Me.cboJacketMaterials.Location = New System.Drawing.Point(105, 156)
		Me.cboJacketMaterials.Name = "cboJacketMaterials"
		Me.cboJacketMaterials.Size = New System.Drawing.Size(260, 22)
		Me.cboJacketMaterials.TabIndex = 183
		Me.cboJacketMaterials.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'lblInsulations
		'
		Me.lblInsulations.Location = New System.Drawing.Point(5, 185)
		Me.lblInsulations.Name = "lblInsulations"
		Me.lblInsulations.Size = New System.Drawing.Size(100, 20)
		Me.lblInsulations.TabIndex = 184
		Me.lblInsulations.Text = "Insulation"
		'
		'cboInsulations
		'
		Me.cboInsulations.Location = New System.Drawing.Point(105, 182)
		Me.cboInsulations.Name = "cboInsulations"
		Me.cboInsulations.Size = New System.Drawing.Size(260, 22)
		Me.cboInsulations.TabIndex = 185
		Me.cboInsulations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		'
		'cmdAddLayer
		'
		Me.cmdAddLayer.Location = New System.Drawing.Point(105, 207)
		Me.cmdAddLayer.Name = "cmdAddLayer"
		Me.cmdAddLayer.Size = New System.Drawing.Size(100, 25)
		Me.cmdAddLayer.TabIndex = 186
		Me.cmdAddLayer.Text = "Add Layer"
		'
		'cmdRemoveLayer
		'
		Me.cmdRemoveLayer.Location = New System.Drawing.Point(210, 207)
		Me.cmdRemoveLayer.Name = "cmdRemoveLayer"
		Me.cmdRemoveLayer.Size = New System.Drawing.Size(110, 25)
		Me.cmdRemoveLayer.TabIndex = 187
		Me.cmdRemoveLayer.Text = "Remove Layer"
		'
		'fraOutput
		'
		Me.fraOutput.Location = New System.Drawing.Point(560, 410)
		Me.fraOutput.Name = "fraOutput"
		Me.fraOutput.Size = New System.Drawing.Size(430, 245)
		Me.fraOutput.TabIndex = 188
		Me.fraOutput.Text = "Results"
		Me.fraOutput.Controls.Add(Me.flxResults)
		'
		'flxResults
		'
		Me.flxResults.Location = New System.Drawing.Point(5, 18)
		Me.flxResults.Name = "flxResults"
		Me.flxResults.Size = New System.Drawing.Size(420, 220)
		Me.flxResults.TabIndex = 189
		Me.flxResults.AllowUserToAddRows = False
		Me.flxResults.AllowUserToDeleteRows = False
		Me.flxResults.ReadOnly = True
		Me.flxResults.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.flxResults.RowHeadersVisible = False
		Me.flxResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'cmdCalculate
		'
		Me.cmdCalculate.Location = New System.Drawing.Point(10, 660)
		Me.cmdCalculate.Name = "cmdCalculate"
		Me.cmdCalculate.Size = New System.Drawing.Size(120, 28)
		Me.cmdCalculate.TabIndex = 190
		Me.cmdCalculate.Text = "Calculate"
		'
		'dlgOpenJob
		'
		Me.dlgOpenJob.DefaultExt = "3e+"
		Me.dlgOpenJob.Filter = "Job Files (*.3e+)|*.3e+"
		'
		'dlgSaveJob
		'
		Me.dlgSaveJob.DefaultExt = "3e+"
		Me.dlgSaveJob.Filter = "Job Files (*.3e+)|*.3e+"
		'
		'frmMain
		'
		Me.ClientSize = New System.Drawing.Size(1000, 700)
		Me.MainMenuStrip = Me.MainMenu1
		Me.Name = "frmMain"
		Me.Text = "Ralmetor"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Controls.Add(Me.MainMenu1)
		Me.Controls.Add(Me.lblHeader)
		Me.Controls.Add(Me.pnlCompany)
		Me.Controls.Add(Me.pnlJob)
		Me.Controls.Add(Me.pnlCalculation)
		Me.Controls.Add(Me.pnlEconomics)
		Me.Controls.Add(Me.pnlConditions)
		Me.Controls.Add(Me.pnlLayers)
		Me.Controls.Add(Me.fraOutput)
		Me.Controls.Add(Me.cmdCalculate)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
