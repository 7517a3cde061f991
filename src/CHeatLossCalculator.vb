' Computes the steady heat flow and the layer temperatures through a round pipe or tube, a flat
' surface or a rectangular duct covered by zero or more insulation layers, and separately
' estimates a dew point from ambient temperature and relative humidity. Callers set the
' properties, fill InsulationLayers, then call Solve, which sizes the shared Temp, Cond and
' LayerThick arrays and runs HeatLoss once, or once per duct face. HeatLoss calls Qcalc, which
' loops: Kval updates conductivities from the current temperatures, Hpipe, Vpipe or Flat (each
' through AirProp) give the outer surface coefficient, and the temperature profile is recomputed
' until the outer surface temperature settles. Results come back through UnitHeatFlow and the
' OutsideTemp and Conductivity of the base metal and each layer, while Dp works on its own and
' writes DewPointTemp.
Option Strict Off
Option Explicit On
Friend Class CHeatLossCalculator
	'--- Heat loss calculator
    Private msngHoursPerYear As Single
    Private msngProcessTemp As Single
    Private msngAmbientTemp As Single
    Private msngDewPointTemp As Single
    Private msngRelativeHumidity As Single
    Private msngMaxSurfaceTemp As Single
    Private msngOutsideTemp As Single
    Private msngWindSpeed As Single
    Private msngStartingTemp As Single
    Private msngTempIncrement As Single
    Private msngPipeSize As Single 'For rectangular tubes, this is the CB of the tube
    Private msngDuctDepth As Single 'In
    Private msngDuctWidth As Single 'In
    Private msngWallThickness As Single
	''' <summary>
	''' One-based layers, innermost first; layer k's values sit at index k+1 of Temp, Cond and
	''' LayerThick, because index 1 belongs to the base metal.
	''' </summary>
	Private mcolInsulationLayers As New Collection
	Private mcolNominalThicknesses As New Collection
	Private mcFuelType As CFuel
	Private mcBaseMetal As CBaseMetal
	Private mcJacketMaterial As CJacketMaterial
	Private mcSurfaceGeometry As CSurfaceGeometry
	Private mcReportingUnit As CReportingUnit
	Private mcPipe As CPipe
	Private mcTube As CTube
	Private MaxTempFlag As Boolean
	Private MaxMeanFlag As Boolean
	Private MinMeanFlag As Boolean
	Private msngTemp() As Single
    ''' <summary>
    ''' Shared flag: Dp sets it when its iteration cap is hit, and Qcalc reuses it as its
    ''' keep-iterating flag, so a Qcalc run overwrites whatever Dp left.
    ''' </summary>
    Private Eror As Boolean
	''' <summary>
	''' Temp(0) is the process temperature, Temp(1) the outer face of the base metal and Temp(k+1)
	''' the outer face of layer k; sized by Solve.
	''' </summary>
	Private Temp() As Single
    ''' <summary>
    ''' Layer thicknesses at the same indices as Temp; only the flat geometries (IDs 5 to 11) read
    ''' it.
    ''' </summary>
    Private LayerThick() As Single
    ''' <summary>
    ''' Mean conductivity of each slab over its current temperature span, filled by Kval on every
    ''' Qcalc pass.
    ''' </summary>
    Private Cond() As Single
    Private msngUnitHeatFlow As Single
    Private msngHeatFlowLimit As Single
    ''' <summary>
    ''' A value of -1 makes Qcalc scale round-geometry heat flow by the computed outer radius
    ''' instead of half of this value.
    ''' </summary>
    Private msngInsulationOD As Single
    Private msngCondensationControlThickness As Single
    ''' <summary>
    ''' Value 2 makes duct calculations keep the lowest heat flow and outside temperature, any other
    ''' value the highest; value 3 also stops Solve from splitting ID 8 ducts and makes round
    ''' geometries report the unscaled Q.
    ''' </summary>
    Private mlCalculationType As Integer

    Public Property CondensationControlThickness() As Single
        Get
            CondensationControlThickness = msngCondensationControlThickness
        End Get
        Set(ByVal Value As Single)
            msngCondensationControlThickness = Value
        End Set
    End Property
    Public Property InsulationOD() As Single
        Get
            InsulationOD = msngInsulationOD
        End Get
        Set(ByVal Value As Single)
            msngInsulationOD = Value
        End Set
    End Property
    Public Property NominalThicknesses() As Collection
        Get
            NominalThicknesses = mcolNominalThicknesses
        End Get
        Set(ByVal Value As Collection)
            mcolNominalThicknesses = Value
        End Set
    End Property
	''' <summary>
	''' Returns the live collection, so layers are added by calling Add on it; the calculator never
	''' replaces it.
	''' </summary>
	Public ReadOnly Property InsulationLayers() As Collection
		Get
			InsulationLayers = mcolInsulationLayers
		End Get
	End Property
	Public Property Tube() As CTube
		Get
			Tube = mcTube
		End Get
		Set(ByVal Value As CTube)
			mcTube = Value
		End Set
	End Property
	Public Property Pipe() As CPipe
		Get
			Pipe = mcPipe
		End Get
		Set(ByVal Value As CPipe)
			mcPipe = Value
		End Set
	End Property
	Public Property ReportingUnit() As CReportingUnit
		Get
			ReportingUnit = mcReportingUnit
		End Get
		Set(ByVal Value As CReportingUnit)
			mcReportingUnit = Value
		End Set
	End Property
	Public Property SurfaceGeometry() As CSurfaceGeometry
		Get
			SurfaceGeometry = mcSurfaceGeometry
		End Get
		Set(ByVal Value As CSurfaceGeometry)
			mcSurfaceGeometry = Value
		End Set
	End Property
	Public Property JacketMaterial() As CJacketMaterial
		Get
			JacketMaterial = mcJacketMaterial
		End Get
		Set(ByVal Value As CJacketMaterial)
			mcJacketMaterial = Value
		End Set
	End Property
	Public Property BaseMetal() As CBaseMetal
		Get
			BaseMetal = mcBaseMetal
		End Get
		Set(ByVal Value As CBaseMetal)
			mcBaseMetal = Value
		End Set
	End Property
	Public Property FuelType() As CFuel
		Get
			FuelType = mcFuelType
		End Get
		Set(ByVal Value As CFuel)
			mcFuelType = Value
		End Set
	End Property
    Public Property HeatFlowLimit() As Single
        Get
            HeatFlowLimit = msngHeatFlowLimit
        End Get
        Set(ByVal Value As Single)
            msngHeatFlowLimit = Value
        End Set
    End Property
    ''' <summary>
    ''' Dp raises values below 1 to 1 and stores the raised value here.
    ''' </summary>
    Public Property RelativeHumidity() As Single
        Get
            RelativeHumidity = msngRelativeHumidity
        End Get
        Set(ByVal Value As Single)
            msngRelativeHumidity = Value
        End Set
    End Property
    Public Property PipeSize() As Single
        Get
            'For rectangular tubes, this is the CB of the tube.
            PipeSize = msngPipeSize
        End Get
        Set(ByVal Value As Single)
            msngPipeSize = Value
        End Set
    End Property
    Public Property DuctDepth() As Single
        Get
            DuctDepth = msngDuctDepth
        End Get
        Set(ByVal Value As Single)
            msngDuctDepth = Value
        End Set
    End Property
    Public Property DuctWidth() As Single
        Get
            DuctWidth = msngDuctWidth
        End Get
        Set(ByVal Value As Single)
            msngDuctWidth = Value
        End Set
    End Property
    Public Property CalculationType() As Integer
        Get
            CalculationType = mlCalculationType
        End Get
        Set(ByVal Value As Integer)
            mlCalculationType = Value
        End Set
    End Property
    Public Property TempIncrement() As Single
        Get
            TempIncrement = msngTempIncrement
        End Get
        Set(ByVal Value As Single)
            msngTempIncrement = Value
        End Set
    End Property
    Public Property StartingTemp() As Single
        Get
            StartingTemp = msngStartingTemp
        End Get
        Set(ByVal Value As Single)
            msngStartingTemp = Value
        End Set
    End Property
    Public Property WindSpeed() As Single
        Get
            WindSpeed = msngWindSpeed
        End Get
        Set(ByVal Value As Single)
            msngWindSpeed = Value
        End Set
    End Property
    Public Property MaxSurfaceTemp() As Single
        Get
            MaxSurfaceTemp = msngMaxSurfaceTemp
        End Get
        Set(ByVal Value As Single)
            msngMaxSurfaceTemp = Value
        End Set
    End Property
    Public Property DewPointTemp() As Single
        Get
            DewPointTemp = msngDewPointTemp
        End Get
        Set(ByVal Value As Single)
            msngDewPointTemp = Value
        End Set
    End Property
    ''' <summary>
    ''' Overwritten by Qcalc and, for ducts, by Solve with the combined total of the face passes.
    ''' </summary>
    Public Property UnitHeatFlow() As Single
        Get
            UnitHeatFlow = msngUnitHeatFlow
        End Get
        Set(ByVal Value As Single)
            msngUnitHeatFlow = Value
        End Set
    End Property
    Public Property AmbientTemp() As Single
        Get
            AmbientTemp = msngAmbientTemp
        End Get
        Set(ByVal Value As Single)
            msngAmbientTemp = Value
        End Set
    End Property
    Public Property ProcessTemp() As Single
        Get
            ProcessTemp = msngProcessTemp
        End Get
        Set(ByVal Value As Single)
            msngProcessTemp = Value
        End Set
    End Property
    Public Property HoursPerYear() As Single
        Get
            HoursPerYear = msngHoursPerYear
        End Get
        Set(ByVal Value As Single)
            msngHoursPerYear = Value
        End Set
    End Property
	''' <summary>
	''' Maps a temperature to a ratio that is 1 at T = 32 and smaller above it; for T = 212 the
	''' result is 273.16 / 373.16, about 0.732.
	''' </summary>
	Private Function Theta(ByRef T As Single) As Single
		Theta = 273.16 / ((5.0# * (T - 32.0#)) / 9.0# + 273.16)
	End Function

	'---
	Public Sub Dp()
		' Solves for the dew point with Newton steps on Logp in Theta space: find the Theta whose
		' Logp equals the ambient Logp plus log10 of the humidity fraction.
		Dim Xx, LogpDew, dXx As Single
		Dim Iter As Short
		Dim Lp2, Del As Single
		Dim Err As Single
		Dim Slope As Single
		Xx = Theta(msngAmbientTemp)
		' Keeps Log10 away from zero or negative arguments; the clamped value is written back to
		' the field.
		If msngRelativeHumidity < 1 Then msngRelativeHumidity = 1
		Lp2 = Logp(Xx)
		' At 50 percent humidity the target is the ambient Logp minus about 0.301.
		LogpDew = Lp2 + Log10(msngRelativeHumidity / 100)
		' Starting guess only, a little below ambient; at 50 percent humidity it is 14.5 degrees
		' below.
		msngDewPointTemp = msngAmbientTemp - 29 * (1 - msngRelativeHumidity / 100)
		Xx = Theta(msngDewPointTemp)
		Iter = 0
		Eror = False
		Err = 1
		' Stops when the relative change of Xx falls to 0.00001 or below.
		While (Err > 0.00001)
			Iter = Iter + 1
			Del = Logp(Xx) - LogpDew
			Slope = Dedx(Xx)
			' Newton step: move Xx by the Logp error divided by the slope from Dedx.
			dXx = Xx - Del / Slope
			Err = Math.Abs((dXx - Xx) / dXx)
			Xx = dXx
			' Caps the search at 12 steps; the jump skips the convergence test.
			If Iter > 11 Then GoTo Ge_Iter
		End While
Ge_Iter:
		' Flags 11 or more steps as not converged, yet the last estimate is still converted and
		' stored below.
		If Iter > 10 Then Eror = True
		' Inverts Theta: 2458.44 is 9 times 273.16, so dXx = 1 gives 32 and dXx = 273.16 / 373.16
		' gives 212.
		msngDewPointTemp = 32 + 2458.44 * (1 / dXx - 1) / 5
	End Sub


	'--- Perform heat loss calculations
	Private Sub HeatLoss()
        ' Runs one Qcalc for the current geometry ID and copies the resulting face temperatures
        ' and conductivities onto the base metal and layer objects; Solve must have sized the
        ' arrays first.
        Dim k As Short
		Dim ruFittingRun, pi As Boolean
		Dim isize As Integer
		MaxTempFlag = False
		MaxMeanFlag = False
		MinMeanFlag = False
		pi = msngProcessTemp > msngAmbientTemp
		If pi Then ruFittingRun = True Else ruFittingRun = False

        If mcSurfaceGeometry.ID < 3 Then
            If ruFittingRun Then
            Else
            End If
        Else
        End If
        If mcolInsulationLayers.Count = 0 Then isize = 1
        ' Qcalc fills Temp, Cond and msngUnitHeatFlow from the current property values.
        Qcalc()
        If Eror Then
        Else
            ' Layer k takes index k+1 because index 1 is the base metal's outer face.
            mcBaseMetal.OutsideTemp = Temp(1)
			For k = 1 To mcolInsulationLayers.Count
				mcolInsulationLayers.Item(k).OutsideTemp = Temp(k + 1)
				mcolInsulationLayers.Item(k).Conductivity = Cond(k + 1)
			Next
        End If
    End Sub



	'--- Perform temperature calculations
    Public Sub Qcalc()
        ' Iterates toward a consistent outer surface temperature TA: each pass rebuilds
        ' conductivities and the surface coefficient at the current temperatures, sums the series
        ' resistances, sets the heat flow Q and recomputes every face temperature from it.
        Dim Iflag As Short
        Dim Q, QD, QF, UH, DTlast As Single
        Dim Ta1 As Single
        Dim R(11) As Single
        Dim TT, Emitt As Single
        Dim L, Lnn As Short
        Dim Nlayer As Integer
        Dim PhI1 As Single
        Dim Tip(11), Rx(11) As Single
        Dim RSum, SQ, DQDT As Single
        Dim QH(3) As Single
        Dim T1, SumR, TS, TA, V1, YR, DT1 As Single
        Dim V2 As Single
        Eror = False

        ' Counts the base metal as slab 1, so Nlayer is the index of the outermost face in Temp
        ' and Rx.
        If mcolInsulationLayers.Count < 1 Then
            Nlayer = 1
        Else
            Nlayer = mcolInsulationLayers.Count + 1
        End If

        Select Case mcSurfaceGeometry.ID
            ' Flat shapes: slab 1 is a fixed 0.25 thick wall and Rx holds each slab's thickness
            ' instead of a radius.
            Case 5 To 11
                Rx(1) = 0.25
                R(1) = 0.25
                For L = 2 To Nlayer
                    Rx(L) = LayerThick(L)
                Next L
                Rx(0) = 0.0#
            Case 1 To 4
                If Not mcPipe Is Nothing Then
                    ' Round shapes: Rx holds radii, Rx(0) the inner bore and Rx(1) the pipe's
                    ' outside; a 4.5 size with a 0.237 wall gives Rx(1) = 2.25 and Rx(0) = 2.013,
                    ' and a 1 thick layer then makes Rx(2) = 3.25.
                    Rx(1) = mcPipe.ActualPipeSizeInches / 2
                    Rx(0) = Rx(1) - mcPipe.WallThicknessInches
                    R(1) = mcPipe.WallThicknessInches
                Else
                    Rx(1) = mcTube.ActualTubeSizeInches / 2
                    Rx(0) = Rx(1) - mcTube.WallThicknessInches
                    R(1) = mcTube.WallThicknessInches
                End If
                For L = 1 To mcolInsulationLayers.Count
					R(L + 1) = mcolInsulationLayers.Item(L).Thickness
					Rx(L + 1) = Rx(L) + R(L + 1)
				Next L
		End Select
		' Starting profile splits the total drop in proportion to R; with process 300, ambient 70,
		' R(1) = 0.237 and R(2) = 1, Temp(1) is about 255.9 and Temp(2) is 70.
		Temp(0) = msngProcessTemp
		' Initial guess for the outer surface temperature used in the surface coefficient.
		TA = msngAmbientTemp + 20
		TT = msngProcessTemp - msngAmbientTemp
		SumR = 0
		Lnn = 0
		For L = 1 To Nlayer
			SumR = SumR + R(L)
		Next L
		For L = 1 To Nlayer
			Temp(L) = Temp(L - 1) - R(L) / SumR * TT
		Next L
		' Eror is only the loop condition here; it is cleared below once TA has settled.
		Eror = True
		While (Eror)
			RSum = 0
			Lnn = Lnn + 1
			' Conductivities use the temperature profile from the previous pass, or the starting
			' profile on the first.
			Kval()
			Ta1 = 10.0#
			TS = TA
			T1 = msngAmbientTemp
			V1 = msngWindSpeed * 5280
			' A bare surface radiates with the base metal's emittance, an insulated one with the
			' jacket's.
			If Nlayer = 1 Then
				Emitt = mcBaseMetal.Emittance
			Else
				Emitt = mcJacketMaterial.Emittance
			End If


            Select Case mcSurfaceGeometry.ID
                Case 1, 3 'Insulated and Uninsulated pipe
                    ' Characteristic length is the outer diameter, Rx(Nlayer) * 2, divided by 12.
                    Ta1 = (Rx(Nlayer) * 2) / 12.0#
                    Hpipe(TS, T1, Ta1, V1, Emitt, V2)
                Case 2, 4 'Insulated and Uninsulated tube
                    ' Tubes keep Ta1 = 10 as the length for the natural term and pass the scaled
                    ' outer diameter for the forced term.
                    Vpipe(TS, T1, Ta1, V1, Emitt, V2, (Rx(Nlayer) * 2) / 12)
                Case 5, 10, 11        'Insulated floor and uninsulated dish-up
                    PhI1 = 90.0#
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, V2)
                Case 6    'Insulated walls
                    PhI1 = 0.0#
                    Iflag = 1
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, V2)
                Case 7    'Dished-up surface
                    PhI1 = 0.0#
                    Iflag = 2
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, V2)
                Case 8    'Uninsulated rectangular duct
                    ' Three coefficients for the duct faces: QF with Phi 90, UH with Phi 0 and
                    ' Iflag 1, QD with Phi 0 and Iflag 2.
                    PhI1 = 90.0#
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, QF)
                    PhI1 = 0.0#
                    Iflag = 1
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, UH)
                    PhI1 = 0.0#
                    Iflag = 2
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, QD)
                Case 9    'Insulated rectangular with round corners
                    PhI1 = 90.0#
                    Flat(TS, T1, PhI1, Ta1, Iflag, V1, Emitt, QF)
            End Select
            For L = 1 To Nlayer
                YR = Rx(L)
                ' Round shapes use the log resistance referenced to the outer radius; Rx(2) = 3.25
                ' over Rx(1) = 2.25 gives 3.25 * ln(1.444), about 1.195, before dividing by Cond.
                If mcSurfaceGeometry.ID < 5 Then YR = Rx(Nlayer) * Math.Log(Rx(L) / Rx(L - 1))
                Tip(L) = YR / Cond(L)
                RSum = RSum + Tip(L)
            Next L
            Select Case mcSurfaceGeometry.ID
                Case 9
                    SQ = RSum + 1 / QF
                    Q = TT / SQ
                Case 8
                    SQ = RSum + 1 / UH
                    QH(1) = TT / SQ
                    Q = QH(1)
                    SQ = RSum + 1 / QF
                    QH(2) = TT / SQ
                    SQ = RSum + 1 / QD
                    QH(3) = TT / SQ
                Case Else
                    ' Series sum of the slab resistances and the surface film 1/V2; Q is the
                    ' overall difference TT divided by it.
                    SQ = RSum + 1 / V2
                    Q = TT / SQ
            End Select


            If mcSurfaceGeometry.ID = 8 Then
                ' ID 8 reaches this branch from Solve only when CalculationType is 3; the chosen
                ' face flow sets the temperature profile.
                If mlCalculationType = 2 Then
                    'Calculating Condensation Control Thicks, use the most conservative Q
                    DQDT = QH(1)
                    If QH(2) < DQDT Then DQDT = QH(2)
                    If QH(3) < DQDT Then DQDT = QH(3)
                Else
                    'Calculating Heat Loss, use the most conservative Q
                    DQDT = QH(1)
                    If QH(2) > DQDT Then DQDT = QH(2)
                    If QH(3) > DQDT Then DQDT = QH(3)
                End If
                For L = 1 To Nlayer
                    Temp(L) = Temp(L - 1) - DQDT * Tip(L)
                Next
            Else
                ' Steps down from the process side, so Temp(Nlayer) becomes the new surface
                ' temperature.
                For L = 1 To Nlayer
                    Temp(L) = Temp(L - 1) - Q * Tip(L)
                Next
            End If
            Eror = False
            ' Converged when the surface temperature moved less than 0.001 since the last pass;
            ' otherwise the new value feeds the next pass.
            DT1 = Math.Abs(TA - Temp(Nlayer))
            If DT1 >= 0.001 Then
                TA = Temp(Nlayer)
                Eror = True
            End If
            ' After 100 passes the loop also ends once TA moves further from ambient than on the
            ' previous pass, which stops a run that does not settle.
            If (Lnn < 100) Then
                DTlast = TA
            Else
                If (TA > msngAmbientTemp And TA > DTlast) Then
                    Eror = False
                ElseIf (TA < msngAmbientTemp And TA < DTlast) Then
                    Eror = False
                Else
                    DTlast = TA
                End If
            End If
        End While

        Select Case mcSurfaceGeometry.ID
            Case 1 To 4
                ' Otherwise Q is scaled by 0.523598333 times an outer radius; Rx(Nlayer) = 3.25
                ' gives a factor of about 1.702.
                If mlCalculationType = 3 Then
                    msngUnitHeatFlow = Q
                Else
                    If Not msngInsulationOD = -1 Then
                        msngUnitHeatFlow = Q * 0.523598333 * msngInsulationOD / 2
                    Else
                        msngUnitHeatFlow = Q * 0.523598333 * Rx(Nlayer)
                    End If
                End If
            Case 5, 6, 7, 10, 11
                msngUnitHeatFlow = Q
            Case 8
                ' Face flows are weighted by their widths divided by 12, the depth counted twice
                ' for the two sides.
                msngUnitHeatFlow = msngDuctWidth / 12 * QH(1) + 2 * msngDuctDepth / 12 * QH(2) + msngDuctWidth / 12 * QH(3)
            Case 9
                ' One coefficient for all faces, scaled by the perimeter divided by 12.
                msngUnitHeatFlow = (2 * msngDuctWidth + 2 * msngDuctDepth) / 12 * Q
        End Select
    End Sub


    '--- Perform K calculations
    Private Sub Kval()
        ' Fills Cond(1) for the base metal and Cond(L) for each insulation layer from the
        ' temperatures at the two faces of that slab.
        Dim TBAR, DX, E, B As Single
        Dim J As Short
        Dim L As Short
        For L = 1 To mcolInsulationLayers.Count + 1 Step 1
            If L = 1 Then
                'Calc the conductivity of the base metal
                TBAR = (Temp(L) + Temp(L - 1)) / 2.0#
                ' A nonzero Conductivity on the base metal overrides the temperature-dependent
                ' fit.
                If Not mcBaseMetal.Conductivity = 0 Then
                    Cond(1) = mcBaseMetal.Conductivity
                Else
                    Select Case mcBaseMetal.ID
                        Case 1
                            'Carbon steel
                            Cond(1) = 458.46 - 0.1926 * TBAR - 0.00001 * TBAR ^ 2 + 0.00000002 * TBAR ^ 3
                        Case 2
                            'Stainless steel
                            Cond(1) = 87.534F + 0.0689 * TBAR - 0.00001 * TBAR ^ 2 + 0.000000002 * TBAR ^ 3
                        Case 3
                            'Aluminum
                            Cond(1) = 2700.0#
                        Case Else
                            'Other
                            Cond(1) = 1.02
                    End Select
                End If

            Else
                J = 1
                Select Case J
                    Case 1    'Calc cond for a mineral fiber type Insulation
                        ' Layers defined by temperature points refit their A, B and C on every
                        ' pass before they are read.
                        If mcolInsulationLayers.Item(L - 1).TemperaturePoints.Count > 0 Then
                            mcolInsulationLayers.Item(L - 1).CalculateQuadratic()
                        End If
                        TBAR = (Temp(L) + Temp(L - 1)) / 2.0#
                        DX = Temp(L) - Temp(L - 1)
                        ' Equal face temperatures give DX = 1 instead of a divide by zero; the
                        ' cubic difference is then zero, so the C term drops out.
                        If DX = 0 Then DX = 1
                        ' Average of A + B*T + C*T^2 over the slab's span: the linear part
                        ' averages to B*TBAR and the square part integrates to C*(T2^3 - T1^3)/3
                        ' over DX.
                        Cond(L) = CSng(mcolInsulationLayers.Item(L - 1).A + mcolInsulationLayers.Item(L - 1).B * TBAR + mcolInsulationLayers.Item(L - 1).C * (Temp(L) ^ 3 - Temp(L - 1) ^ 3) / 3 / DX)
                    Case 2
                        Cond(L) = (Math.Exp(E + B * Temp(L + 1)) - Math.Exp(E + B * Temp(L))) / B / (Temp(L + 1) - Temp(L))
                    Case 3
                    Case 4    'Cond for air
                        Dim TH, TC As Single
                        TH = Temp(L) + 459.67
                        TC = Temp(L + 1) + 459.67
                        DX = TC - TH
                        If DX = 0 Then DX = 1
                        E = 0.007685
                        B = 0.000000000301
                        If DX = 0 Then DX = 1
                        Cond(L) = 2 * E * (TC ^ (3.0# / 2.0#) - TH ^ (3.0# / 2.0#)) / 3.0# + B * (TC ^ 4 - TH ^ 4) / 4.0# / DX
                End Select
            End If
        Next L
    End Sub


    Public Sub Solve()
        Dim Qt As Single
        ' Arrays reach index Count+1 for the outermost layer; Temp has one spare slot, and index 0
        ' of LayerThick and Cond stays unused.
        ReDim LayerThick(mcolInsulationLayers.Count + 1)
        ReDim Cond(mcolInsulationLayers.Count + 1)
        ReDim Temp(mcolInsulationLayers.Count + 2)
        Dim i As Integer
        For i = 1 To mcolInsulationLayers.Count
            LayerThick(i + 1) = mcolInsulationLayers.Item(i).Thickness
        Next

        ' The duct is solved as three separate flat passes by rewriting the shared geometry ID,
        ' and the ID is restored afterwards.
        If mcSurfaceGeometry.ID = 8 And Me.CalculationType <> 3 Then
            'Uninsulated rectangular duct
            Dim TempOutsideTemp As Single
            'Calc bottom
            mcSurfaceGeometry.ID = 5
            ' Each pass reruns HeatLoss, which overwrites msngUnitHeatFlow and the layer
            ' temperatures, so each result is weighted into Qt before the next pass starts.
            HeatLoss()
            Qt = 2 * msngDuctDepth / 12 * msngUnitHeatFlow
            'Calc first side
            If mcolInsulationLayers.Count > 0 Then TempOutsideTemp = CSng(mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp)
            mcSurfaceGeometry.ID = 6
            HeatLoss()
            Qt = Qt + msngDuctWidth / 12 * msngUnitHeatFlow
            'Calc top
            If mcolInsulationLayers.Count > 0 Then
                If mlCalculationType = 2 Then
                    ' The comparison keeps the lowest outer-layer temperature across the passes
                    ' for CalculationType 2 and the highest otherwise.
                    If TempOutsideTemp > mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp Then
                        TempOutsideTemp = mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp
                    End If
                Else
                    If TempOutsideTemp < mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp Then
                        TempOutsideTemp = mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp
                    End If
                End If
            End If
            mcSurfaceGeometry.ID = 7
            HeatLoss()
            Qt = Qt + msngDuctWidth / 12 * msngUnitHeatFlow
            'Calc second side
            If mcolInsulationLayers.Count > 0 Then
                If mlCalculationType = 2 Then
                    If TempOutsideTemp > mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp Then
                        TempOutsideTemp = mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp
                    End If
                Else
                    If TempOutsideTemp < mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp Then
                        TempOutsideTemp = mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp
                    End If
                End If
                ' The outer layer then reports that extreme value and not the result of the last
                ' pass alone.
                mcolInsulationLayers.Item(mcolInsulationLayers.Count).OutsideTemp = TempOutsideTemp
            End If
            msngUnitHeatFlow = Qt
            ' Puts back the ID that was rewritten for the face passes.
            mcSurfaceGeometry.ID = 8
        ElseIf mcSurfaceGeometry.ID = 9 Then
            'Insulated rectangular duct
            mcSurfaceGeometry.ID = 5
            HeatLoss()
            ' A single Phi 90 pass is scaled by the perimeter; depth 24 and width 36 give (48 +
            ' 72) / 12 = 10 times the unit flow.
            msngUnitHeatFlow = 2 * msngDuctDepth / 12 * msngUnitHeatFlow + 2 * msngDuctWidth / 12 * msngUnitHeatFlow
            mcSurfaceGeometry.ID = 9
        Else
            HeatLoss()
        End If

	End Sub
	'--- Non-Insulated Horizontal Pipe/Flat Plate.
    Public Sub Hpipe(ByRef TS As Single, ByRef Ta As Single, ByRef Al As Single, ByRef V As Single, ByRef Emitt As Single, ByRef Htot As Single)
        ' Returns Htot, the film coefficient of a horizontal round surface: a natural-convection
        ' term from the Rayleigh number and a forced term from wind speed and length, combined and
        ' then added to a radiation term.
        Dim H8 As Single
        Dim Hnfhc, Hnflc As Single
        Dim TSS, TAA, dt As Single
        Dim CK, CM, PR, BTTA, RR, CN, CL, RA, gnfhc, RAHP, Hr As Single
        Dim TS1, T11 As Single
        dt = TS - Ta
        TSS = (TS + Ta) / 2
        TAA = TSS
        ' Air properties at the mean of surface and air temperature, passed as Tk after adding
        ' 459.67 and dividing by 1.8.
        AirProp(CK, CM, PR, BTTA, dt, RR, CN, CL, (TSS + 459.67) / 1.8, TAA, RA, Al)
        gnfhc = (1 + (0.559 / PR) ^ (9 / 16)) ^ (8.0F / 27)
        Hnfhc = 0.6 + 0.387 * RA ^ (1.0F / 6) / gnfhc
        Hnfhc = Hnfhc * Hnfhc
        Hnfhc = Hnfhc - 0.3
        ' Forced-flow group from speed times length over kinematic viscosity; zero wind makes the
        ' forced term zero.
        RAHP = V * Al / CN
        Hnflc = 0.62 * Math.Sqrt(RAHP) * PR ^ (1.0F / 3)
        gnfhc = (1 + (RAHP / 282000) ^ (5 / 8)) ^ (4.0F / 5)
        Hnflc = Hnflc * gnfhc
        gnfhc = (1 + (0.4 / PR) ^ (2.0F / 3)) ^ (1 / 4)
        Hnflc = 0.3 + Hnflc / gnfhc
        Hnflc = Hnflc - 0.3
        ' Fourth-power blend of the two terms plus 0.3, turned into a coefficient by multiplying
        ' by conductivity CK and dividing by length Al.
        H8 = ((Hnfhc ^ 4 + Hnflc ^ 4) ^ (1 / 4) + 0.3) * CK / Al
        TS1 = (TS + 459.67) / 100
        T11 = (Ta + 459.67) / 100
        ' Radiation term grows with emittance and with the cube of the absolute temperatures; both
        ' are shifted by 459.67 and divided by 100 to keep the powers small.
        Hr = Emitt * 0.001714 * (TS1 * TS1 + T11 * T11) * (TS1 + T11)
        Htot = H8 + Hr
        Exit Sub

	End Sub




	'--- Uninsulated Verticle Pipe/Flat Plate.
    Public Sub Vpipe(ByRef TS As Single, ByRef Ta As Single, ByRef Al As Single, ByRef V As Single, ByRef Emitt As Single, ByRef Htot As Single, ByRef Diameter As Single)
        ' Vertical form of Hpipe: the natural term uses height Al and the forced term uses
        ' Diameter, each turned into a coefficient before a cube-root blend.
        Dim H8 As Single
        Dim Hnfhc, Hnflc As Single
        Dim TSS, TAA, dt As Single
        Dim CK, CM, PR, BTTA, RR, CN, CL, RA, gnfhc, RAHP, Hr As Single
        Dim TS1, T11 As Single
        dt = TS - Ta
        TSS = (TS + Ta) / 2
        TAA = TSS
        AirProp(CK, CM, PR, BTTA, dt, RR, CN, CL, (TSS + 459.67) / 1.8, TAA, RA, Al)
        Hnfhc = 0.387 * RA ^ (1.0F / 6)
        gnfhc = (1 + (0.492 / PR) ^ (9 / 16)) ^ (8.0F / 27)
        Hnfhc = (0.825 + Hnfhc / gnfhc) ^ 2
        RAHP = V * Diameter / CN
        Hnflc = 0.62 * Math.Sqrt(RAHP) * PR ^ (1 / 3)
        gnfhc = (1 + (RAHP / 282000) ^ (5 / 8)) ^ (4 / 5)
        Hnflc = Hnflc * gnfhc
        gnfhc = (1 + (0.4 / PR) ^ (2 / 3)) ^ (1 / 4)
        Hnflc = 0.3 + Hnflc / gnfhc
        Hnflc = Hnflc - 0.3
        ' Unlike Hpipe, the blend here is cubic and each term carries its own length.
        H8 = ((Hnfhc * CK / Al) ^ 3 + (Hnflc * CK / Diameter) ^ 3) ^ (1 / 3)
        TS1 = (TS + 459.67) / 100
        T11 = (Ta + 459.67) / 100
        Hr = Emitt * 0.001714 * (TS1 * TS1 + T11 * T11) * (TS1 + T11)
        Htot = H8 + Hr
        Exit Sub

    End Sub



	'--- Flat Plate
    Public Sub Flat(ByRef TS As Single, ByRef Ta As Single, ByRef Phi As Single, ByRef Al As Single, ByRef Iflag As Short, ByRef V As Single, ByRef Emiss As Single, ByRef Htot As Single)
        ' Returns Htot for a plane surface at angle Phi; Phi below 1 in size selects the
        ' horizontal relations, where Iflag 2 and the sign of Dt decide whether the faster or
        ' slower relation applies.
        Dim TSS, TAA, Dt As Single
        Dim H8, Hnfhc, Yhp, RR, Hr, TS1, T11 As Single
        Dim CK, CM, PR, BTTA, RA, CN, CL, Vl, C, E As Single
		Dt = TS - Ta
		TSS = (TS + Ta) / 2
		TAA = TSS
		AirProp(CK, CM, PR, BTTA, Dt, RR, CN, CL, (TSS + 459.67) / 1.8, TAA, RA, Al)
        ' Only Phi 0 cases from Qcalc come here; Phi 90 always takes the vertical branch.
        If Math.Abs(Phi) < 1.0# Then
            If Iflag = 2 Then
                'Inclined surface
                If Dt > 0# Then
                    'TSS must be higher
                    Hnfhc = 0.27 * RA ^ (1 / 4)
                Else
                    'TSS must be lower
                    If RA < 10000000 Then
                        Hnfhc = 0.54 * RA ^ (1 / 4)
                    Else
                        Hnfhc = 0.15 * RA ^ (1.0F / 3)
                    End If
                End If
            Else
                If Dt > 0# Then
                    If RA < 10000000 Then
                        'TSS must be higher
                        Hnfhc = 0.54 * RA ^ (1 / 4)
                    Else
                        Hnfhc = 0.15 * RA ^ (1.0F / 3)
                    End If
                Else
                    Hnfhc = 0.27 * RA ^ (1 / 4)
                End If
            End If
        Else
            ' Below a Rayleigh number of 1e9 this relation is used; RA = 1e8 gives C = 0.67 * 100
            ' = 67.
            If RA < 1000000000.0# Then
                C = 0.67 * RA ^ (1 / 4)
                E = (1 + (0.492 / PR) ^ (9 / 16)) ^ (4 / 9)
                Hnfhc = 0.68 + C / E
            Else
                'Vertical surface turbulent flow
                C = 0.387 * RA ^ (1 / 6)
                E = (1 + (0.492 / PR) ^ (9 / 16)) ^ (8 / 27)
                Hnfhc = (0.825 + C / E) ^ 2
            End If
        End If
        RR = V * Al / CN
        ' The forced term switches relation at 500000; zero or negative RR, as with no wind,
        ' leaves only natural convection.
        If RR > 0.0# Then
            If RR < 500000.0# Then
                'Laminar flow
                C = 0.6774 * Math.Sqrt(RR) * PR ^ (1 / 3)
                E = (1 + (0.0468 / PR) ^ (2 / 3)) ^ (1 / 4)
                Yhp = C / E
            Else
                Yhp = (PR) ^ (1 / 3) * (0.037 * RR ^ 0.8 - 871)
            End If
        Else
            Yhp = 0
        End If
        ' Exponent 3.5 blends the terms for horizontal cases and 3 for vertical ones.
        If Phi < 1.0# Then
            Vl = 3.5
        Else
            Vl = 3
        End If
        H8 = ((Hnfhc ^ Vl + Yhp ^ Vl) ^ (1 / Vl)) * CK / Al
        TS1 = (TS + 459.67) / 100
        T11 = (Ta + 459.67) / 100
        Hr = Emiss * 0.001714 * (TS1 * TS1 + T11 * T11) * (TS1 + T11)
		Htot = H8 + Hr
	End Sub


	'---
	Public Sub AirProp(ByRef K As Single, ByRef Mu As Single, ByRef Pr As Single, ByRef Beta As Single, ByRef Dt As Single, ByRef Rho As Single, ByRef Nu As Single, ByRef Cp As Single, ByRef Tk As Single, ByRef Tf1 As Single, ByRef Ra As Single, ByRef Al As Single)
		' Outputs air properties through its ByRef arguments: K, Mu and Rho come from Tk, while
		' Pr, Cp and Beta come from the film temperature Tf1.
		K = 0.000006325 * Math.Sqrt(Tk) / (1.0# + 245.4 * 10 ^ (-12 / Tk) / Tk) * 241.77
		Mu = 145.8 * Tk * Math.Sqrt(Tk) / (Tk + 110.4) * 0.00002419
		Pr = ((-0.000000000056617 * Tf1 + 0.00000018106) * Tf1 - 0.00015349) * Tf1 + 0.7189
		Beta = 1.0# / (Tf1 + 459.67)
		Rho = 22.0493 / Tk
		Nu = Mu / Rho
        Cp = ((-0.000000000016088 * Tf1 + 0.000000040489) * Tf1 - 0.0000012477) * Tf1 + 0.24008
        ' Uses the absolute temperature difference, so heating and cooling give the same Ra and a
        ' zero difference gives Ra = 0.
        Ra = 416975000.0# * Beta * Rho * Cp * Math.Abs(Dt) * Al ^ 3 / Nu / K
        Exit Sub

    End Sub



	'--- Log Functions
    Public Function Logp(ByRef Xx As Single) As Single
		' Smooth function of the Theta ratio that Dp matches against a humidity-adjusted target.
		Logp = 10.79574 * (1.0# - Xx) + 5.028 * Log10(Xx) + 0.000150475 * (1.0# - 10.0# ^ (-8.29692 * (1.0# / Xx - 1.0#))) + 0.00042873 * (10 ^ (4.76955 * (1.0# - Xx)) - 1.0#) + 0.78614
    End Function
    Public Function Log10(ByRef Xx As Single) As Single
        ' Base-10 logarithm from natural logarithms; a zero argument gives negative infinity and a
        ' negative one gives NaN.
        Log10 = Math.Log(Xx) / Math.Log(10.0#)
    End Function
    Private Function Dedx(ByRef Xx As Single) As Single
        ' Slope used by Dp's Newton step; a value near zero would make the step very large.
        Dedx = -10.79586 + 2.1836188058 / Xx + 0.0012484375524 * 10 ^ (-8.29692 * (1.0# / Xx - 1.0#)) / Xx ^ 2 - 0.0020448491715 * 10 ^ (4.76955 * (1.0# - Xx))
    End Function
End Class
