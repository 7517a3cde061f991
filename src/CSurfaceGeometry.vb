''' <summary>
''' Pairs an integer ID with a name, both stored exactly as set; ID starts at 0 and Name at Nothing.
''' </summary>
Friend Class CSurfaceGeometry
    Private mlID As Integer
    Private msName As String

    Public Property ID() As Integer
        Get
            Return mlID
        End Get
        Set(ByVal Value As Integer)
            mlID = Value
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
End Class
