' Plain record pairing a region name with a Single productivity factor.
Option Strict Off
Option Explicit On

Friend Class CProductivityFactor
    Public Region As String
    Public Factor As Single
End Class
