''' <summary>
''' Thickness with two cost values; UserData starts False until set.
''' </summary>
Friend Class CThicknessCost
    Public Thickness As Single
    Public Cost As Single
    Public UserCost As Single
    Public UserData As Boolean = False

End Class
