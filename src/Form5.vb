''' <summary>
''' Trial screen. Form4 fills Label_Fecha (now, refreshed by its Timer1) and Label_Caducidad (the
''' expiry date).
''' </summary>
Public Class Form5

End Class
