''' <summary>
''' Holds one fuel record: identity (ID, Name, CreatedBy, Active), a cost and a heat value each
''' paired with a free-text units string, a conversion efficiency with a change flag, a unit cost
''' factor, and a collection of pollutants. Every setter stores its value unchanged, so nothing here
''' converts units, checks ranges or keeps the numeric fields consistent with their units strings.
''' </summary>
Friend Class CFuel
	Private mlID As Integer
	Private msName As String
	Private mbActive As Boolean
	Private msCreatedBy As String
	Private msngCost As Single
	Private msCostUnits As String
	Private msngBTU As Single
	Private msBTUUnits As String
	Private msngConversionEfficiency As Single
	Private mbConversionEfficiencyChange As Boolean
	Private msngUnitCostFactor As Single
	''' <summary>
	''' Created with each instance; Microsoft.VisualBasic.Collection indexes from 1 and accepts
	''' items of any type, so its contents are whatever callers add.
	''' </summary>
	Private mcolPollutants As New Collection
	
	''' <summary>
	''' Read-only only blocks replacing the collection; callers receive the same instance and can
	''' add or remove items through it.
	''' </summary>
	Public ReadOnly Property Pollutants() As Collection
		Get
			Pollutants = mcolPollutants
		End Get
	End Property
	
	Public Property UnitCostFactor() As Single
		Get
			UnitCostFactor = msngUnitCostFactor
		End Get
		Set(ByVal Value As Single)
			msngUnitCostFactor = Value
		End Set
	End Property
	
	''' <summary>
	''' Stored independently of ConversionEfficiency, whose setter leaves this flag alone, so it
	''' changes only when assigned directly.
	''' </summary>
	Public Property ConversionEfficiencyChange() As Boolean
		Get
			ConversionEfficiencyChange = mbConversionEfficiencyChange
		End Get
		Set(ByVal Value As Boolean)
			mbConversionEfficiencyChange = Value
		End Set
	End Property
	
	Public Property ConversionEfficiency() As Single
		Get
			ConversionEfficiency = msngConversionEfficiency
		End Get
		Set(ByVal Value As Single)
			msngConversionEfficiency = Value
		End Set
	End Property
	
	Public Property BTUUnits() As String
		Get
			BTUUnits = msBTUUnits
		End Get
		Set(ByVal Value As String)
			msBTUUnits = Value
		End Set
	End Property
	
	Public Property BTU() As Single
		Get
			BTU = msngBTU
		End Get
		Set(ByVal Value As Single)
			msngBTU = Value
		End Set
	End Property
	
	Public Property CostUnits() As String
		Get
			CostUnits = msCostUnits
		End Get
		Set(ByVal Value As String)
			msCostUnits = Value
		End Set
	End Property
	
	Public Property Cost() As Single
		Get
			Cost = msngCost
		End Get
		Set(ByVal Value As Single)
			msngCost = Value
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
End Class
