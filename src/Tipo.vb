''' <summary>
''' Plain pair of an integer id and a Descripcion, with no behavior.
''' </summary>
Public Class Tipo
    Public Property id As Integer
    Public Property Descripcion As String

End Class
