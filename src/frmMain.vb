Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' The main window. The menus built from HeaderText choose the screen (mlCurrentCategory,
''' mlCurrentMenuItem); every screen works through mcApplication.
''' </summary>
Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Public mlCurrentCategory As Integer
    Public mlCurrentMenuItem As Integer
    ''' <summary>
    ''' The unit system the boxes show now; UnitsChange converts only when it changes.
    ''' </summary>
    Private mbShownSI As Boolean

    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim sConfigFolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\3EPlus"

        'First run: the user's configuration starts as a copy of the program's
        If Not FileIO.FileSystem.FileExists(sConfigFolder & "\RalmetorConfig.xml") Then
            FileIO.FileSystem.CreateDirectory(sConfigFolder)
            FileIO.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\RalmetorConfig.xml", sConfigFolder & "\RalmetorConfig.xml")
        End If
        mcApplication.LoadConfigurationFile()

        FillLists()
        BuildNavigationMenus()

        'Excel is optional: without it File > Import from Excel stays off
        On Error GoTo NoExcel
        mcApplication.ExcelApp = CreateObject("Excel.Application")
        mcApplication.bExcelInstalled = True
NoExcel:
        On Error GoTo 0

        mcApplication.JobPath = My.Application.Info.DirectoryPath & "\Default.3e+"
        mcApplication.OpenJob()
        ShowScreen()
    End Sub

    ''' <summary>
    ''' Fills the lists from the materials database; only Active entries are offered.
    ''' </summary>
    Private Sub FillLists()
        Dim cSurfaceGeometry As CSurfaceGeometry
        Dim cReportingUnit As CReportingUnit

        For Each cSurfaceGeometry In mcApplication.SurfaceGeometries
            cboSurfaceGeometries.Items.Add(cSurfaceGeometry.Name)
        Next cSurfaceGeometry
        For Each cReportingUnit In mcApplication.ReportingUnits
            cboReportingUnits.Items.Add(cReportingUnit.Name)
        Next cReportingUnit
        FillPipeSizes()
        FillMaterialList(cboBaseMetals, mcApplication.BaseMetals)
        FillMaterialList(cboJacketMaterials, mcApplication.JacketMaterials)
        FillMaterialList(cboFuelType, mcApplication.Fuels)
        FillMaterialList(cboInsulations, mcApplication.Insulations)

        'Index = mcApplication.SystemUnits (0=SI, 1=US Units, 2=Straight Metric)
        cboSystemUnits.Items.AddRange(New Object() {"SI", "US Units", "Straight Metric"})
        cboSystemUnits.SelectedIndex = 1
        'Index = CHeatLossCalculator.CalculationType
        cboInsulationThicknessCalculationType.Items.AddRange(New Object() {"Heat Loss and Surface Temperature", "Personnel Protection", "Condensation Control", "Heat Flow Limit"})
        'Index + 1 = CReport.mlInstallationComplexity
        cboReportInstallationComplexity.Items.AddRange(New Object() {"Complex", "Average", "Simple", "Very Simple"})

        'The layer grid: base metal, one insulation layer, jacket
        flxInsulationLayers.Columns(0).HeaderText = "Layer"
        flxInsulationLayers.Columns(1).HeaderText = "Type"
        flxInsulationLayers.Columns(2).HeaderText = "Material"
        flxInsulationLayers.Columns(3).HeaderText = "Locked"
        flxInsulationLayers.Columns(4).HeaderText = "Thickness"
        flxInsulationLayers.Rows.Add(0, "Base Metal")
        flxInsulationLayers.Rows.Add(1, "Insulation", "", "Vary")
        flxInsulationLayers.Rows.Add("", "Jacket Material")
    End Sub

    ''' <summary>
    ''' Lists the Active entries of a materials collection, each carrying its ID as item data.
    ''' </summary>
    Private Sub FillMaterialList(ByVal cboList As ComboBox, ByVal colMaterials As Collection)
        Dim oMaterial As Object
        Dim lSelected As Integer = cboList.SelectedIndex

        cboList.Items.Clear()
        For Each oMaterial In colMaterials
            If oMaterial.Active Then cboList.Items.Add(New VB6.ListBoxItem(oMaterial.Name, oMaterial.ID))
        Next oMaterial
        If lSelected < cboList.Items.Count Then cboList.SelectedIndex = lSelected
    End Sub

    ''' <summary>
    ''' Lists the pipe sizes, or the tube sizes while a tube geometry is chosen, in inches or mm.
    ''' </summary>
    Private Sub FillPipeSizes()
        Dim cPipe As CPipe
        Dim cTube As CTube
        Dim lSelected As Integer = cboPipeSize.SelectedIndex

        cboPipeSize.Items.Clear()
        If IsTubeGeometry() Then
            For Each cTube In mcApplication.Tubes
                If mbShownSI Then
                    cboPipeSize.Items.Add(VB6.Format(InchesToMM(cTube.USNTS), "0") & " mm")
                Else
                    cboPipeSize.Items.Add(cTube.USNTS & " in")
                End If
            Next cTube
        Else
            For Each cPipe In mcApplication.Pipes
                If mbShownSI Then
                    cboPipeSize.Items.Add(cPipe.USMetric & " mm")
                Else
                    cboPipeSize.Items.Add(cPipe.USNPS & " in")
                End If
            Next cPipe
        End If
        If lSelected < cboPipeSize.Items.Count Then cboPipeSize.SelectedIndex = lSelected
    End Sub

    ''' <summary>
    ''' The geometry chosen in cboSurfaceGeometries, or Nothing.
    ''' </summary>
    Private Function SelectedGeometry() As CSurfaceGeometry
        If cboSurfaceGeometries.SelectedIndex >= 0 Then SelectedGeometry = mcApplication.SurfaceGeometries.Item(cboSurfaceGeometries.SelectedIndex + 1)
    End Function

    Private Function IsTubeGeometry() As Boolean
        Dim cSurfaceGeometry As CSurfaceGeometry = SelectedGeometry()
        If cSurfaceGeometry IsNot Nothing Then IsTubeGeometry = (cSurfaceGeometry.ID = 3 Or cSurfaceGeometry.ID = 4)
    End Function

    Private Sub cboSurfaceGeometries_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSurfaceGeometries.SelectedIndexChanged
        Dim lGeometry As Integer = SelectedGeometry().ID

        FillPipeSizes()
        cboPipeSize.Enabled = (lGeometry <= 4)
        txtDuctWidth.Enabled = (lGeometry >= 8)
        txtDuctDepth.Enabled = (lGeometry >= 8)
    End Sub

    Private Sub cboSystemUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSystemUnits.SelectedIndexChanged
        mcApplication.SystemUnits = cboSystemUnits.SelectedIndex
    End Sub

#Region "Navigation"
    ''' <summary>
    ''' Category c's menu is HeaderText(c, 0) and its item i is HeaderText(c, i); an item's Tag
    ''' holds c * 10 + i.
    ''' </summary>
    Private Sub BuildNavigationMenus()
        Dim nCategory As Short
        Dim nMenuItem As Short
        Dim mnuCategory As ToolStripMenuItem
        Dim mnuItem As ToolStripMenuItem

        For nCategory = 0 To 2
            mnuCategory = New ToolStripMenuItem(mcApplication.HeaderText(nCategory, 0))
            For nMenuItem = 1 To 5
                If mcApplication.HeaderText(nCategory, nMenuItem) <> "" Then
                    mnuItem = New ToolStripMenuItem(mcApplication.HeaderText(nCategory, nMenuItem), Nothing, AddressOf mnuNavigate_Click)
                    mnuItem.Tag = nCategory * 10 + nMenuItem
                    mnuCategory.DropDownItems.Add(mnuItem)
                End If
            Next nMenuItem
            MainMenu1.Items.Insert(nCategory + 1, mnuCategory)
        Next nCategory
    End Sub

    Private Sub mnuNavigate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mlCurrentCategory = sender.Tag \ 10
        mlCurrentMenuItem = sender.Tag Mod 10
        ShowScreen()
    End Sub

    ''' <summary>
    ''' Shows the controls of the screen mlCurrentCategory / mlCurrentMenuItem.
    ''' </summary>
    Private Sub ShowScreen()
        lblHeader.Text = mcApplication.HeaderText(mlCurrentCategory, mlCurrentMenuItem)
        pnlCompany.Visible = (mlCurrentCategory = 0 And mlCurrentMenuItem = 1)
        pnlJob.Visible = (mlCurrentCategory = 0 And mlCurrentMenuItem = 2)
        pnlCalculation.Visible = (mlCurrentCategory = 1)
        pnlEconomics.Visible = (mlCurrentCategory = 2)
        pnlConditions.Visible = (mlCurrentCategory > 0)
        pnlLayers.Visible = (mlCurrentCategory > 0)
        'Only the report screen chooses its surfaces and temperature columns
        fraReportNumberOfSurfaces.Visible = (mlCurrentMenuItem = 2)
        txtReportStartingTemperature.Visible = (mlCurrentMenuItem = 2)
        txtReportTemperatureIncrement.Visible = (mlCurrentMenuItem = 2)
        fraOutput.Visible = False
    End Sub
#End Region

#Region "Units"
    Private Sub mnuUnitsEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnitsEnglish.Click
        UnitsChange("English")
    End Sub

    Private Sub mnuUnitsSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnitsSI.Click
        UnitsChange("SI")
    End Sub

    ''' <summary>
    ''' Sets the unit system ("SI" or "English") and its labels; when the system changes, the
    ''' values already in the unit-bearing boxes are converted.
    ''' </summary>
    Public Sub UnitsChange(ByVal Units As String)
        Dim bConvert As Boolean
        Dim lRow As Integer

        bConvert = (mbShownSI <> (Units = "SI"))
        mbShownSI = (Units = "SI")
        mcApplication.SI = mbShownSI
        mcApplication.Report.mbIsSI = mbShownSI
        mnuUnitsSI.Checked = mbShownSI
        mnuUnitsEnglish.Checked = Not mbShownSI

        For Each txtTemperature As TextBox In New TextBox() {txtProcessTemp, txtAmbientTemp, txtMaxSurfaceTemp, txtWetBulbTemperature, txtDewPoint, txtChillerWetBulbTemperature, txtReportStartingTemperature}
            ConvertBox(txtTemperature, bConvert, "°F", "°C", Function(v) FToC(v), Function(v) CToF(v))
        Next
        ConvertBox(txtReportTemperatureIncrement, bConvert, "°F", "°C", Function(v) v / 1.8, Function(v) v * 1.8)
        For Each txtLength As TextBox In New TextBox() {txtEvenIncrement, txtDuctWidth, txtDuctDepth, txtPaybackReferenceThickness}
            ConvertBox(txtLength, bConvert, "in", "mm", Function(v) InchesToMM(v), Function(v) MMToInches(v))
        Next
        ConvertBox(txtWindSpeed, bConvert, "mph", "m/s", Function(v) WindSpeedToSI(v), Function(v) WindSpeedToImperial(v))
        ConvertBox(txtHeatFlowLimit, bConvert, "Btu/hr/ft²", "W/m²", Function(v) HeatFlowToSI(v), Function(v) HeatFlowToImperial(v))
        ConvertBox(txtPipeInsulationPrice, bConvert, "$/ft", "$/m", Function(v) v / FootToMeter(1), Function(v) v * FootToMeter(1))
        ConvertBox(txtBoardInsulationPrice, bConvert, "$/ft²", "$/m²", Function(v) v / SqftToSqm(1), Function(v) v * SqftToSqm(1))
        ConvertBox(txtChillerMakeUpWaterCost, bConvert, "$/gal", "$/l", Function(v) v / GallonsToLiters(1), Function(v) v * GallonsToLiters(1))

        'Layer thicknesses
        For lRow = 1 To flxInsulationLayers.Rows.Count - 2
            If bConvert And IsNumeric(flxInsulationLayers.Item(4, lRow).Value) Then
                flxInsulationLayers.Item(4, lRow).Value = ConvertValue(flxInsulationLayers.Item(4, lRow).Value, Function(v) InchesToMM(v), Function(v) MMToInches(v))
            End If
        Next lRow
        flxInsulationLayers.Columns(4).HeaderText = IIf(mbShownSI, "Thickness (mm)", "Thickness (in)")

        FillPipeSizes()
    End Sub

    ''' <summary>
    ''' Shows the unit of a box in its label (lbl + the box's name without txt + Units) and, when
    ''' bConvert is set, converts the box's number into the unit system now shown.
    ''' </summary>
    Private Sub ConvertBox(ByVal txtBox As TextBox, ByVal bConvert As Boolean, ByVal sEnglishUnits As String, ByVal sSIUnits As String, ByVal ToSI As Func(Of Single, Single), ByVal ToEnglish As Func(Of Single, Single))
        Dim lblUnits As Control = txtBox.Parent.Controls("lbl" & Mid(txtBox.Name, 4) & "Units")

        lblUnits.Text = IIf(mbShownSI, sSIUnits, sEnglishUnits)
        If bConvert And IsNumeric(txtBox.Text) Then txtBox.Text = ConvertValue(txtBox.Text, ToSI, ToEnglish)
    End Sub

    Private Function ConvertValue(ByVal Value As Single, ByVal ToSI As Func(Of Single, Single), ByVal ToEnglish As Func(Of Single, Single)) As String
        If mbShownSI Then
            ConvertValue = CStr(Math.Round(ToSI(Value), 3))
        Else
            ConvertValue = CStr(Math.Round(ToEnglish(Value), 3))
        End If
    End Function
#End Region

#Region "Output"
    ''' <summary>
    ''' Shows the results frame with an empty results grid.
    ''' </summary>
    Public Sub CreateOutputFrame(ByVal Index As Integer)
        fraOutput.Visible = True
        flxResults.Rows.Clear()
        flxResults.Columns.Clear()
    End Sub

    ''' <summary>
    ''' Sets the number of result columns; like a flex grid, the grid keeps at least one row.
    ''' </summary>
    Public Sub SetResultsColumns(ByVal Columns As Integer)
        flxResults.ColumnCount = Columns
        If flxResults.RowCount = 0 Then flxResults.RowCount = 1
    End Sub

    Public Sub SetResultsRows(ByVal Rows As Integer)
        flxResults.RowCount = Rows
    End Sub

    ''' <summary>
    ''' Selects the results row, or clears the selection when there is no such row.
    ''' </summary>
    Public Sub UpdateSelection(ByVal Row As Integer)
        flxResults.ClearSelection()
        If Row >= 0 And Row < flxResults.RowCount Then flxResults.Rows(Row).Selected = True
    End Sub
#End Region

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub
End Class
