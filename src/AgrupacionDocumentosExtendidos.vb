' Turns a flat list of extended documents into one summary per idTrabajo. Each summary copies its
' descriptive fields from the group's earliest-entered document, keeps every document of the
' group, and flags whether any of them is in the DocumentosExtendidos.idEstadoPARTEC state. An
' empty input list gives an empty result.
Imports System.Data.Entity.Core.Objects
Imports System.Linq.Dynamic.Core

Public Class AgrupacionDocumentosExtendidos

    Public Shared Function GeneraListaTrabajos(ByVal Documentos As List(Of DocumentosExtendidos)) As List(Of AgrupacionDocumentosExtendidos)

        Dim result As List(Of AgrupacionDocumentosExtendidos)

        Try

            result = New List(Of AgrupacionDocumentosExtendidos)

            ' GroupBy keeps first-appearance order, so the output follows where each idTrabajo
            ' first occurs in the input.
            Dim agrupaciones = Documentos.GroupBy(Function(x) x.idTrabajo)

            For Each Agrupacion In agrupaciones

                ' OrderBy is stable and puts Nothing dates first, so a document without
                ' FechaEntrada becomes the principal; on equal dates the earlier one in the input
                ' wins.
                Dim dePrincipal =
                    Agrupacion _
                    .OrderBy(Function(x) x.FechaEntrada) _
                    .First

                ' The flag looks at every document in the group, not just the principal, so the
                ' principal's own state does not decide it.
                Dim edExt As New AgrupacionDocumentosExtendidos With
                    {.ListaDocumentos = Agrupacion.ToList,
                     .idTrabajo = dePrincipal.idTrabajo,
                     .FechaEntrada = dePrincipal.FechaEntrada,
                     .Domicilio = dePrincipal.Domicilio,
                     .Municipio = dePrincipal.Municipio,
                     .NumeroExpediente = dePrincipal.NumeroExpediente,
                     .NTL = dePrincipal.NTL,
                     .DescripcionTrabajo = dePrincipal.DescripcionTrabajo,
                     .ClaseTrabajo = dePrincipal.ClaseTrabajo,
                     .Colegiados = dePrincipal.Colegiados,
                     .Promotores = dePrincipal.Promotores,
                     .PersonaAsignada = dePrincipal.PersonaAsignada,
                     .ContieneDocumentosParalizados = Agrupacion.Any(Function(x) x.idEstadoActual.HasValue AndAlso x.idEstadoActual = DocumentosExtendidos.idEstadoPARTEC)}

                result.Add(edExt)

            Next

        Catch ex As Exception

            ' This keeps the message and nests the original exception, so a Nothing Documentos
            ' list surfaces here as a wrapped exception.
            Throw New Exception(ex.Message, ex)

        End Try

        Return result

    End Function

    Public Property idTrabajo As Integer

    Public Property Municipio As String
    Public Property Domicilio As String

    Public Property NumeroExpediente As String
    Public Property NTL As String
    Public Property FechaEntrada As Nullable(Of DateTime)

    Public Property DescripcionTrabajo As String
    Public Property ClaseTrabajo As String

    Public Property Colegiados As String
    Public Property Promotores As String
    Public Property PersonaAsignada As String

    Public Property ListaDocumentos As List(Of DocumentosExtendidos)

    Public Property ContieneDocumentosParalizados As Boolean

End Class
