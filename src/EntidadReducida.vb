''' <summary>
''' A reduced view of Entidades with five columns: ListadoEntidadesReducidas projects a query into a
''' materialized list, and RazonSocialCIF formats the name and CIF for display.
''' </summary>
Public Class EntidadReducida
    Public Property idEntidad As Integer
    Public Property RazonSocial As String
    Public Property CIF As String
    Public Property Email As String
    Public Property Poblacion As String

    Public ReadOnly Property RazonSocialCIF As String
        Get
            ' Nothing parts join as empty text, so "X" with CIF Nothing gives "X ()".
            Return RazonSocial & " (" & CIF & ")"
        End Get
    End Property

    Public Shared Function ListadoEntidadesReducidas(ByVal iqEntidades As IQueryable(Of Entidades)) As List(Of EntidadReducida)
        ' The projection is part of the query, so ToList runs it at once and returns only these
        ' five values per row.
        Dim queryReducida = (From x In iqEntidades
                             Select New EntidadReducida With {
                                 .idEntidad = x.idEntidad,
                                 .RazonSocial = x.RazonSocial,
                                 .CIF = x.CIF,
                                 .Email = x.Email,
                                 .Poblacion = x.Poblacion
                                 }).ToList

        Return queryReducida
    End Function

End Class
