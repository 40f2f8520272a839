''' <summary>
''' An empty class whose only member is a parameterless constructor that does nothing.
''' </summary>
Public Class actuacionesgestionestramites
Public Sub New()

End Sub
End Class
