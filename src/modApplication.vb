''' <summary>
''' Holds a single shared CApplication instance and helper routines that forms call. ControlOrder
''' turns a control's Name into a fixed Short rank, and returns 0 for any name it does not list or
''' when an error is raised, so callers can treat 0 as no rank. Highlight sets up an error handler
''' and returns without touching the control. The only state is the mcApplication field, created by
''' As New when the module is first used and visible to every caller.
''' </summary>
Module modApplication
    'About modApplication
    'Description:
    'This module is intended to be used as an interface between all forms and the outside world
    'Date Modified 12/03/06
    'Date Created 12/03/06

    Public mcApplication As New CApplication

#Region "Form Subs"
    ''' <summary>
    ''' Takes the control ByRef but neither reads nor reassigns it; the body only arms the error
    ''' handler before leaving, so calling it has no visible effect on the control.
    ''' </summary>
    Public Sub Highlight(ByRef txtbox As System.Windows.Forms.Control)
        'About Highlight
        'Input: a textbox, Output: none
        'Description: This sub takes a pointer to the specified textbox and selects all its text
        'Date Modified 12/03/06
        'Date Created 12/03/06

        'Start The Error Handler
        On Error GoTo Error_Handler

        ' Exit Sub keeps normal flow from falling through into the Error_Handler label below.
        Exit Sub

' Any runtime error jumps here and the sub ends quietly, so no exception reaches the calling form.
Error_Handler:

    End Sub
#End Region

#Region "Utility Functions"

    ''' <summary>
    ''' Looks up the control by its Name only, so two controls with the same name on different forms
    ''' get the same rank.
    ''' </summary>
    Public Function ControlOrder(ByRef ctrlControl As System.Windows.Forms.Control) As Short
        'Name: ControlOrder
        'Inputs: control
        'Returns: control order

        'Turn Error Handler On
        On Error GoTo Error_Handler

        'Variable Declaration
        Dim nControlOrder As Short
        Dim strControlName As String

        ' A Nothing control raises an error here, which On Error sends to the handler, giving 0.
        strControlName = ctrlControl.Name

        ' Ranks rise with list order but skip values, for example 13 to 16, 29 to 40 and 67 to 73,
        ' so the numbers are orderings rather than consecutive positions. A name absent from every
        ' Case leaves nControlOrder at its default 0.
        Select Case strControlName
            Case "txtItemID"
                nControlOrder = 1
            Case "txtItemDescription"
                nControlOrder = 2
            Case "txtJobName"
                nControlOrder = 3
            Case "txtReportName"
                nControlOrder = 4
            Case "txtDate"
                nControlOrder = 5
            Case "txtProjectNumber"
                nControlOrder = 6
            Case "txtSystem"
                nControlOrder = 7
            Case "txtLocation"
                nControlOrder = 8
            Case "txtEngineer"
                nControlOrder = 9
            Case "txtContact"
                nControlOrder = 10
            Case "txtPhone"
                nControlOrder = 11
            Case "fraHotCold"
                nControlOrder = 12
            Case "fraNewRetrofit"
                nControlOrder = 13
            Case "cboEconomicsSurfaceGeometries"
                nControlOrder = 16
            Case "cboSurfaceGeometries"
                nControlOrder = 17
            Case "cboSystemUnits"
                nControlOrder = 18
            Case "txtEvenIncrement"
                nControlOrder = 19
            Case "cboFuelType"
                nControlOrder = 20
            Case "txtHeatContent"
                nControlOrder = 21
            Case "txtFuelCost"
                nControlOrder = 22
            Case "txtConversionEfficiency"
                nControlOrder = 23
            Case "txtAnnualInflationRate"
                nControlOrder = 24
            Case "cboInsulationThicknessCalculationType"
                nControlOrder = 25
            Case "txtProcessTemp"
                nControlOrder = 26
            Case "txtAmbientTemp"
                nControlOrder = 27
            Case "txtDuctWidth"
                nControlOrder = 29
            Case "txtDuctDepth"
                nControlOrder = 40
            Case "txtWindSpeed"
                nControlOrder = 41
            Case "txtHoursPerYear"
                nControlOrder = 42
            Case "txtHeatFlowLimit"
                nControlOrder = 43
            Case "txtMaxSurfaceTemp"
                nControlOrder = 44
            Case "cboPipeSize"
                nControlOrder = 45
            Case "fraCondensation"
                nControlOrder = 46
            Case "cboReportInstallationComplexity"
                nControlOrder = 50
            Case "txtShortInterestRate"
                nControlOrder = 60
            Case "txtShortTaxRate"
                nControlOrder = 61
            Case "txtPlantDepreciationPeriod"
                nControlOrder = 62
            Case "txtShortInsulationDepreciationPeriod"
                nControlOrder = 63
            Case "txtInvestmentRate"
                nControlOrder = 64
            Case "txtInsulationMaintenancePercent"
                nControlOrder = 65
            Case "txtFuelMaintenancePercent"
                nControlOrder = 66
            Case "txtPaybackReferenceThickness"
                nControlOrder = 67
            Case "txtPipeInsulationPrice"
                nControlOrder = 73
            Case "txtBoardInsulationPrice"
                nControlOrder = 74
            Case "txtLaborRate"
                nControlOrder = 75
            Case "txtLaborProductivityFactor"
                nControlOrder = 76
            Case "fraReportType"
                nControlOrder = 80
            Case "fraReportNumberOfSurfaces"
                nControlOrder = 81
            Case "txtReportStartingTemperature"
                nControlOrder = 82
            Case "txtReportTemperatureIncrement"
                nControlOrder = 83
            Case "txtChillerCondensorFactor"
                nControlOrder = 90
            Case "txtChillerCoefficientOfPerformance"
                nControlOrder = 91
            Case "txtChillerWetBulbTemperature"
                nControlOrder = 92
            Case "txtChillerRelativeHumidity"
                nControlOrder = 93
            Case "txtChillerMakeUpWaterCost"
                nControlOrder = 94
            Case "txtChillerMakeUpWaterInflationRate"
                nControlOrder = 95
            Case "cmdSelectSurfaces"
                nControlOrder = 100
            Case "cmdEditCostData"
                nControlOrder = 101
        End Select
        ' Return leaves before the handler label, so the 0 below is reached only on an error.
        Return nControlOrder

        'Turn On Error Handler
Error_Handler:

        ' The error path gives the same result as an unknown name, so callers cannot tell the two
        ' apart.
        Return 0
    End Function

#End Region

End Module
