' Builds the list of documents that were sent in the "pending credit" listing within a date range,
' each with its work data, municipality, assigned person, collaborators, properties and visa date.
' Document ids are found first, and the related collaborators, properties and file transfer dates
' are then loaded in separate queries for those ids. All of it is joined in memory. The whole load
' is retried after an exception, and the result is sorted by document file number.
Imports System.Data.Entity

Partial Public Class DocumentosExtendidos
    Public Shared Function ObtieneDocumentosExtendidosEnviadosEnListadoPendienteAbono(bd As BRISATRAEntities, FechaInicio As Date, FechaFin As Date) As List(Of DocumentosExtendidos)
        Dim ListadoResultado As New List(Of DocumentosExtendidos)
        ' Counts failed attempts. After the first three failures the load is retried. The fourth
        ' failure is rethrown, so there are at most four attempts.
        Dim FallosConsecutivos As Integer = 0
        ' With the strict "<" below, moving the end one day ahead includes every time on
        ' the last day of the range. It is done once, before any retry.
        FechaFin = FechaFin.AddDays(1)
        Do
            Try
                ' Municipality names and person full names are read in full into memory on every
                ' attempt. They are matched against each document later in the in-memory joins.
                Dim Municipios = (From l In bd.Municipios.AsNoTracking Select New With {.CodigoMunicipio = l.CodigoMunicipio, .Nombre = l.Nombre}).ToList()
                Dim Personas = (From l In bd.Personas.AsNoTracking Select New With {.idPersona = l.idPersona, .NombreCompleto = l.Apellidos & ", " & l.Nombre}).ToList()

                Dim Trabajos As IQueryable(Of norviVan.Trabajos) = Nothing
                Dim ArqInter As IQueryable(Of norviVan.ArqInter) = Nothing
                Dim Propiedades As IQueryable(Of norviVan.Propiedades) = Nothing

                Dim tasks(0) As Object

                ' Grouping by document gives one row per document even when it was sent several
                ' times in the range, and FechaGestion keeps the earliest sending. For example,
                ' sendings on the 3rd and the 10th give FechaGestion on the 3rd.
                Dim ListadoPendientes = (From l In bd.gestionesdocumentos
                                         Where l.FechaCreacion >= FechaInicio AndAlso l.FechaCreacion < FechaFin AndAlso l.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_EN_LISTADO_PENDIENTES_ABONO
                                         Group l By l.idDocumento Into FechaGestion = Min(l.FechaCreacion) Join d In bd.Documentos On idDocumento Equals d.idDocumento Select New With {.Documento = d, .FechaGestion = FechaGestion}).AsQueryable

                ' Runs the query and brings the flat projection into memory. Whether the document
                ' has visa notes is worked out in the database through Any.
                Dim tr = ListadoPendientes.Select(Function(x) New With {.FechaGestion = x.FechaGestion, .NumeroExpedienteDocumento = x.Documento.NumeroExpedienteDocumento,
                                                                        .idEstado = x.Documento.idEstado, .idEstadoActual = x.Documento.idEstadoActual, .Color = x.Documento.estadoscolegio.Color, .Facturas = x.Documento.facturasemitidas, .idTipoDocumento = x.Documento.idTipoDocumento, .idTipoDocumentoSOLDEREL = x.Documento.idTipoDocumentoSOLDEREL, .FechaVisado = x.Documento.FechaVisado, .NRL = x.Documento.NRL, .idDocumento = x.Documento.idDocumento, .ClaseTrabajo = x.Documento.Trabajos.ClaseTrabajo, .Domicilio = x.Documento.Trabajos.Domicilio, .CodigoMunicipio = x.Documento.Trabajos.CodigoMunicipio, .NumeroExpediente = x.Documento.Trabajos.NumeroExpediente, .NTL = x.Documento.Trabajos.NTL, .FechaCreacion = x.Documento.Trabajos.FechaCreacion, .idTipoActuacion = x.Documento.Trabajos.idTipoActuacion, .idPersonaAsignada = x.Documento.Trabajos.idPersonaAsignada, .DescripcionFases = x.Documento.Trabajos.DescripcionFases, .idTrabajo = x.Documento.idTrabajo, .DescripcionTrabajo = x.Documento.Trabajos.DescripcionTrabajo, .ContieneNotasVisado = x.Documento.notasvisado.Any}).ToList

                ' The ids of the selected documents limit each of the following queries to these
                ' documents.
                Dim ListadoDocumentosFiltrados As List(Of Integer) = tr.Select(Function(x) x.idDocumento).ToList
                ' Keeps only files that have a transfer date and takes the latest date per
                ' document. A document with no such file has no entry here.
                Dim ListadoFiltradosPorFechaVisado = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.FechaTraspasoAHP.HasValue AndAlso ListadoDocumentosFiltrados.Contains(x.idDocumento)).GroupBy(Function(x) x.idDocumento).Select(Function(x) New With {.idDocumento = x.Key, .FechaTraspasoAHP = x.Max(Function(y) y.FechaTraspasoAHP)}).ToList
                Dim ListadoArqInter = (From l In bd.ArqInter Where ListadoDocumentosFiltrados.Contains(l.idDocumento) Select New ArqInterExtendido With {.idDocumento = l.idDocumento, .idColegiado = l.idColegiado, .Nombre = l.Colegiados.Nombre, .Apellidos = l.Colegiados.Apellidos, .NumeroColegiado = l.Colegiados.NumeroColegiado}).ToList

                Dim ListadoPropiedades = (From l In bd.Propiedades Where ListadoDocumentosFiltrados.Contains(l.idDocumento) Select New PropiedadesExtendido With {.idDocumento = l.idDocumento, .idPropiedad = CInt(l.idEntidad), .RazonSocial = l.Entidades.RazonSocial, .CIF = l.Entidades.CIF}).ToList


                ' The group joins keep a document even when it has no collaborators or properties,
                ' giving an empty group. The inner joins drop any document whose municipality code
                ' is missing from Municipios or that has no file transfer date. Documents with
                ' visa notes are excluded. FechaVisado in the result comes from the latest
                ' transfer date, not from the document's own FechaVisado.
                Dim ListadoFinal = (From l In tr
                                    Group Join arqinterfiltradas In ListadoArqInter On l.idDocumento Equals arqinterfiltradas.idDocumento Into listadoarqintergrupo = Group
                                    Group Join bf In ListadoPropiedades On l.idDocumento Equals bf.idDocumento Into listadoprops = Group
                                    Join mun In Municipios On l.CodigoMunicipio Equals mun.CodigoMunicipio
                                    Join bk In ListadoFiltradosPorFechaVisado On l.idDocumento Equals bk.idDocumento
                                    Where l.ContieneNotasVisado = False).ToList
                ' PersonaAsignada stays Nothing when no person is assigned or the id is not found.
                ListadoResultado = (From x In ListadoFinal Select New DocumentosExtendidos With {.idDocumento = x.l.idDocumento, .FechaGestion = x.l.FechaGestion, .NumeroExpedienteDocumento = x.l.NumeroExpedienteDocumento, .idEstado = x.l.idEstado, .idTipoActuacion = x.l.idTipoActuacion, .idTipoDocumento = x.l.idTipoDocumento, .ClaseTrabajo = x.l.ClaseTrabajo, .Domicilio = x.l.Domicilio, .CodigoMunicipio = x.l.CodigoMunicipio, .Municipio = x.mun.Nombre, .NumeroExpediente = x.l.NumeroExpediente, .NTL = x.l.NTL, .FechaCreacion = x.l.FechaCreacion, .PersonaAsignada = Personas.Where(Function(p) x.l.idPersonaAsignada.HasValue AndAlso p.idPersona = x.l.idPersonaAsignada.Value).Select(Function(p) p.NombreCompleto).FirstOrDefault, .DescripcionFases = x.l.DescripcionFases, .idTrabajo = x.l.idTrabajo, .ArqInter = x.listadoarqintergrupo.ToList, .Propiedades = x.listadoprops.ToList, .DescripcionTrabajo = x.l.DescripcionTrabajo, .FechaVisado = x.bk.FechaTraspasoAHP, .idEstadoActual = x.l.idEstadoActual, .color = x.l.Color}).ToList

            Catch ex As Exception
                FallosConsecutivos += 1
                ' The new exception keeps the original message and carries the original as its
                ' inner exception.
                If FallosConsecutivos > 3 Then
                    Throw New Exception(ex.Message, ex)
                End If
                ' Reruns the whole load from the start. FechaFin is not shifted again because that
                ' happens before the loop.
                Continue Do
            End Try
            ' Reached only after an attempt succeeds.
            Exit Do
        Loop
        ' Sorting happens here, after the loop, so it applies to the result of the successful
        ' attempt.
        Return ListadoResultado.OrderBy(Function(x) x.NumeroExpedienteDocumento).ToList
    End Function
End Class
