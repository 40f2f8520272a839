' Holds property, document and job ids with a company name and CIF, and formats the name and CIF
' together.
Imports tsl5.Extensiones

Public Class PropiedadesExtendido
    Property idPropiedad As Integer
    Property idDocumento As Integer
    Property idTrabajo As Integer
    Property RazonSocial As String
    Property CIF As String
    Public ReadOnly Property RazonSocialCIF As String
        Get
            ' Both parts go through NothingAVacio before they are joined, so name "X" and CIF "Y"
            ' give "X (Y)".
            Return RazonSocial.NothingAVacio & " (" & CIF.NothingAVacio & ")"
        End Get
    End Property


End Class
