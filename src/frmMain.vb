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
        mnuFileImport.Enabled = mcApplication.bExcelInstalled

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
        'Only the Locked and Thickness cells are edited
        flxInsulationLayers.Columns(0).ReadOnly = True
        flxInsulationLayers.Columns(1).ReadOnly = True
        flxInsulationLayers.Columns(2).ReadOnly = True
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
        'The same size when the list has it, else its largest; the first when none was chosen
        cboPipeSize.SelectedIndex = Math.Min(Math.Max(lSelected, 0), cboPipeSize.Items.Count - 1)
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

#Region "Layers"
    Private Sub cboBaseMetals_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBaseMetals.SelectedIndexChanged
        flxInsulationLayers.Item(2, 0).Value = cboBaseMetals.Text
    End Sub

    Private Sub cboJacketMaterials_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJacketMaterials.SelectedIndexChanged
        Dim cJacketMaterial As CJacketMaterial = MaterialOf(cboJacketMaterials, mcApplication.JacketMaterials)

        'Emittance, a space and the name, as OpenJob and SaveJob match it
        flxInsulationLayers.Item(2, flxInsulationLayers.Rows.Count - 1).Value = cJacketMaterial.Emittance & " " & cJacketMaterial.Name
    End Sub

    ''' <summary>
    ''' Adds the insulation chosen in cboInsulations as a fixed layer before the jacket.
    ''' </summary>
    Private Sub cmdAddLayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddLayer.Click
        If cboInsulations.SelectedIndex < 0 Then Exit Sub
        flxInsulationLayers.Rows.Insert(flxInsulationLayers.Rows.Count - 1, flxInsulationLayers.Rows.Count - 1, "Insulation", cboInsulations.Text, "Fix", IIf(mbShownSI, "25", "1"))
    End Sub

    ''' <summary>
    ''' Removes the selected insulation layer and numbers the layers after it again.
    ''' </summary>
    Private Sub cmdRemoveLayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveLayer.Click
        Dim lRow As Integer

        If flxInsulationLayers.CurrentRow Is Nothing Then Exit Sub
        If flxInsulationLayers.CurrentRow.Cells(1).Value <> "Insulation" Then Exit Sub
        flxInsulationLayers.Rows.Remove(flxInsulationLayers.CurrentRow)
        For lRow = 1 To flxInsulationLayers.Rows.Count - 2
            flxInsulationLayers.Item(0, lRow).Value = lRow
        Next lRow
    End Sub
#End Region

#Region "Calculations"
    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click
        If mlCurrentCategory = 1 Then CalculateInsulationThickness()
        If mlCurrentCategory = 2 Then CalculateEconomics()
    End Sub

    ''' <summary>
    ''' Names the first box that holds no number, or returns "" when all do.
    ''' </summary>
    Private Function NotANumber(ByVal ParamArray txtBoxes() As TextBox) As String
        Dim txtBox As TextBox

        For Each txtBox In txtBoxes
            If Not IsNumeric(txtBox.Text) Then
                If txtBox.Parent.Controls.ContainsKey("lbl" & Mid(txtBox.Name, 4)) Then Return txtBox.Parent.Controls("lbl" & Mid(txtBox.Name, 4)).Text
                Return txtBox.Parent.Controls("opt" & Mid(txtBox.Name, 4)).Text
            End If
        Next txtBox
        Return ""
    End Function

    ''' <summary>
    ''' A box's number in English units (°F, inches, mph, Btu/hr/ft²); SI screens go through ToEnglish.
    ''' </summary>
    Private Function EnglishValue(ByVal txtBox As TextBox, ByVal ToEnglish As Func(Of Single, Single)) As Single
        If mbShownSI Then Return ToEnglish(CSng(txtBox.Text))
        Return CSng(txtBox.Text)
    End Function

    ''' <summary>
    ''' Fills the calculator from the screen: geometry, pipe or tube, duct, conditions, base metal,
    ''' jacket and one copy of each insulation layer. Returns the index of the first layer set to
    ''' Vary (0 when all are fixed), or -1 when a field is not a number.
    ''' </summary>
    Private Function FillHeatLossCalculator() As Integer
        Dim cBaseMetal As CBaseMetal
        Dim cJacketMaterial As CJacketMaterial
        Dim cInsulation As CInsulation
        Dim cLayer As CInsulation
        Dim lRow As Integer
        Dim sField As String

        sField = NotANumber(txtProcessTemp, txtAmbientTemp, txtWindSpeed, txtHoursPerYear)
        If sField = "" And SelectedGeometry().ID >= 8 Then sField = NotANumber(txtDuctWidth, txtDuctDepth)
        For lRow = 1 To flxInsulationLayers.Rows.Count - 2
            If sField = "" And Not IsNumeric(flxInsulationLayers.Item(4, lRow).Value) Then sField = "Thickness of layer " & lRow
        Next lRow
        If sField <> "" Then
            MsgBox(sField & " is not a number.")
            Return -1
        End If

        FillHeatLossCalculator = 0
        With mcApplication.HeatLossCalculator
            .CalculationType = cboInsulationThicknessCalculationType.SelectedIndex
            .SurfaceGeometry = SelectedGeometry()
            .Pipe = Nothing
            .Tube = Nothing
            Select Case .SurfaceGeometry.ID
                Case 1, 2
                    .Pipe = mcApplication.Pipes.Item(cboPipeSize.SelectedIndex + 1)
                Case 3, 4
                    .Tube = mcApplication.Tubes.Item(cboPipeSize.SelectedIndex + 1)
                Case 8, 9
                    .DuctWidth = EnglishValue(txtDuctWidth, Function(v) MMToInches(v))
                    .DuctDepth = EnglishValue(txtDuctDepth, Function(v) MMToInches(v))
            End Select
            .ProcessTemp = EnglishValue(txtProcessTemp, Function(v) CToF(v))
            .AmbientTemp = EnglishValue(txtAmbientTemp, Function(v) CToF(v))
            .WindSpeed = EnglishValue(txtWindSpeed, Function(v) WindSpeedToImperial(v))
            .HoursPerYear = CSng(txtHoursPerYear.Text)
            .InsulationOD = -1

            For Each cBaseMetal In mcApplication.BaseMetals
                If cBaseMetal.Name = flxInsulationLayers.Item(2, 0).Value Then .BaseMetal = cBaseMetal
            Next cBaseMetal
            For Each cJacketMaterial In mcApplication.JacketMaterials
                If cJacketMaterial.Emittance & " " & cJacketMaterial.Name = flxInsulationLayers.Item(2, flxInsulationLayers.Rows.Count - 1).Value Then .JacketMaterial = cJacketMaterial
            Next cJacketMaterial

            Do While .InsulationLayers.Count > 0
                .InsulationLayers.Remove(1)
            Loop
            For lRow = 1 To flxInsulationLayers.Rows.Count - 2
                For Each cInsulation In mcApplication.Insulations
                    If cInsulation.Name = flxInsulationLayers.Item(2, lRow).Value Then
                        'Each layer is a copy, so that it keeps its own thickness
                        cLayer = New CInsulation
                        cInsulation.Copy(cLayer)
                        cLayer.Thickness = CSng(flxInsulationLayers.Item(4, lRow).Value)
                        If mbShownSI Then cLayer.Thickness = MMToInches(cLayer.Thickness)
                        .InsulationLayers.Add(cLayer)
                        If FillHeatLossCalculator = 0 And flxInsulationLayers.Item(3, lRow).Value <> "Fix" Then FillHeatLossCalculator = .InsulationLayers.Count
                        Exit For
                    End If
                Next cInsulation
            Next lRow
        End With
    End Function

    ''' <summary>
    ''' Runs the calculation type chosen on the calculation screen: one solve per thickness of the
    ''' varied layer (or one as entered), shown in flxResults; types 1 to 3 then select the
    ''' thinnest row that meets their limit.
    ''' </summary>
    Private Sub CalculateInsulationThickness()
        Dim cCalculator As CHeatLossCalculator = mcApplication.HeatLossCalculator
        Dim cNominalThickness As CNominalThickness
        Dim colThicknesses As New Collection
        Dim lVaryLayer As Integer
        Dim lRow As Integer
        Dim lNumber As Integer
        Dim sngThickness As Single
        Dim sngLargest As Single
        Dim sngIncrement As Single
        Dim sngSurfaceTemp As Single
        Dim sngHeatFlow As Single
        Dim sngShownHeatFlow As Single
        Dim sngLimit As Single
        Dim sField As String = ""
        Dim bPerArea As Boolean

        lVaryLayer = FillHeatLossCalculator()
        If lVaryLayer < 0 Then Exit Sub

        'The limit of the calculation type, in English units
        Select Case cCalculator.CalculationType
            Case 1
                sField = NotANumber(txtMaxSurfaceTemp)
                If sField = "" Then sngLimit = EnglishValue(txtMaxSurfaceTemp, Function(v) CToF(v))
                cCalculator.MaxSurfaceTemp = sngLimit
            Case 2
                If optDewPoint.Checked Then
                    sField = NotANumber(txtDewPoint)
                    If sField = "" Then cCalculator.DewPointTemp = EnglishValue(txtDewPoint, Function(v) CToF(v))
                ElseIf optWetBulbTemperature.Checked Then
                    sField = NotANumber(txtWetBulbTemperature)
                    If sField = "" Then
                        cCalculator.RelativeHumidity = RelativeHumidityFromWetBulb(cCalculator.AmbientTemp, EnglishValue(txtWetBulbTemperature, Function(v) CToF(v)))
                        cCalculator.Dp()
                    End If
                Else
                    sField = NotANumber(txtRelativeHumidity)
                    If sField = "" Then
                        cCalculator.RelativeHumidity = CSng(txtRelativeHumidity.Text)
                        cCalculator.Dp()
                    End If
                End If
                sngLimit = cCalculator.DewPointTemp
            Case 3
                sField = NotANumber(txtHeatFlowLimit)
                If sField = "" Then sngLimit = EnglishValue(txtHeatFlowLimit, Function(v) HeatFlowToImperial(v))
                cCalculator.HeatFlowLimit = sngLimit
        End Select
        If sField = "" And lVaryLayer > 0 And mcApplication.SystemUnits = 2 Then sField = NotANumber(txtEvenIncrement)
        If sField <> "" Then
            MsgBox(sField & " is not a number.")
            Exit Sub
        End If

        'The thicknesses of the varied layer, in inches
        If lVaryLayer = 0 Then
            colThicknesses.Add(0)
        ElseIf mcApplication.SystemUnits = 2 Then
            'Straight metric: multiples of the even increment up to the largest nominal thickness
            sngIncrement = EnglishValue(txtEvenIncrement, Function(v) MMToInches(v))
            For Each cNominalThickness In mcApplication.NominalThicknesses
                If cNominalThickness.US > sngLargest Then sngLargest = cNominalThickness.US
            Next cNominalThickness
            sngThickness = sngIncrement
            Do While sngThickness <= sngLargest And sngIncrement > 0
                colThicknesses.Add(sngThickness)
                sngThickness = sngThickness + sngIncrement
            Loop
        Else
            'The nominal thicknesses of this pipe or tube, ascending, until they repeat or run out
            On Error GoTo NoMoreThicknesses
            For lNumber = 2 To mcApplication.NominalThicknesses.Count + 1
                cNominalThickness = mcApplication.NextNominalThickness(lNumber, cCalculator.Pipe, cCalculator.Tube)
                If colThicknesses.Count > 0 Then
                    If cNominalThickness.US <= colThicknesses.Item(colThicknesses.Count) Then Exit For
                End If
                colThicknesses.Add(cNominalThickness.US)
            Next lNumber
NoMoreThicknesses:
            On Error GoTo 0
        End If

        bPerArea = (cCalculator.SurfaceGeometry.ID >= 5 And cCalculator.SurfaceGeometry.ID <= 7) Or cCalculator.CalculationType = 3
        CreateOutputFrame(0)
        SetResultsColumns(4)
        SetResultsRows(colThicknesses.Count)
        flxResults.Columns(0).HeaderText = IIf(mbShownSI, "Thickness (mm)", "Thickness (in)")
        flxResults.Columns(1).HeaderText = IIf(mbShownSI, "Surface Temp. (°C)", "Surface Temp. (°F)")
        flxResults.Columns(2).HeaderText = "Heat Flow (" & IIf(mbShownSI, "W/m", "Btu/hr/ft") & IIf(bPerArea, "²)", ")")
        flxResults.Columns(3).HeaderText = "Heat Flow (" & IIf(mbShownSI, "kWh/m", "kBtu/ft") & IIf(bPerArea, "²/yr)", "/yr)")

        lNumber = -1
        For lRow = 0 To colThicknesses.Count - 1
            With cCalculator
                If lVaryLayer = 0 Then
                    sngThickness = 0
                    For Each cLayer As CInsulation In .InsulationLayers
                        sngThickness = sngThickness + cLayer.Thickness
                    Next cLayer
                ElseIf mcApplication.SystemUnits = 2 Then
                    sngThickness = colThicknesses.Item(lRow + 1)
                    .InsulationLayers.Item(lVaryLayer).Thickness = sngThickness
                Else
                    sngThickness = colThicknesses.Item(lRow + 1)
                    .InsulationLayers.Item(lVaryLayer).Thickness = mcApplication.GetInsulationThickness(.SurfaceGeometry.ID, .InsulationLayers.Item(lVaryLayer).Name, sngThickness, mcApplication.SystemUnits, .Pipe, .Tube)
                    'The table's outer diameter holds for a single layer only
                    If .InsulationLayers.Count = 1 Then .InsulationOD = mcApplication.GetInsulationOD(.SurfaceGeometry.ID, .InsulationLayers.Item(lVaryLayer).Name, sngThickness, .Pipe, .Tube)
                    'SI rows name the metric table's thickness, US rows their nominal one
                    If mcApplication.SystemUnits = 0 Then sngThickness = .InsulationLayers.Item(lVaryLayer).Thickness
                End If
                .Solve()

                If .InsulationLayers.Count = 0 Then
                    sngSurfaceTemp = .BaseMetal.OutsideTemp
                Else
                    sngSurfaceTemp = .InsulationLayers.Item(.InsulationLayers.Count).OutsideTemp
                End If
                sngHeatFlow = .UnitHeatFlow
                'A duct's heat flow is per foot of its length: the limit is per square foot of its perimeter
                If bPerArea And .SurfaceGeometry.ID >= 8 Then sngHeatFlow = sngHeatFlow * 12 / (2 * .DuctWidth + 2 * .DuctDepth)
            End With

            sngShownHeatFlow = sngHeatFlow
            If mbShownSI Then
                sngShownHeatFlow = IIf(bPerArea, HeatFlowToSI(sngHeatFlow), HeatFlowToSILinear(sngHeatFlow))
                flxResults.Item(0, lRow).Value = VB6.Format(InchesToMM(sngThickness), "0")
                flxResults.Item(1, lRow).Value = VB6.Format(FToC(sngSurfaceTemp), "0.0")
            Else
                flxResults.Item(0, lRow).Value = VB6.Format(sngThickness, "0.0#")
                flxResults.Item(1, lRow).Value = VB6.Format(sngSurfaceTemp, "0.0")
            End If
            flxResults.Item(2, lRow).Value = VB6.Format(sngShownHeatFlow, "0.0")
            flxResults.Item(3, lRow).Value = VB6.Format(sngShownHeatFlow * cCalculator.HoursPerYear / 1000, "0")

            'The thinnest row that meets the limit
            If lNumber < 0 Then
                Select Case cCalculator.CalculationType
                    Case 1
                        If sngSurfaceTemp <= sngLimit Then lNumber = lRow
                    Case 2
                        If sngSurfaceTemp >= sngLimit Then lNumber = lRow
                    Case 3
                        If Math.Abs(sngHeatFlow) <= sngLimit Then lNumber = lRow
                End Select
            End If
        Next lRow

        UpdateSelection(lNumber)
        If cCalculator.CalculationType > 0 And lNumber < 0 Then MsgBox("No thickness in the list meets the " & cboInsulationThicknessCalculationType.Text & " limit.")
    End Sub

    ''' <summary>
    ''' Relative humidity (%) of air at DryBulb whose wet bulb reads WetBulb (both °F), from the
    ''' psychrometer equation at sea level with Magnus's saturation pressure.
    ''' </summary>
    Private Function RelativeHumidityFromWetBulb(ByVal DryBulb As Single, ByVal WetBulb As Single) As Single
        Dim dDry As Double = FToC(DryBulb)
        Dim dWet As Double = FToC(WetBulb)
        Dim dVapourPressure As Double

        dVapourPressure = SaturationPressure(dWet) - 0.00066 * (1 + 0.00115 * dWet) * 101.325 * (dDry - dWet)
        Return 100 * dVapourPressure / SaturationPressure(dDry)
    End Function

    ''' <summary>
    ''' Saturation vapour pressure of water in kPa at a temperature in °C.
    ''' </summary>
    Private Function SaturationPressure(ByVal Temperature As Double) As Double
        Return 0.61094 * Math.Exp(17.625 * Temperature / (Temperature + 243.04))
    End Function
#End Region

#Region "Materials"
    Private Sub mnuMaterialsAddInsulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaterialsAddInsulation.Click
        EditInsulation(Nothing)
    End Sub

    Private Sub mnuMaterialsEditInsulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaterialsEditInsulation.Click
        If cboInsulations.SelectedIndex >= 0 Then EditInsulation(MaterialOf(cboInsulations, mcApplication.Insulations))
    End Sub

    Private Sub mnuMaterialsAddFuel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaterialsAddFuel.Click
        EditFuel(Nothing)
    End Sub

    Private Sub mnuMaterialsEditFuel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaterialsEditFuel.Click
        If cboFuelType.SelectedIndex >= 0 Then EditFuel(MaterialOf(cboFuelType, mcApplication.Fuels))
    End Sub

    ''' <summary>
    ''' The entry of colMaterials whose ID the list's chosen item carries.
    ''' </summary>
    Private Function MaterialOf(ByVal cboList As ComboBox, ByVal colMaterials As Collection) As Object
        Dim oMaterial As Object

        For Each oMaterial In colMaterials
            If oMaterial.ID = VB6.GetItemData(cboList, cboList.SelectedIndex) Then Return oMaterial
        Next oMaterial
        Return Nothing
    End Function

    ''' <summary>
    ''' A new user entry of a materials collection: Active, created by the user, with the next free ID.
    ''' </summary>
    Private Function NewMaterial(ByVal oMaterial As Object, ByVal colMaterials As Collection) As Object
        Dim oEntry As Object

        oMaterial.ID = 1
        For Each oEntry In colMaterials
            If oEntry.ID >= oMaterial.ID Then oMaterial.ID = oEntry.ID + 1
        Next oEntry
        oMaterial.Active = True
        oMaterial.CreatedBy = "User"
        Return oMaterial
    End Function

    ''' <summary>
    ''' Shows frmAddEditInsulation for cInsulation, or for a new insulation when it is Nothing.
    ''' </summary>
    Private Sub EditInsulation(ByVal cInsulation As CInsulation)
        Dim frmEdit As New frmAddEditInsulation
        Dim sName As String
        Dim lRow As Integer

        frmEdit.mTempInsulation = If(cInsulation, NewMaterial(New CInsulation, mcApplication.Insulations))
        sName = frmEdit.mTempInsulation.Name
        frmEdit.LoadData()
        ShowMaterialDialog(frmEdit, frmEdit.mTempInsulation, cInsulation Is Nothing, mcApplication.Insulations, cboInsulations)
        'The layer rows name their insulation: a renamed one keeps its rows
        For lRow = 1 To flxInsulationLayers.Rows.Count - 2
            If cInsulation IsNot Nothing AndAlso flxInsulationLayers.Item(2, lRow).Value = sName Then flxInsulationLayers.Item(2, lRow).Value = cInsulation.Name
        Next lRow
    End Sub

    ''' <summary>
    ''' Shows frmAddEditFuel for cFuel, or for a new fuel when it is Nothing.
    ''' </summary>
    Private Sub EditFuel(ByVal cFuel As CFuel)
        Dim frmEdit As New frmAddEditFuel

        frmEdit.mTempFuel = If(cFuel, NewMaterial(New CFuel, mcApplication.Fuels))
        frmEdit.LoadData()
        ShowMaterialDialog(frmEdit, frmEdit.mTempFuel, cFuel Is Nothing, mcApplication.Fuels, cboFuelType)
    End Sub

    ''' <summary>
    ''' Shows a materials dialog; when it is applied, a new entry joins its collection, the
    ''' configuration file is saved and the list is filled again.
    ''' </summary>
    Private Sub ShowMaterialDialog(ByVal frmEdit As Object, ByVal oMaterial As Object, ByVal bNew As Boolean, ByVal colMaterials As Collection, ByVal cboList As ComboBox)
        'Only Apply clears Cancel
        frmEdit.Cancel = True
        frmEdit.ShowDialog()
        'Mono leaves the other forms disabled when a dialog ends by hiding itself
        Me.Enabled = True
        If frmEdit.Cancel Then Exit Sub
        If bNew Then colMaterials.Add(oMaterial)
        mcApplication.SaveConfigurationFile()
        FillMaterialList(cboList, colMaterials)
    End Sub
#End Region

#Region "Economics"
    Private Sub cboFuelType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFuelType.SelectedIndexChanged
        Dim cFuel As CFuel

        If cboFuelType.SelectedIndex < 0 Then Exit Sub
        cFuel = MaterialOf(cboFuelType, mcApplication.Fuels)
        'Price and heat content stay in the fuel's own units
        txtHeatContent.Text = cFuel.BTU
        txtFuelCost.Text = cFuel.Cost
        txtConversionEfficiency.Text = cFuel.ConversionEfficiency
        lblHeatContentUnits.Text = cFuel.BTUUnits
        lblFuelCostUnits.Text = cFuel.CostUnits
    End Sub

    ''' <summary>
    ''' The first surface chosen for the report (0 = surface 1).
    ''' </summary>
    Private Function SelectedSurface() As Integer
        Dim lSurface As Integer

        For lSurface = 0 To 28
            If mcApplication.Report.GetSelectedSurfaces(lSurface) Then Return lSurface
        Next lSurface
        Return 0
    End Function

    Private Sub cmdSelectSurfaces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectSurfaces.Click
        frmSelectSurfaces.LoadSurfaces(mcApplication.Pipes, SelectedSurface(), mbShownSI)
        frmSelectSurfaces.ShowDialog()
        'Mono leaves the other forms disabled when a dialog ends by hiding itself
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills mcApplication.Report from the screens in English units and builds the cost data while
    ''' the FEA method is in force or none is loaded. Returns False when a field is not a number or
    ''' a retrofit has fewer than two layers.
    ''' </summary>
    Private Function FillReport() As Boolean
        Dim cCalculator As CHeatLossCalculator = mcApplication.HeatLossCalculator
        Dim sField As String

        sField = NotANumber(txtHeatContent, txtFuelCost, txtConversionEfficiency, txtAnnualInflationRate, txtShortInterestRate, txtShortTaxRate, txtPlantDepreciationPeriod, txtShortInsulationDepreciationPeriod, txtInvestmentRate, txtInsulationMaintenancePercent, txtFuelMaintenancePercent, txtPaybackReferenceThickness, txtPipeInsulationPrice, txtBoardInsulationPrice, txtLaborRate, txtLaborProductivityFactor, txtChillerCondensorFactor, txtChillerCoefficientOfPerformance, txtChillerRelativeHumidity, txtChillerMakeUpWaterCost, txtChillerMakeUpWaterInflationRate, txtReportStartingTemperature, txtReportTemperatureIncrement)
        If sField <> "" Then
            MsgBox(sField & " is not a number.")
            Return False
        End If
        'Conditions, base metal, jacket and insulation layers as the calculation screen reads them
        If FillHeatLossCalculator() < 0 Then Return False
        If optRetrofit.Checked And cCalculator.InsulationLayers.Count < 2 Then
            MsgBox("A retrofit needs the existing and the new insulation as two layers.")
            Return False
        End If

        With mcApplication.Report
            .mParent = mcApplication
            .msCompanyName = txtCompanyName.Text
            .msAddress = txtAddress.Text
            .msCityStateZip = txtCityStateZip.Text
            .msPhoneNumber = txtPhoneNumber.Text
            .msItemID = txtItemID.Text
            .msItemDescription = txtItemDescription.Text
            .msDate = txtDate.Text
            .msPath = txtPath.Text
            If .msPath = "" Then .msPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\3EPlus\Report.htm"

            .mbIsHotSurface = optHot.Checked
            .mbIsNew = optNew.Checked
            .mbIsEngineeringReport = optEngineeringReport.Checked
            .mFuel = MaterialOf(cboFuelType, mcApplication.Fuels)
            .msngFuelPrice = CSng(txtFuelCost.Text)
            .msngFuelHeatingValue = CSng(txtHeatContent.Text)
            .msngFuelEfficiency = CSng(txtConversionEfficiency.Text)
            .msngChillerCondensorFactor = CSng(txtChillerCondensorFactor.Text)
            .msngChillerCoefficientOfPerformance = CSng(txtChillerCoefficientOfPerformance.Text)
            .msngChillerRelativeHumidity = CSng(txtChillerRelativeHumidity.Text)
            .msngChillerMakeUpWaterCost = EnglishValue(txtChillerMakeUpWaterCost, Function(v) v * GallonsToLiters(1))
            .msngChillerMakeUpWaterInflationRate = CSng(txtChillerMakeUpWaterInflationRate.Text)
            .msngAnnualInflation = CSng(txtAnnualInflationRate.Text)
            .msngInterestRate = CSng(txtShortInterestRate.Text)
            .msngTaxRate = CSng(txtShortTaxRate.Text)
            .msngPlantDepreciationPeriod = CSng(txtPlantDepreciationPeriod.Text)
            .msngInsulationDepreciationPeriod = CSng(txtShortInsulationDepreciationPeriod.Text)
            .msngInvestmentRate = CSng(txtInvestmentRate.Text)
            .msngInsulationMaintenancePercent = CSng(txtInsulationMaintenancePercent.Text)
            .msngFuelMaintenancePercent = CSng(txtFuelMaintenancePercent.Text)
            .msngReferenceThickness = EnglishValue(txtPaybackReferenceThickness, Function(v) MMToInches(v))
            .msngStartingTemp = EnglishValue(txtReportStartingTemperature, Function(v) CToF(v))
            .msngTempIncrement = EnglishValue(txtReportTemperatureIncrement, Function(v) v * 1.8)
            .mlInstallationComplexity = cboReportInstallationComplexity.SelectedIndex + 1
            .msngPipeInsulationCost = EnglishValue(txtPipeInsulationPrice, Function(v) v * FootToMeter(1))
            .msngBoardInsulationCost = EnglishValue(txtBoardInsulationPrice, Function(v) v * SqftToSqm(1))
            .msngLaborRate = CSng(txtLaborRate.Text)
            .msngRegionalProductivityFactor = CSng(txtLaborProductivityFactor.Text)

            .msngProcessTemperature = cCalculator.ProcessTemp
            .msngAverageTemp = cCalculator.AmbientTemp
            .msngAverageWindSpeed = cCalculator.WindSpeed
            .msngOperatingHours = cCalculator.HoursPerYear
            .mBaseMetal = cCalculator.BaseMetal
            .mJacketMaterial = cCalculator.JacketMaterial
            If .mbIsNew Then
                .mInsulationMaterial = cCalculator.InsulationLayers.Item(1)
            Else
                'A retrofit keeps the first layer as it is and adds the second
                .mExistingInsulationMaterial = cCalculator.InsulationLayers.Item(1)
                .msngExistingInsulationThickness = .mExistingInsulationMaterial.Thickness
                .mInsulationMaterial = cCalculator.InsulationLayers.Item(2)
            End If

            'The FEA method prices each run from the screen
            If .mbFEAMethod Or Not .CostData.IsCostDataLoaded Then .GetFEA()
        End With
        Return True
    End Function

    ''' <summary>
    ''' Writes the report: the single-surface engineering report fills flxResults, every other
    ''' report is shown in frmViewReport.
    ''' </summary>
    Private Sub CalculateEconomics()
        Dim bAllSurfaces As Boolean = optReportAllSurfaces.Checked

        'The single-surface screen reports the chosen surface, surface 1 when none is chosen; the
        'report screen's choice is given back afterwards
        If mlCurrentMenuItem = 1 Then
            optReportSelectSurfaces.Checked = True
            mcApplication.Report.SetSelectedSurfaces(SelectedSurface(), True)
        End If
        If FillReport() Then
            With mcApplication.Report
                .CreateReport(Me)
                If Not (.mbIsEngineeringReport And mlCurrentMenuItem = 1) Then
                    frmViewReport.Show()
                    frmViewReport.LoadReport(.msPath)
                End If
            End With
        End If
        optReportAllSurfaces.Checked = bAllSurfaces
    End Sub

    ''' <summary>
    ''' Opens frmCostData for the chosen surface with the report's cost data and that surface's
    ''' complexity coefficient.
    ''' </summary>
    Private Sub cmdEditCostData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditCostData.Click
        Dim lSurface As Integer = SelectedSurface()

        If Not FillReport() Then Exit Sub
        With mcApplication.Report
            .Complex(lSurface + 1)
            frmCostData.LoadData(.CostData, lSurface, mbShownSI, .msngComplexityCoefficient(lSurface + 1))
        End With
        frmCostData.ShowDialog()
    End Sub
#End Region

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
        'Only the report screen chooses its surfaces
        fraReportNumberOfSurfaces.Visible = (mlCurrentMenuItem = 2)
        fraOutput.Visible = False
        cmdCalculate.Visible = (mlCurrentCategory > 0)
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
                flxInsulationLayers.Item(4, lRow).Value = ConvertValue(flxInsulationLayers.Item(4, lRow), flxInsulationLayers.Item(4, lRow).Value, Function(v) InchesToMM(v), Function(v) MMToInches(v))
            End If
        Next lRow
        flxInsulationLayers.Columns(4).HeaderText = IIf(mbShownSI, "Thickness (mm)", "Thickness (in)")
        'Mono repaints a changed header only when asked
        flxInsulationLayers.Invalidate()

        FillPipeSizes()
    End Sub

    ''' <summary>
    ''' Shows the unit of a box in its label (lbl + the box's name without txt + Units) and, when
    ''' bConvert is set, converts the box's number into the unit system now shown.
    ''' </summary>
    Private Sub ConvertBox(ByVal txtBox As TextBox, ByVal bConvert As Boolean, ByVal sEnglishUnits As String, ByVal sSIUnits As String, ByVal ToSI As Func(Of Single, Single), ByVal ToEnglish As Func(Of Single, Single))
        Dim lblUnits As Control = txtBox.Parent.Controls("lbl" & Mid(txtBox.Name, 4) & "Units")

        lblUnits.Text = IIf(mbShownSI, sSIUnits, sEnglishUnits)
        If bConvert And IsNumeric(txtBox.Text) Then txtBox.Text = ConvertValue(txtBox, txtBox.Text, ToSI, ToEnglish)
    End Sub

    ''' <summary>
    ''' Value converted into the unit system now shown, to six significant digits. The holder's Tag
    ''' keeps the text before and after, so that an unchanged value converted back shows its text
    ''' as it was.
    ''' </summary>
    Private Function ConvertValue(ByVal oHolder As Object, ByVal Value As String, ByVal ToSI As Func(Of Single, Single), ByVal ToEnglish As Func(Of Single, Single)) As String
        If oHolder.Tag IsNot Nothing AndAlso oHolder.Tag(1) = Value Then
            ConvertValue = oHolder.Tag(0)
        ElseIf mbShownSI Then
            ConvertValue = ToSI(Value).ToString("G6")
        Else
            ConvertValue = ToEnglish(Value).ToString("G6")
        End If
        oHolder.Tag = New String() {Value, ConvertValue}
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

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        If dlgOpenJob.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        mcApplication.JobPath = dlgOpenJob.FileName
        mcApplication.OpenJob()
        ShowScreen()
    End Sub

    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
        If dlgSaveJob.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        mcApplication.JobPath = dlgSaveJob.FileName
        mcApplication.SaveJob()
    End Sub

    Private Sub mnuFileImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileImport.Click
        frmExcelControl.Show()
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub
End Class
