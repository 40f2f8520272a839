' Builds, for a trámite, the list of distinct parties named on its entry and exit register
' records, as display text plus a parallel list of tax IDs. RellenaComunicantes reads
' RegistroEntrada first and RegistroSalida second. In each, a record points either to a Colegiados
' row or to an Entidades row, and both kinds go into the same two lists, deduplicated by NIF or
' CIF. When it is done, it raises a property change for ComunicantesTMP.
Imports System.Data.Entity
Imports System.Linq
Imports System.Linq.Dynamic
Imports System.Linq.Dynamic.Core
Imports System.Web

Imports tsCore.Auxiliares
Imports tsCore.AuxZIP
Imports tsCore.AuxiliaresWeb
Imports tsCore.Constantes
Imports tsCore.Formularios
Imports norviVan.Constantes
Imports norviVan.Constantes.COAS
Imports norviVan.Constantes.TiposTramite
Imports norviVan.Utilidades
Imports CoasCrypt

Partial Public Class tramites
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    Public Sub RellenaComunicantes(ByVal bd As BRISATRAEntities)

        Try
            ' Both lists are recreated here, so each call starts empty. They stay index-aligned
            ' because every add to one list is paired with an add to the other.
            ListaComunicantes = New List(Of String)
            ListaCIFSComunicantes = New List(Of String)

            Dim datosTramites = Me.RegistroEntrada.Select(Function(x) New With {
                                                                .idTramite = x.idTramite,
                                                                .idColegiado = x.idColegiado,
                                                                .idComunicante = x.idComunicante
                                                                }).ToList
            ' A record with no idComunicante counts as a colegiado reference. Its ids fetch all
            ' matching Colegiados in one query, and ToList loads them so the loop below searches
            ' memory.
            Dim cifsTramite = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idComunicante Is Nothing AndAlso x.idTramite > 0).Select(Function(x) x.idColegiado.Value).ToList
            Dim datosComunicantes = bd.Colegiados.Where(Function(x) cifsTramite.Contains(x.idColegiado)).ToList

            cifsTramite = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idColegiado Is Nothing AndAlso x.idComunicante > 0).Select(Function(x) x.idComunicante.Value).ToList
            ' Records with no idColegiado and a positive idComunicante refer to Entidades. This
            ' query has no ToList, so each First call below runs it against bd.
            Dim datosComunicantesEntidad = bd.Entidades.Where(Function(x) cifsTramite.Contains(x.idEntidad))

            ' Finalmente, hago el cruce
            Dim datosColegiados = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idComunicante Is Nothing AndAlso x.idTramite > 0).GroupBy(Function(x) New With {
                x.idTramite,
                x.idColegiado
            }).ToList

            ' Grouping by idTramite and idColegiado leaves one group per pair; for example, three
            ' records for trámite 5 and colegiado 12 give one lookup. First throws if the
            ' colegiado is not in datosComunicantes, and the Catch below then wraps that
            ' exception.
            For Each item In datosColegiados
                Dim idTramiteRegistro = item.First.idTramite.Value
                Dim idComunicante = item.First.idColegiado.Value

                Dim comunicante = datosComunicantes.First(Function(x) x.idColegiado = idComunicante)

                ' Sólo me interesa la CIF para las designaciones y los e-mail, de momento.
                If Not ListaCIFSComunicantes.Contains(comunicante.NIF) Then
                    ' The check is against the shared CIF list, so an ID already added, whether by
                    ' a colegiado or by an entity, is skipped, and the first display text seen for
                    ' an ID is the one kept.
                    ListaComunicantes.Add(comunicante.ApellidosNombreNumeroColegiado)
                    ListaCIFSComunicantes.Add(comunicante.NIF)
                End If

            Next

            Dim datosEntidades = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idColegiado Is Nothing AndAlso x.idComunicante > 0).GroupBy(Function(x) New With {
                x.idTramite,
                x.idComunicante
            }).ToList

            For Each item In datosEntidades
                Dim idTramiteRegistro = item.First.idTramite.Value
                Dim idComunicante = item.First.idComunicante.Value

                Dim comunicante = datosComunicantesEntidad.First(Function(x) x.idEntidad = idComunicante)

                ' Sólo me interesa la CIF para las designaciones y los e-mail, de momento.
                If Not ListaCIFSComunicantes.Contains(comunicante.CIF) Then
                    ListaComunicantes.Add(comunicante.RazonSocialCIF)
                    ListaCIFSComunicantes.Add(comunicante.CIF)
                End If

            Next

        Catch ex As Exception
            ' Rethrows with the same message. A failure here stops the method before the exit
            ' records are read, so the lists stay only partly filled and no property change is
            ' raised.
            Throw New Exception(ex.Message, ex)
        End Try


        ' Salidas
        Try
            ' Exit records follow the same pattern, with idEntidad taking the place of
            ' idComunicante to mark entity references.
            Dim datosTramites = Me.RegistroSalida.Select(Function(x) New With {
                                        .idTramite = x.idTramite,
                                        .idColegiado = x.idColegiado,
                                        .idEntidad = x.idEntidad
                                        }).ToList
            Dim cifsTramite = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idEntidad Is Nothing AndAlso x.idTramite > 0).Select(Function(x) x.idColegiado.Value).ToList
            Dim datosComunicantes = bd.Colegiados.Where(Function(x) cifsTramite.Contains(x.idColegiado)).ToList

            cifsTramite = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idColegiado Is Nothing AndAlso x.idEntidad > 0).Select(Function(x) x.idEntidad.Value).ToList
            Dim datosComunicantesEntidad = bd.Entidades.Where(Function(x) cifsTramite.Contains(x.idEntidad))

            ' Finalmente, hago el cruce
            Dim datosColegiados = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idEntidad Is Nothing AndAlso x.idTramite > 0).GroupBy(Function(x) New With {
                x.idTramite,
                x.idColegiado
            }).ToList

            For Each item In datosColegiados
                Dim idTramiteRegistro = item.First.idTramite.Value
                Dim idComunicante = item.First.idColegiado.Value

                Dim comunicante = datosComunicantes.First(Function(x) x.idColegiado = idComunicante)

                ' Sólo me interesa la CIF para las designaciones y los e-mail, de momento.
                If Not ListaCIFSComunicantes.Contains(comunicante.NIF) Then
                    ' Entry records were processed first, so a party that appears on both an entry
                    ' and an exit adds nothing here; for example, a NIF already listed from an
                    ' entry is not repeated.
                    ListaComunicantes.Add(comunicante.ApellidosNombreNumeroColegiado)
                    ListaCIFSComunicantes.Add(comunicante.NIF)
                End If

            Next

            Dim datosEntidades = datosTramites.Where(Function(x) x.idTramite > 0 AndAlso x.idColegiado Is Nothing AndAlso x.idEntidad > 0).GroupBy(Function(x) New With {
                x.idTramite,
                x.idEntidad
            }).ToList

            For Each item In datosEntidades
                Dim idTramiteRegistro = item.First.idTramite.Value
                Dim idComunicante = item.First.idEntidad.Value

                Dim comunicante = datosComunicantesEntidad.First(Function(x) x.idEntidad = idComunicante)

                ' Sólo me interesa la CIF para las designaciones y los e-mail, de momento.
                If Not ListaCIFSComunicantes.Contains(comunicante.CIF) Then
                    ListaComunicantes.Add(comunicante.RazonSocialCIF)
                    ListaCIFSComunicantes.Add(comunicante.CIF)
                End If

            Next


        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

        ' This line is reached only when both blocks finish without throwing, so listeners see the
        ' completed lists.
        OnPropertyChanged("ComunicantesTMP")
    End Sub

End Class
