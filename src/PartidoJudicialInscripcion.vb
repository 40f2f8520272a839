''' <summary>
''' Pairs one registration with its judicial district and the list of expert records linked to it.
''' </summary>
Public Class PartidoJudicialInscripcion
    Property Inscripcion As inscripcionesperitosyforenses
    Property PartidoJudicial As partidosjudiciales
    Property Colegiados As List(Of datosperitos)
End Class
