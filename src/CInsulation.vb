' Holds one insulation record's settings and a collection of temperature points, and fits a
' quadratic curve through those points. Callers fill TemperaturePoints with objects that expose
' Temperature and Conductivity, then call CalculateQuadratic. That method stores the lowest and
' highest point temperatures in LowerTemp and UpperTemp, and the least-squares coefficients in A,
' B and C. Copy transfers the settable fields and the points to another instance. A small
' thickness record class sits alongside.
Option Strict Off
Option Explicit On

Friend Class CInsulation
	
    Private mlID As Integer
    Private mbActive As Boolean
    Private msName As String
    Private msCreatedBy As String
    Private mlInsulationType As Integer
    Private msngMaxTemp As Single
    Private msngMinTemp As Single
	
	
	''' <summary>
	''' Set only by CalculateQuadratic; they have no setter, and Copy does not transfer them.
	''' </summary>
	Private msngUpperTemp As Single
	Private msngLowerTemp As Single
	''' <summary>
	''' Created with the instance and never replaced, so TemperaturePoints always returns this same
	''' collection.
	''' </summary>
	Private mcolTemperaturePoints As New Microsoft.VisualBasic.Collection
	
    Private msngThickness As Single
	Private mlNominalThicknessID As Integer
    Private msngOutsideTemp As Single
    Private msngConductivity As Single
	
	
	''' <summary>
	''' Coefficients of the fitted curve Conductivity = A + B*T + C*T^2. CalculateQuadratic writes
	''' them, or callers can set them directly through their properties.
	''' </summary>
	Private msngA As Single
	Private msngB As Single
	Private msngC As Single
	
	''' <summary>
	''' Target must already exist. Points are appended to its collection without clearing it, so
	''' copying twice into the same target doubles its points. LowerTemp and UpperTemp are not
	''' transferred.
	''' </summary>
	Sub Copy(ByRef Target As CInsulation)
		With Target
			.A = msngA
			.Active = mbActive
			.B = msngB
			.C = msngC
			.Conductivity = msngConductivity
			.CreatedBy = msCreatedBy
			.ID = mlID
			.InsulationType = mlInsulationType
			.MaxTemp = msngMaxTemp
			.MinTemp = msngMinTemp
			.Name = msName
			.NominalThicknessID = mlNominalThicknessID
			.OutsideTemp = msngOutsideTemp
			Dim uTP As CTemperaturePoint
			For Each uTP In mcolTemperaturePoints
				.TemperaturePoints.Add(uTP)
			Next 
			.Thickness = msngThickness
		End With
	End Sub
	
	''' <summary>
	''' Returns the live collection, so adding or removing items here changes what
	''' CalculateQuadratic fits and what Copy transfers.
	''' </summary>
	Public ReadOnly Property TemperaturePoints() As Microsoft.VisualBasic.Collection
		Get
			TemperaturePoints = mcolTemperaturePoints
		End Get
	End Property
	
	Public Property Conductivity() As Single
		Get
			Conductivity = msngConductivity
		End Get
		Set(ByVal Value As Single)
			msngConductivity = Value
		End Set
	End Property
	
	
	Public Property OutsideTemp() As Single
		Get
			OutsideTemp = msngOutsideTemp
		End Get
		Set(ByVal Value As Single)
			msngOutsideTemp = Value
		End Set
	End Property
	
	Public Property Thickness() As Single
		Get
			Thickness = msngThickness
		End Get
		Set(ByVal Value As Single)
			msngThickness = Value
		End Set
	End Property
	
	Public Property NominalThicknessID() As Integer
		Get
			NominalThicknessID = mlNominalThicknessID
		End Get
		Set(ByVal Value As Integer)
			mlNominalThicknessID = Value
		End Set
	End Property
	
	Public Property ID() As Integer
		Get
			ID = mlID
		End Get
		Set(ByVal Value As Integer)
			mlID = Value
		End Set
	End Property
	
	Public Property C() As Single
		Get
			C = msngC
		End Get
		Set(ByVal Value As Single)
			msngC = Value
		End Set
	End Property
	
	Public Property B() As Single
		Get
			B = msngB
		End Get
		Set(ByVal Value As Single)
			msngB = Value
		End Set
	End Property
	
	Public Property A() As Single
		Get
			A = msngA
		End Get
		Set(ByVal Value As Single)
			msngA = Value
		End Set
	End Property
	
	Public ReadOnly Property LowerTemp() As Single
		Get
			LowerTemp = msngLowerTemp
		End Get
	End Property
	
	Public ReadOnly Property UpperTemp() As Single
		Get
			UpperTemp = msngUpperTemp
		End Get
	End Property
	
	Public Property MaxTemp() As Single
		Get
			MaxTemp = msngMaxTemp
		End Get
		Set(ByVal Value As Single)
			msngMaxTemp = Value
		End Set
	End Property
	
	Public Property MinTemp() As Single
		Get
			MinTemp = msngMinTemp
		End Get
		Set(ByVal Value As Single)
			msngMinTemp = Value
		End Set
	End Property
	
	Public Property InsulationType() As Integer
		Get
			InsulationType = mlInsulationType
		End Get
		Set(ByVal Value As Integer)
			mlInsulationType = Value
		End Set
	End Property
	
	Public Property CreatedBy() As String
		Get
			CreatedBy = msCreatedBy
		End Get
		Set(ByVal Value As String)
			msCreatedBy = Value
		End Set
	End Property
	
	Public Property Name() As String
		Get
			Name = msName
		End Get
		Set(ByVal Value As String)
			msName = Value
		End Set
	End Property
	
	Public Property Active() As Boolean
		Get
			Active = mbActive
		End Get
		Set(ByVal Value As Boolean)
			mbActive = Value
		End Set
	End Property
	
	''' <summary>
	''' Fits a least-squares quadratic in temperature to the points' conductivities. It builds the
	''' 3x3 normal equations and solves them by Gaussian elimination without row swaps. Example:
	''' (Temperature, Conductivity) points (0,1), (1,2), (2,5) give A=1, B=0, C=1. With no points
	''' the first pivot is zero, and the Single division yields NaN rather than raising an error.
	''' </summary>
	Public Sub CalculateQuadratic()
		
		Dim u() As Single
		Dim uTH(10) As Single
		Dim usngHeight(10) As Single
		Dim usngCoeff(,) As Single
		ReDim usngCoeff(10, 10)
		ReDim u(10)
		Dim usngLowerTemp As Single
		Dim usngUpperTemp As Single
		
		usngLowerTemp = 0
		usngUpperTemp = 0
		
		usngLowerTemp = 4000
		usngUpperTemp = -1000
		
		Dim i As Short
		' LowerTemp takes the lowest point temperature and UpperTemp the highest. With no points,
		' LowerTemp stays 4000 and UpperTemp stays -1000.
		For i = 1 To mcolTemperaturePoints.Count
			' Item(i) is late-bound under Option Strict Off, so each point only needs a
			' Temperature member. Collection indexes start at 1.
			If usngLowerTemp > mcolTemperaturePoints.Item(i).Temperature Then
				usngLowerTemp = mcolTemperaturePoints.Item(i).Temperature
			End If
			If usngUpperTemp < mcolTemperaturePoints.Item(i).Temperature Then
				usngUpperTemp = mcolTemperaturePoints.Item(i).Temperature
			End If
		Next 
		
		msngUpperTemp = usngUpperTemp
		msngLowerTemp = usngLowerTemp
		
		
		Dim j As Short
		Dim k As Short
		Dim uLoop1 As Short
		Dim uLoop2 As Short
		Dim uLoop3 As Short
		Dim uLoop4 As Short
		Dim uLoop5 As Short
		Dim uCount As Short

        ' uLoop5 is the number of unknowns (3), uLoop4 the augmented column holding the right-hand
        ' side (4), and uLoop3 the highest power-sum index needed (5, the sum of T^4).
        uLoop3 = 5
        uLoop4 = 4
        uLoop5 = 3
        uCount = mcolTemperaturePoints.Count

        For uLoop1 = 2 To uLoop3
            uTH(uLoop1) = 0
        Next

        For uLoop1 = 1 To uLoop5
            usngHeight(uLoop1) = 0
        Next

        ' uTH(n) accumulates the sum of T^(n-1) over all points, so uTH(1) is the point count, the
        ' sum of T^0.
        uTH(1) = uCount

        For uLoop1 = 1 To uCount
            Dim usngT As Single
            ' usngT gains one power of T per step: T and T^2 in the first inner loop, then T^3 and
            ' T^4 in the second. usngHeight(n) gathers the sum of Conductivity*T^(n-1).
            usngT = 1.0#
            usngHeight(1) = usngHeight(1) + mcolTemperaturePoints.Item(uLoop1).Conductivity

            For uLoop2 = 2 To uLoop5
                usngT = CSng(mcolTemperaturePoints.Item(uLoop1).Temperature * usngT)
                uTH(uLoop2) = uTH(uLoop2) + usngT
                usngHeight(uLoop2) = usngHeight(uLoop2) + mcolTemperaturePoints.Item(uLoop1).Conductivity * usngT
            Next

            For uLoop2 = uLoop4 To uLoop3
                usngT = CSng(mcolTemperaturePoints.Item(uLoop1).Temperature * usngT)
                uTH(uLoop2) = uTH(uLoop2) + usngT
            Next
        Next

        ' Entry (k,j) of the normal-equation matrix is the sum of T^(k+j-2), which makes the
        ' matrix symmetric.
        For j = 1 To uLoop5
            For k = 1 To uLoop5
                uLoop2 = k + j
                usngCoeff(k, j) = uTH(uLoop2 - 1)
            Next
        Next


        ' Column 4 receives the right-hand side, giving an augmented 3x4 matrix.
        For j = 1 To uLoop5
            usngCoeff(j, uLoop4) = usngHeight(j)
        Next
		
        For j = 1 To uLoop5
            Dim usngF As Single
            ' Each row is divided by its own diagonal entry, then that column is cleared from the
            ' rows below. Rows are never swapped, so a zero diagonal is used as it stands.
            usngF = usngCoeff(j, j)
            For uLoop2 = j To uLoop4
                usngCoeff(j, uLoop2) = usngCoeff(j, uLoop2) / usngF
            Next
            ' For j=3 the test 4 > 4 fails, so the loop ends once the last row is normalised,
            ' since no rows remain below it.
            If uLoop4 > j + 1 Then
                For uLoop1 = j + 1 To uLoop5
                    usngF = usngCoeff(uLoop1, j)
                    For uLoop2 = j To uLoop4
                        usngCoeff(uLoop1, uLoop2) = usngCoeff(uLoop1, uLoop2) - (usngCoeff(j, uLoop2) * usngF)
                    Next
                Next
            Else
                Exit For
            End If
        Next
		
        ' Back substitution on the unit upper-triangular matrix: u(3) comes straight from the last
        ' row, then u(2) and u(1) subtract the terms already known.
        u(uLoop5) = usngCoeff(uLoop5, uLoop4)
        uLoop1 = uLoop5
        Do While uLoop1 > 1
            Dim usngX As Single
            usngX = 0
            For uLoop2 = uLoop1 To uLoop5
                usngX = usngX + usngCoeff(uLoop1 - 1, uLoop2) * u(uLoop2)
            Next
            uLoop1 = uLoop1 - 1
            u(uLoop1) = usngCoeff(uLoop1, uLoop4) - usngX
        Loop

        ' u(1) is the constant term, u(2) the linear coefficient and u(3) the quadratic
        ' coefficient.
        msngA = u(1)
        msngB = u(2)
        msngC = u(3)

	End Sub

End Class

''' <summary>
''' Plain record of thickness values, an outer diameter and an insulation type code, with no
''' behaviour.
''' </summary>
Friend Class CInsulationThickness
    Public NominalThickness As Single
    Public ActualThickness As Single
    Public OD As Single
    Public InsulationType As Integer
End Class
