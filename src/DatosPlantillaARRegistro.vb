''' <summary>
''' Carries the values used to fill a registry template: applicant and contact details, request
''' text, recipients, attached files, building location, representative and billing data, plus a
''' licensing record. Every member is a plain settable property except CPOMunYProFactura, which
''' builds the billing postal line from three other properties.
''' </summary>
Public Class DatosPlantillaARRegistro
    Public Property Tipo As String
    Public Property NumeroRegistro As String
    Public Property FechaRegistro As String
    Public Property Solicitante As String
    Public Property DocumentoIdentidad As String
    Public Property Telefono As String
    Public Property CorreoElectronico As String
    Public Property Asunto As String
    Public Property Expone As String
    Public Property Solicita As String
    Public Property Destinatarios As List(Of DestinatarioARRegistro)
    Public Property Ficheros As List(Of FicheroARRegistro)
    Public Property CodigoPostal As String
    Public Property Direccion As String
    Public Property Municipio As String
    Public Property Provincia As String
    Public Property UsoDelEdificio As String
    Public Property ReferenciaCatastral As String
    Public Property ArquitectoAutor As String
    Public Property PromotorOriginal As String
    Public Property NumeroExpediente As String
    Public Property QuiereCopiaDocumento As String
    Public Property EsConsulta As String
    Public Property CIFRepresentante As String
    Public Property RSORepresentante As String
    Public Property CIFFactura As String
    Public Property RSOFactura As String
    Public Property CodigoPostalFactura As String
    Public Property DireccionFactura As String
    Public Property MunicipioFactura As String
    Public Property DatosTramitacionLicencia As tramitacioneslicencias
    ''' <summary>
    ''' Returns "" when MunicipioFactura is empty or Nothing. Otherwise it joins the trimmed postal
    ''' code (Nothing counts as "") and the municipality, adding the province in parentheses only
    ''' when it differs. Example: 28001, Getafe, Madrid gives "28001 Getafe (Madrid)". With no
    ''' postal code and Madrid, Madrid, it gives "Madrid" once the outer Trim removes the leading
    ''' space.
    ''' </summary>
    Public ReadOnly Property CPOMunYProFactura As String
        Get
            If MunicipioFactura <> "" Then
                If ProvinciaFactura <> MunicipioFactura Then
                    Return (If(CodigoPostalFactura, "").Trim & " " & MunicipioFactura & " (" & ProvinciaFactura & ")").Trim
                Else
                    Return (If(CodigoPostalFactura, "").Trim & " " & MunicipioFactura).Trim
                End If
            Else
                Return ""
            End If

        End Get
    End Property
    Public Property ProvinciaFactura As String
End Class
