' Converts values between imperial and SI units and rounds or formats numbers for display. Each
' conversion pair applies the same factors in opposite directions, so a round trip returns the
' input up to Single precision. The Object and String versions check IsNumeric first and return 0
' when the input is not numeric; the Single conductivity pair has no check. VB.Format comes
' through the VB alias, and Sign and Abs in Round2 come from the System.Math import.
Imports VB = Microsoft.VisualBasic
Imports System.Math

Module modConversion
    'About ConversionFunctions
    'Description: Unit conversion functions
    'Revision History
    '   05/04/09 New Created (Moved from modMath)

#Region "Imperial <> SI Conversions"

    ''' <summary>
    ''' Keeps four significant figures for values from 1 up to 1,000,000, and rounds to the nearest
    ''' 10,000 at 1,000,000 and above. Value is ByRef and is overwritten, so the caller's variable
    ''' changes too.
    ''' </summary>
    Public Function Round2(ByRef Value As Single) As Single
        Dim sngStep As Single

        ' Values below 1, including zero and all negatives, skip rounding and come back unchanged.
        If Value < 1 Then GoTo cleanup

        Select Case Value
            Case Is < 10
                sngStep = 0.001
            Case Is < 100
                sngStep = 0.01
            Case Is < 1000
                sngStep = 0.1
            Case Is < 10000
                sngStep = 1
            Case Is < 100000
                sngStep = 10
            Case Is < 1000000
                sngStep = 100
            Case Is < 100000000
                sngStep = 10000
            Case Else
                sngStep = 10000
        End Select

        ' Adding 0.5 before Int rounds halves up: 1234.5 has step 1 and Int(1235.0) gives 1235;
        ' 56789 has step 10, Int(5678.9 + 0.5) = 5679, times 10 gives 56790.
        Value = Sign(Value) * Int(Abs(Value) / sngStep + 0.5) * sngStep

cleanup:
        Round2 = Value

    End Function

    ''' <summary>
    ''' Formats with two decimal places, for example 7 becomes "7.00"; ByVal leaves the caller's
    ''' value untouched.
    ''' </summary>
    Public Function RoundDollars(ByVal Value As Single) As String

        RoundDollars = VB.Format(Value, "0.00")

    End Function
    ''' <summary>
    ''' Late-bound multiplication converts numeric strings too, so "10" gives about 0.2832;
    ''' non-numeric input leaves the result at 0.
    ''' </summary>
    Public Function cufttom3(ByRef cuft As Object) As Single

        If IsNumeric(cuft) Then cufttom3 = cuft * 0.02831685

    End Function

    Public Function m3tocuft(ByRef m3 As Object) As Single

        If IsNumeric(m3) Then m3tocuft = m3 / 0.02831685

    End Function

    Public Function BTUtoJ(ByRef BTU As Object) As Single

        If IsNumeric(BTU) Then BTUtoJ = BTU * 1055.87

    End Function

    Public Function JtoBTU(ByRef Joule As Object) As Single

        If IsNumeric(Joule) Then JtoBTU = Joule / 1055.87

    End Function

    Public Function TonToTonne(ByRef Ton As Object) As Single

        If IsNumeric(Ton) Then TonToTonne = Ton * 0.90718

    End Function

    Public Function TonneToTon(ByRef Tonne As Object) As Single

        If IsNumeric(Tonne) Then TonneToTon = Tonne / 0.90718

    End Function

    Public Function FToC(ByRef TemperatureF As Object) As Single

        ' Unlike CToF, converts explicitly to Single before subtracting: 212 gives (212 - 32) /
        ' 1.8 = 100.
        If IsNumeric(TemperatureF) Then FToC = (CType(TemperatureF, Single) - 32) / 1.8

    End Function

    Public Function CToF(ByRef TemperatureC As Object) As Single

        If IsNumeric(TemperatureC) Then CToF = TemperatureC * 1.8 + 32

    End Function

    Public Function WindSpeedToSI(ByRef ImperialWindSpeed As Object) As Single

        If IsNumeric(ImperialWindSpeed) Then WindSpeedToSI = ImperialWindSpeed * 0.447028

    End Function

    Public Function WindSpeedToImperial(ByRef SIWindSpeed As Object) As Single

        If IsNumeric(SIWindSpeed) Then WindSpeedToImperial = SIWindSpeed / 0.447028

    End Function

    Public Function HeatFlowToSILinear(ByRef ImperialHeatFlow As Object) As Single

        If IsNumeric(ImperialHeatFlow) Then HeatFlowToSILinear = ImperialHeatFlow * 0.9614

    End Function

    Public Function HeatFlowToImperialLinear(ByRef SIHeatFlow As Object) As Single

        If IsNumeric(SIHeatFlow) Then HeatFlowToImperialLinear = SIHeatFlow / 0.9614

    End Function

    ''' <summary>
    ''' Scales by 0.293071 and then divides by 0.092903, a net factor of about 3.155, so 10 becomes
    ''' roughly 31.55; HeatFlowToImperial applies the reverse.
    ''' </summary>
    Public Function HeatFlowToSI(ByRef ImperialHeatFlow As Object) As Single

        If IsNumeric(ImperialHeatFlow) Then HeatFlowToSI = (ImperialHeatFlow * 0.293071) / 0.092903

    End Function

    Public Function HeatFlowToImperial(ByRef SIHeatFlow As Object) As Single

        If IsNumeric(SIHeatFlow) Then HeatFlowToImperial = (SIHeatFlow * 0.092903) / 0.293071

    End Function

    Public Function InchesToCM(ByRef Inches As Object) As Single

        If IsNumeric(Inches) Then InchesToCM = Inches * 2.54

    End Function

    Public Function CMToInches(ByRef CM As Object) As Single

        If IsNumeric(CM) Then CMToInches = CM / 2.54

    End Function

    Public Function FootToMeter(ByRef Foot As Object) As Single

        If IsNumeric(Foot) Then FootToMeter = Foot * 0.3048

    End Function

    Public Function MeterToFoot(ByRef meter As Object) As Single

        If IsNumeric(meter) Then MeterToFoot = meter / 0.3048

    End Function

    Public Function SqftToSqm(ByRef Sqft As Object) As Single

        If IsNumeric(Sqft) Then SqftToSqm = Sqft * 0.09290304

    End Function

    Public Function SqmToSqft(ByRef Sqm As Object) As Single

        If IsNumeric(Sqm) Then SqmToSqft = Sqm / 0.09290304

    End Function

    Public Function InchesToMM(ByRef Inches As Object) As Single

        If IsNumeric(Inches) Then InchesToMM = Inches * 25.4

    End Function

    Public Function MMToInches(ByRef mm As Object) As Single

        If IsNumeric(mm) Then MMToInches = mm / 25.4

    End Function

    ''' <summary>
    ''' The factor 2.54 * 36 equals 91.44, the number LengthToImperial divides by, so 1 maps to
    ''' 91.44 and back to 1.
    ''' </summary>
    Public Function LengthToSI(ByRef ImperialLength As String) As Single

        If IsNumeric(ImperialLength) Then LengthToSI = CDbl(ImperialLength) * 2.54 * 36

    End Function

    Public Function LengthToImperial(ByRef SILength As String) As Single

        If IsNumeric(SILength) Then LengthToImperial = CDbl(SILength) / 91.44

    End Function

    ''' <summary>
    ''' 8361.2736 is 91.44 squared, the square of the LengthToSI factor: 2 gives 16722.5472.
    ''' </summary>
    Public Function AreaToSI(ByRef ImperialArea As String) As Single

        If IsNumeric(ImperialArea) Then AreaToSI = CDbl(ImperialArea) * 8361.2736

    End Function

    Public Function AreaToImperial(ByRef SIArea As String) As Single

        If IsNumeric(SIArea) Then AreaToImperial = CDbl(SIArea) / 8361.2736

    End Function
    ''' <summary>
    ''' IsNumeric guards CDbl, which would otherwise raise on text such as "abc".
    ''' </summary>
    Public Function GallonsToLiters(ByRef Gallons As String) As Single

        If IsNumeric(Gallons) Then GallonsToLiters = CDbl(Gallons) * 3.7854

    End Function


    Public Function LitersToGallons(ByRef Liters As String) As Single

        If IsNumeric(Liters) Then LitersToGallons = CDbl(Liters) / 3.7854

    End Function

    ''' <summary>
    ''' No IsNumeric guard here; ConductivityToSI divides by the same 6.933472 to undo it.
    ''' </summary>
    Public Function ConductivityToImperial(ByRef Conductivity As Single) As Single

        ConductivityToImperial = Conductivity * 6.933472

    End Function

    Public Function ConductivityToSI(ByRef Conductivity As Single) As Single

        ConductivityToSI = Conductivity / 6.933472

    End Function
#End Region

#Region "Basic Math"
    Public Function SigDigits(ByRef Value As Double, ByRef SignificantDigits As Integer) As Double

    End Function
#End Region

End Module
