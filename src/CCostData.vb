''' <summary>
''' Holds a grid of CThicknessCost entries indexed by surface and number, with a flag recording
''' whether cost data is loaded; the constructor fills every cell, so no cell starts as Nothing.
''' </summary>
Friend Class CCostData
	
	''' <summary>
	''' Inclusive bounds give 31 by 21 cells; indexes outside them throw IndexOutOfRangeException in
	''' both accessors.
	''' </summary>
	Public data(30, 20) As CThicknessCost
	Private bCostDataLoaded As Boolean
	Public Function GetCostData(ByRef Surface As Integer, ByRef Number As Integer) As CThicknessCost
		GetCostData = data(Surface, Number)
	End Function
	Public Sub SetCostData(ByRef Surface As Integer, ByRef Number As Integer, ByRef ThicknessCost As CThicknessCost)
		data(Surface, Number) = ThicknessCost
	End Sub
	
	Public Sub New()
		Dim i As Integer
		Dim j As Integer
		
		For i = 0 To 30
			For j = 0 To 20
				data(i, j) = New CThicknessCost
			Next j
		Next i
	End Sub
	
	''' <summary>
	''' Zeroes each existing cell in place rather than replacing it, then clears the loaded flag.
	''' </summary>
	Public Sub ClearCostData()
		Dim i As Integer
		Dim j As Integer
		
		For i = 0 To 30
			For j = 0 To 20
				data(i, j).Thickness = 0
				data(i, j).Cost = 0
			Next j
		Next i
		
		bCostDataLoaded = False
		
	End Sub
    Public Property IsCostDataLoaded() As Boolean
        Get
            IsCostDataLoaded = bCostDataLoaded
        End Get
        Set(ByVal value As Boolean)
            bCostDataLoaded = value
        End Set
    End Property
End Class
