Option Strict Off
Option Explicit On

''' <summary>
''' Jacket material record. Emittance is stored exactly as given, with no range check.
''' </summary>
Friend Class CJacketMaterial
	
    Private mlID As Integer
    ''' <summary>
    ''' Name and CreatedBy stay Nothing until a caller assigns them, because the class never
    ''' initialises either field.
    ''' </summary>
    Private msName As String
    ''' <summary>
    ''' A new instance starts inactive, since a Boolean field defaults to False.
    ''' </summary>
    Private mbActive As Boolean
    Private msCreatedBy As String
    ''' <summary>
    ''' Single precision keeps about seven significant digits of whatever value the caller assigns.
    ''' </summary>
    Private msngEmittance As Single
  	
	Public Property Emittance() As Single
		Get
			Emittance = msngEmittance
		End Get
		Set(ByVal Value As Single)
			msngEmittance = Value
		End Set
	End Property
	
	''' <summary>
	''' ID reads 0 until it is set, because nothing in this class assigns an identifier.
	''' </summary>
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
