Option Strict Off
Option Explicit On

''' <summary>
''' Named pollutant with an amount. No unit or range is enforced here.
''' </summary>
Friend Class CPollutant
	
    Private mlID As Integer
    Private msName As String
    Private msCreatedBy As String
    ''' <summary>
    ''' Amount defaults to 0, so an unset amount cannot be told apart from an amount that was
    ''' explicitly set to zero.
    ''' </summary>
    Private msngAmount As Single
	
	''' <summary>
	''' ID reads 0 until a caller sets it.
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
	
	Public Property Amount() As Single
		Get
			Amount = msngAmount
		End Get
		Set(ByVal Value As Single)
			msngAmount = Value
		End Set
	End Property
	
	''' <summary>
	''' Name returns Nothing until it is assigned, because the field is never initialised.
	''' </summary>
	Public Property Name() As String
		Get
			Name = msName
		End Get
		Set(ByVal Value As String)
			msName = Value
		End Set
	End Property
End Class
