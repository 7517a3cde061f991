''' <summary>
''' Holds one metal record's identity (ID, Name, CreatedBy), its Active flag and three thermal
''' figures: Emittance, Conductivity and OutsideTemp. Each property reads or writes its own private
''' field directly, with no validation, unit conversion or link between fields, so any value a
''' caller sets comes back unchanged.
''' </summary>
Friend Class CBaseMetal
	Private mlID As Integer
	Private msName As String
	Private mbActive As Boolean
	Private msCreatedBy As String
	Private msngEmittance As Single
	Private msngConductivity As Single
	Private msngOutsideTemperature As Single
	
	''' <summary>
	''' OutsideTemp is the only property whose name differs from its backing field,
	''' msngOutsideTemperature; both refer to the same value.
	''' </summary>
	Public Property OutsideTemp() As Single
		Get
			OutsideTemp = msngOutsideTemperature
		End Get
		Set(ByVal Value As Single)
			msngOutsideTemperature = Value
		End Set
	End Property
	
	Public Property Conductivity() As Single
		Get
			Conductivity = msngConductivity
		End Get
		Set(ByVal Value As Single)
			msngConductivity = Value
		End Set
	End Property
	
	Public Property Emittance() As Single
		Get
			Emittance = msngEmittance
		End Get
		Set(ByVal Value As Single)
			msngEmittance = Value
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
