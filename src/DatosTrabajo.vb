''' <summary>
''' Copies a Trabajos record and its linked GruposTrabajo, Municipios and Provincias rows into a
''' serializable object of plain values describing the job and its site.
''' </summary>
<Serializable>
Public Class DatosTrabajo
    Property idTrabajo As Integer
    Property NumeroTrabajo As String
    Property GrupoTrabajo As String
    Property ClaseTrabajo As String
    Property DescripcionTrabajo As String
    Property CodigoPostalEmplazamiento As String
    Property PoblacionEmplazamiento As String
    Property ProvinciaEmplazamiento As String
    Property DomicilioEmplazamiento As String
    Property ReferenciaCatastralEmplazamiento As String
    Property DescripcionFases As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' NumeroTrabajo takes NTL, and the group, town and province names need those navigation
    ''' properties loaded.
    ''' </summary>
    Public Sub New(Trabajo As Trabajos)
        With Trabajo
            idTrabajo = .idTrabajo
            NumeroTrabajo = .NTL
            GrupoTrabajo = .GruposTrabajo.Descripcion
            ClaseTrabajo = .ClaseTrabajo
            DescripcionTrabajo = .DescripcionTrabajo
            CodigoPostalEmplazamiento = .CodigoPostal
            PoblacionEmplazamiento = .Municipios.Nombre
            ProvinciaEmplazamiento = .Municipios.Provincias.Nombre
            ' Joins TipoDomicilio and Domicilio with one space; a Nothing part becomes empty under
            ' &, which leaves the space in place.
            DomicilioEmplazamiento = .TipoDomicilio & " " & .Domicilio
            ReferenciaCatastralEmplazamiento = .ReferenciaCatastral
            DescripcionFases = .DescripcionFases
        End With


    End Sub
End Class
