''' <summary>
''' Holds a flat, serializable copy of one promoter, filled from a Propiedades record and the
''' Entidades record it points to.
''' </summary>
<Serializable()>
Public Class DatosPromotor

    Property idPromotor As Integer
    Property NIF As String
    Property RazonSocial As String
    Property Domicilio As String
    Property Poblacion As String
    Property Provincia As String
    Property Nacion As String
    Property CodigoPostal As String
    Property Telefono As String
    Property Email As String
    Property Representante As String
    Property RepresentanteEnCalidadDe As String

    Sub New()

    End Sub

    ''' <summary>
    ''' idPromotor takes the Propiedades key, while every other field is read through .Entidades.
    ''' </summary>
    Sub New(Promotor As Propiedades)
        With Promotor
            Me.idPromotor = .idPropiedad
            ' NIF is filled from the entity's CIF field.
            Me.NIF = .Entidades.CIF
            Me.RazonSocial = .Entidades.RazonSocial
            ' The address joins the Enumeraciones1 description and the street with one space, so
            ' "Calle" and "Mayor 3" give "Calle Mayor 3".
            Me.Domicilio = .Entidades.Enumeraciones1.Descripcion & " " & .Entidades.Domicilio
            Me.Poblacion = .Entidades.Poblacion
            Me.Provincia = .Entidades.Provincia
            Me.Nacion = .Entidades.Nacion
            Me.CodigoPostal = .Entidades.CodigoPostal
            ' Only the first telephone number is copied.
            Me.Telefono = .Entidades.Telefono1
            Me.Email = .Entidades.Email
            Me.Representante = .Entidades.Representante
            Me.RepresentanteEnCalidadDe = .Entidades.RepresentanteComo
        End With
    End Sub

End Class
