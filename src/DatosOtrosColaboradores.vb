''' <summary>
''' Copies a Colaboradores record and its linked Entidades row into a serializable object of plain
''' contact, degree and work-description values.
''' </summary>
<Serializable>
Public Class DatosOtrosColaboradores
    Property idColaborador As Integer
    Property NIF As String
    Property RazonSocial As String
    Property Titulacion As String
    Property Domicilio As String
    Property Poblacion As String
    Property Provincia As String
    Property Nacion As String
    Property CodigoPostal As String
    Property Telefono As String
    Property Email As String
    Property DescripcionTrabajo As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Every field except the id and the work description comes from Entidades, which must be
    ''' loaded.
    ''' </summary>
    Public Sub New(Colaborador As Colaboradores)
        With Colaborador
            idColaborador = .idColaborador
            NIF = .Entidades.CIF
            RazonSocial = .Entidades.RazonSocial
            ' Prefixes the address with the Enumeraciones1 description and one space, so "A" and
            ' "B" give "A B"; a Nothing part counts as empty under &.
            Domicilio = .Entidades.Enumeraciones1.Descripcion & " " & .Entidades.Domicilio
            Poblacion = .Entidades.Poblacion
            Provincia = .Entidades.Provincia
            Nacion = .Entidades.Nacion
            CodigoPostal = .Entidades.CodigoPostal
            Telefono = .Entidades.Telefono1
            Email = .Entidades.Email
            DescripcionTrabajo = .DescripcionTrabajo
            Titulacion = .Entidades.Titulacion
        End With
    End Sub
End Class
