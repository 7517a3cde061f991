Option Strict Off
Option Explicit On

''' <summary>
''' Pipe size in several sizing conventions. Inch and millimetre dimensions are separate fields, and
''' no setter keeps them in step.
''' </summary>
Friend Class CPipe
	
    Private mlID As Integer
    ''' <summary>
    ''' The three nominal sizing conventions are independent Singles, so setting one never fills in
    ''' or checks the other two.
    ''' </summary>
    Private msngUSNPS As Single
    Private msngUSMetric As Single
    Private msngEuropean As Single
    ''' <summary>
    ''' Actual size and wall thickness each have an inch field and a millimetre field, and the class
    ''' never converts between them.
    ''' </summary>
    Private msngActualPipeSizeInches As Single
    Private msngActualPipeSizemm As Single
    Private msngWallThicknessInches As Single
    Private msngWallThicknessmm As Single
	''' <summary>
	''' The collection is created with the object, so the property below never returns Nothing; a VB
	''' Collection is 1-based and holds untyped items, so nothing checks that entries are
	''' thicknesses.
	''' </summary>
	Private mcolInsulationThicknesses As New Microsoft.VisualBasic.Collection
	
	
	''' <summary>
	''' Returns the live collection, which is never replaced. Callers fill it directly through this
	''' property.
	''' </summary>
	Public ReadOnly Property InsulationThicknesses() As Microsoft.VisualBasic.Collection
		Get
			InsulationThicknesses = mcolInsulationThicknesses
		End Get
	End Property
	
	''' <summary>
	''' Setting 5 here leaves WallThicknessInches at its earlier value, which is 0 on a new object,
	''' so callers must set both units themselves.
	''' </summary>
	Public Property WallThicknessmm() As Single
		Get
			WallThicknessmm = msngWallThicknessmm
		End Get
		Set(ByVal Value As Single)
			msngWallThicknessmm = Value
		End Set
	End Property
	
	Public Property WallThicknessInches() As Single
		Get
			WallThicknessInches = msngWallThicknessInches
		End Get
		Set(ByVal Value As Single)
			msngWallThicknessInches = Value
		End Set
	End Property
	
	''' <summary>
	''' ActualPipeSizemm works the same way as the wall thickness pair: assigning it leaves
	''' ActualPipeSizeInches unchanged.
	''' </summary>
	Public Property ActualPipeSizemm() As Single
		Get
			ActualPipeSizemm = msngActualPipeSizemm
		End Get
		Set(ByVal Value As Single)
			msngActualPipeSizemm = Value
		End Set
	End Property
	
	Public Property ActualPipeSizeInches() As Single
		Get
			ActualPipeSizeInches = msngActualPipeSizeInches
		End Get
		Set(ByVal Value As Single)
			msngActualPipeSizeInches = Value
		End Set
	End Property
	
	Public Property European() As Single
		Get
			European = msngEuropean
		End Get
		Set(ByVal Value As Single)
			msngEuropean = Value
		End Set
	End Property
	
	Public Property USMetric() As Single
		Get
			USMetric = msngUSMetric
		End Get
		Set(ByVal Value As Single)
			msngUSMetric = Value
		End Set
	End Property
	
	''' <summary>
	''' USNPS reads 0 until assigned, so an unset size looks the same as a size of zero.
	''' </summary>
	Public Property USNPS() As Single
		Get
			USNPS = msngUSNPS
		End Get
		Set(ByVal Value As Single)
			msngUSNPS = Value
		End Set
	End Property
	
	''' <summary>
	''' ID defaults to 0, and the class never assigns an identifier itself.
	''' </summary>
	Public Property ID() As Integer
		Get
			ID = mlID
		End Get
		Set(ByVal Value As Integer)
			mlID = Value
		End Set
	End Property
End Class
