''' <summary>
''' Pairs a numeric Nivel with its Descripcion text and has no logic.
''' </summary>
Public Class GrupoCuenta
    Public Property Nivel As Integer
    Public Property Descripcion As String

End Class
