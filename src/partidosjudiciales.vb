' Adds a display title to a judicial district and groups, for one inscription, the expert records
' linked to this district.
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class partidosjudiciales
    Inherits EntityObject

    Public ReadOnly Property Titulo As String
        Get
            ' The match ignores case, so "Audiencia Provincial" is returned unchanged.
            If Nombre.ToLower.Contains("provincial") Then Return Nombre
            Return "Partido Judicial de " & Nombre
        End Get
    End Property

    Public Function RellenaPartidoJudicialInscripcion(Inscripcion As inscripcionesperitosyforenses) As PartidoJudicialInscripcion
        Dim resultado As New PartidoJudicialInscripcion With {.PartidoJudicial = Me, .Inscripcion = Inscripcion}
        ' Keeps only the district links whose expert record belongs to the given inscription.
        resultado.Colegiados = datospartidosjudiciales.Where(Function(x) x.datosperitos.idInscripcion = Inscripcion.idInscripcion).Select(Function(x) x.datosperitos).ToList
        Return resultado
    End Function
End Class
