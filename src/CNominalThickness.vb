' Plain record holding four Single thickness values, one per named field.
Option Strict Off
Option Explicit On

Friend Class CNominalThickness
	Public US, USMetric, European, EuropeanFlat As Single
End Class
