''' <summary>
''' Carries the settings of one reporting unit as plain mutable state: identity, name, a default
''' base metal ID, a pipe flag and label, and default size and insulation thickness values. Each
''' property reads and writes its own private field directly, with no validation, conversion or
''' change notification. Fields keep their type defaults (0, False, Nothing) until a caller sets
''' them.
''' </summary>
Friend Class CReportingUnit
    Private mlID As Integer
    Private msName As String
    Private mlDefaultBaseMetalID As Integer
    ''' <summary>
    ''' The plain and SI thickness fields are independent; nothing here converts one into the other,
    ''' so callers must set both to keep them matched.
    ''' </summary>
    Private msngDefaultInsulationThickness As Single
    Private msngDefaultInsulationThicknessSI As Single
    Private mbIsPipe As Boolean
    Private msPipeLabel As String
    ''' <summary>
    ''' The same pairing applies here: DefaultSize and DefaultSizeSI are stored separately and never
    ''' derived from each other.
    ''' </summary>
    Private msngDefaultSize As Single
    Private msngDefaultSizeSI As Single

    Public Property DefaultSizeSI() As Single
        Get
            Return msngDefaultSizeSI
        End Get
        Set(ByVal Value As Single)
            msngDefaultSizeSI = Value
        End Set
    End Property
    Public Property DefaultSize() As Single
        Get
            Return msngDefaultSize
        End Get
        Set(ByVal Value As Single)
            msngDefaultSize = Value
        End Set
    End Property
    Public Property PipeLabel() As String
        Get
            ' Assigning to the property name sets the getter's return value, with the same effect
            ' as Return.
            PipeLabel = msPipeLabel
        End Get
        Set(ByVal Value As String)
            msPipeLabel = Value
        End Set
    End Property
    Public Property IsPipe() As Boolean
        Get
            Return mbIsPipe
        End Get
        Set(ByVal Value As Boolean)
            mbIsPipe = Value
        End Set
    End Property
    Public Property DefaultInsulationThicknessSI() As Single
        Get
            Return msngDefaultInsulationThicknessSI
        End Get
        Set(ByVal Value As Single)
            msngDefaultInsulationThicknessSI = Value
        End Set
    End Property
    Public Property DefaultInsulationThickness() As Single
        Get
            Return msngDefaultInsulationThickness
        End Get
        Set(ByVal Value As Single)
            msngDefaultInsulationThickness = Value
        End Set
    End Property
    Public Property DefaultBaseMetalID() As Integer
        Get
            DefaultBaseMetalID = mlDefaultBaseMetalID
        End Get
        Set(ByVal Value As Integer)
            mlDefaultBaseMetalID = Value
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

    Public Property ID() As Integer
        Get
            Return mlID
        End Get
        Set(ByVal Value As Integer)
            mlID = Value
        End Set
    End Property

End Class
