''' <summary>
''' Record linking a row number to temperature and conductivity values.
''' </summary>
Friend Class CTemperaturePoint
    Public Row As Integer
    Public Temperature As Single
    Public Conductivity As Single
End Class
