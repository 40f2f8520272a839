' Fills in, for a batch of tramites, the display names and tax IDs of their communicants, using
' the entry and exit registry records linked to those tramites. The shared method makes two
' passes, first over RegistroEntrada and then over RegistroSalida. Each pass handles colegiados
' and entidades separately. A record that carries an entity id is credited to that entity, and a
' record with only a colegiado is credited to the colegiado. Names go into each tramite's lists in
' place, and a tax ID already in ListaCIFSComunicantes is never added twice across either pass.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity
Imports System.Web
Imports System.Data.SqlClient
Imports bdSOLDERELCrypt
Imports tsFluentFTP
Imports SOLDEREL.Crypto
Imports tsExceptions
Imports System.Linq.Dynamic

Partial Public Class tramites
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject


    ''' <summary>
    ''' Returns nothing: results are appended to the ListaComunicantes and ListaCIFSComunicantes of
    ''' the tramites passed in, and entries already there also count when checking for duplicates.
    ''' </summary>
    Public Shared Sub RellenaComunicantes(bd As BRISATRAEntities, ByVal ListaTramites As List(Of tramites))
        ' The ids are collected once so each Contains below becomes a set filter in a single
        ' query; an empty list matches no records and leaves every tramite unchanged.
        Dim ListaIDsTramites As List(Of Integer) = ListaTramites.Select(Function(x) x.idTramite).ToList
        Try
            '''''''''''''''''
            ' REGISTROS DE ENTRADA
            '''''''''''''''''
            'colegiados
            Dim ListaIdsTramiteColegiados = (From x In bd.RegistroEntrada
                                             Where x.idTramite.HasValue AndAlso ListaIDsTramites.Contains(x.idTramite)
                                             Select New With {x.idTramite, x.idColegiado, x.idComunicante}).ToList
            'colegiados
            Dim ListaIdsColegiados As List(Of Integer) = (From x In ListaIdsTramiteColegiados
                                                          Where x.idColegiado.HasValue AndAlso
                                                              Not x.idComunicante.HasValue
                                                          Select x.idColegiado.Value).ToList
            ' Loads every needed colegiado in one round trip instead of one query per registry
            ' row.
            Dim ListaColegiadosConEntrada As List(Of Colegiados) = (From x In bd.Colegiados Where ListaIdsColegiados.Contains(x.idColegiado)).ToList
            'Tramites. recorremos la lista de tramites registrados para ver si son 
            Dim GrupoTramiteColegiados = (From x In ListaIdsTramiteColegiados
                                          Where Not x.idComunicante.HasValue).GroupBy(Function(x) New With {x.idTramite, x.idColegiado}).ToList
            ' Grouping by tramite and colegiado collapses repeated rows, e.g. three entries of
            ' colegiado 12 on tramite 7 form one group, so only First of each group is read.
            For Each Tramitecolegiado In GrupoTramiteColegiados
                Dim idTramite As Integer = Tramitecolegiado.First.idTramite.Value
                Dim idColegiado As Integer = Tramitecolegiado.First.idColegiado.Value
                ' A match always exists here because the registry rows were filtered by the ids
                ' taken from ListaTramites.
                Dim Tramite As tramites = ListaTramites.First(Function(x) x.idTramite = idTramite)
                ' If a registry row points to a colegiado id with no Colegiados row, First throws
                ' and the catch below ends the method.
                Dim Colegiado As Colegiados = ListaColegiadosConEntrada.First(Function(x) x.idColegiado = idColegiado)
                ' Duplicates are detected by tax ID, not by display name, and colegiado NIFs share
                ' this list with entity CIFs.
                If Not Tramite.ListaCIFSComunicantes.Contains(Colegiado.NIF) Then
                    Tramite.ListaComunicantes.Add(Colegiado.ApellidosNombreNumeroColegiado)
                    Tramite.ListaCIFSComunicantes.Add(Colegiado.NIF)
                End If
            Next
            'entidades
            Dim ListaIdsEntidades As List(Of Integer) = (From x In ListaIdsTramiteColegiados
                                                         Where x.idComunicante.HasValue
                                                         Select x.idComunicante.Value).ToList
            ' Left as an IQueryable, so each First in the loop below sends its own query to the
            ' database.
            Dim ListaEntidades As IQueryable(Of Entidades) = From x In bd.Entidades Where ListaIdsEntidades.Contains(x.idEntidad)

            ' In entry records the entity is identified by idComunicante, and one group is built
            ' per tramite and entity pair.
            Dim GrupoTramiteEntidades = (From x In ListaIdsTramiteColegiados
                                         Where x.idComunicante.HasValue).GroupBy(Function(x) New With {x.idTramite, x.idComunicante}).ToList
            For Each Tramite In GrupoTramiteEntidades
                Dim idTramite As Integer = Tramite.First.idTramite.Value
                Dim idComunicante As Integer = Tramite.First.idComunicante.Value
                Dim Tramite2 As tramites = ListaTramites.First(Function(x) x.idTramite = idTramite)
                Dim Entidad As Entidades = ListaEntidades.First(Function(x) x.idEntidad = idComunicante)
                If Not Tramite2.ListaCIFSComunicantes.Contains(Entidad.CIF) Then
                    Tramite2.ListaComunicantes.Add(Entidad.RazonSocialCIF)
                    Tramite2.ListaCIFSComunicantes.Add(Entidad.CIF)
                End If
            Next
        Catch ex As Exception
            ' Rewraps with the same message and the original as InnerException; the exit pass is
            ' then skipped, but names already added stay on the tramites.
            Throw New Exception(ex.Message, ex)
        End Try
        ' The exit pass repeats the entry logic, except that the entity marker is idEntidad
        ' instead of idComunicante.
        Try
            '''''''''''''''''
            ' REGISTROS DE SALIDA
            '''''''''''''''''
            'colegiados
            Dim ListaIdsTramiteColegiadosSalida = (From x In bd.RegistroSalida
                                                   Where x.idTramite.HasValue AndAlso ListaIDsTramites.Contains(x.idTramite)
                                                   Select New With {x.idTramite, x.idColegiado, x.idEntidad}).ToList
            'colegiados
            Dim ListaIdsColegiados2 As List(Of Integer) = (From x In ListaIdsTramiteColegiadosSalida
                                                           Where x.idColegiado.HasValue AndAlso
                                                              Not x.idEntidad.HasValue
                                                           Select x.idColegiado.Value).ToList
            ' Colegiados are loaded only for exit rows that have no entity.
            Dim ListaColegiadosConSalida As List(Of Colegiados) = (From x In bd.Colegiados Where ListaIdsColegiados2.Contains(x.idColegiado)).ToList
            'Tramites. recorremos la lista de tramites registrados para ver si son 
            Dim GrupoTramiteColegiadosSalida = (From x In ListaIdsTramiteColegiadosSalida
                                                Where Not x.idEntidad.HasValue).GroupBy(Function(x) New With {x.idTramite, x.idColegiado}).ToList
            ' Because the CIF list is shared with the entry pass, a colegiado already added from
            ' an entry record is not added again here.
            For Each Tramitecolegiado In GrupoTramiteColegiadosSalida
                Dim idTramite As Integer = Tramitecolegiado.First.idTramite.Value
                Dim idColegiado As Integer = Tramitecolegiado.First.idColegiado.Value
                Dim Tramite As tramites = ListaTramites.First(Function(x) x.idTramite = idTramite)
                Dim Colegiado As Colegiados = ListaColegiadosConSalida.First(Function(x) x.idColegiado = idColegiado)
                If Not Tramite.ListaCIFSComunicantes.Contains(Colegiado.NIF) Then
                    Tramite.ListaComunicantes.Add(Colegiado.ApellidosNombreNumeroColegiado)
                    Tramite.ListaCIFSComunicantes.Add(Colegiado.NIF)
                End If
            Next
            'entidades
            Dim ListaIdsEntidadesSalida As List(Of Integer) = (From x In ListaIdsTramiteColegiadosSalida
                                                               Where x.idEntidad.HasValue
                                                               Select x.idEntidad.Value).ToList
            ' Also deferred, so each lookup at the loop's First hits the database again.
            Dim ListaEntidadesSalida As IQueryable(Of Entidades) = From x In bd.Entidades Where ListaIdsEntidadesSalida.Contains(x.idEntidad)

            Dim GrupoTramiteEntidadesSalida = (From x In ListaIdsTramiteColegiadosSalida
                                               Where x.idEntidad.HasValue).GroupBy(Function(x) New With {x.idTramite, x.idEntidad}).ToList
            For Each Tramite In GrupoTramiteEntidadesSalida
                Dim idTramite As Integer = Tramite.First.idTramite.Value
                Dim idEntidad As Integer = Tramite.First.idEntidad.Value
                Dim Tramite2 As tramites = ListaTramites.First(Function(x) x.idTramite = idTramite)
                ' An idEntidad with no Entidades row makes First throw, and the catch below wraps
                ' the error.
                Dim Entidad As Entidades = ListaEntidadesSalida.First(Function(x) x.idEntidad = idEntidad)
                If Not Tramite2.ListaCIFSComunicantes.Contains(Entidad.CIF) Then
                    Tramite2.ListaComunicantes.Add(Entidad.RazonSocialCIF)
                    Tramite2.ListaCIFSComunicantes.Add(Entidad.CIF)
                End If
            Next
        Catch ex As Exception
            ' Wrapped the same way as the entry pass, so callers see one exception type from
            ' either pass.
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
End Class
