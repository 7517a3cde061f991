''' <summary>
''' Holds one tube's ID, USNTS value, actual size and wall thickness, plus a collection of
''' insulation thicknesses. The scalar properties are plain get/set pairs with no checks. The
''' collection is created with each instance and exposed read-only, so callers cannot replace it but
''' can add and remove items through the returned reference.
''' </summary>
Friend Class CTube
    Private mlID As Integer
    Private msngUSNTS As Single
    Private msngActualTubeSizeInches As Single
    Private msngWallThicknessInches As Single
    ''' <summary>
    ''' VB's Collection is one-based and stores Object, so readers must cast each item back to its
    ''' stored type.
    ''' </summary>
    Private mcolInsulationThicknesses As New Collection

    ReadOnly Property InsulationThicknesses() As Collection
        Get
            Return Me.mcolInsulationThicknesses
        End Get
    End Property
    Public Property WallThicknessInches() As Single
        Get
            Return msngWallThicknessInches
        End Get
        Set(ByVal Value As Single)
            msngWallThicknessInches = Value
        End Set
    End Property

    Public Property ActualTubeSizeInches() As Single
        Get
            Return msngActualTubeSizeInches
        End Get
        Set(ByVal Value As Single)
            msngActualTubeSizeInches = Value
        End Set
    End Property

    Public Property USNTS() As Single
        Get
            Return Me.msngUSNTS
        End Get
        Set(ByVal Value As Single)
            msngUSNTS = Value
        End Set
    End Property

    Public Property ID() As Integer
        Get
            Return Me.mlID
        End Get
        Set(ByVal Value As Integer)
            mlID = Value
        End Set
    End Property

End Class
