' Builds the list of stamped planning documents for a listing, each with its work data,
' municipality name, assigned person, architects and owners, optionally filtered by action type
' and entry-date range. Four queries over documents, ArqInter, Propiedades and FicherosColegiados
' share the same base predicate and receive the same optional filters, so the child rows refer
' only to documents in the main set. Each query is materialized and the results are joined in
' memory by idDocumento. Any exception restarts the whole build, and the last one is rethrown once
' the retry limit is passed.
Imports System.Data.Entity
Imports System.Linq.Dynamic.Core

Partial Public Class DocumentosExtendidos

    ''' <summary>
    ''' A Nothing TipoActuacion, FechaInicio or FechaFin means no filter on that criterion. Only
    ''' documents with at least one architect and a municipality matching their CodigoMunicipio end
    ''' up in the result.
    ''' </summary>
    Public Shared Function ObtieneDocumentosPlaneamientoExtendidos(ByVal bd As BRISATRAEntities, ByVal TipoActuacion As Int32?, ByVal FechaInicio As Date?, ByVal FechaFin As Date?) As List(Of DocumentosExtendidos)
        Dim res As New List(Of DocumentosExtendidos)
        ' Counts failed attempts; it is declared before the retry label so it keeps growing across
        ' retries instead of being reset.
        Dim intentos As Integer = 0
        If FechaFin IsNot Nothing Then
            ' The end date is made exclusive of the following day, so the whole last
            ' day is included. Given an end date of day 10, entries are kept while
            ' FechaEntrada is earlier than day 11, including those late on day 10.
            ' It is shifted once, before any retry.
            FechaFin = FechaFin.Value.AddDays(1)
        End If

reintento:
        Try

            ' Municipalities and people are loaded whole into memory because they are matched
            ' later in the in-memory join rather than in SQL.
            Dim listamunicipios = (From x In bd.Municipios.AsNoTracking Select New With {Key .CodigoMunicipio = x.CodigoMunicipio, Key .Nombre = x.Nombre}).ToList()
            ' NombreCompleto puts surnames first, so Apellidos "A" and Nombre "B" give "A, B".
            Dim listaPersonas = (From x In bd.Personas.AsNoTracking Select New With {Key .idPersona = x.idPersona, Key .NombreCompleto = x.Apellidos + ", " + x.Nombre}).ToList()

            Dim ListaTrabajos As IQueryable(Of Trabajos) = Nothing
            Dim ListaArquitectos As IQueryable(Of ArqInter) = Nothing
            Dim ListaDocsConDatos As IQueryable(Of Documentos) = Nothing
            Dim ListaPropiedades As IQueryable(Of Propiedades) = Nothing
            Dim ListaFC As IQueryable(Of FicherosColegiados) = Nothing
            Dim totalRegistros As Integer = 0


            ' Base predicate: stamped date present, state VISADO, and either a document type whose
            ' code starts with "G2." or a TipoSello from 20 up to but not including 90. A
            ' TipoSello of 20 passes, 90 does not. OrElse binds more loosely than AndAlso and And,
            ' so the two alternatives are each complete conditions.
            ListaDocsConDatos = bd.Documentos.Where(Function(x) x.FechaVisado IsNot Nothing AndAlso
                                                        x.idEstado = Estados.EstadosDocumento.VISADO AndAlso
                                                        (x.idTipoDocumento IsNot Nothing AndAlso x.TiposDocumentos.Codigo.StartsWith("G2.") OrElse
                                                         x.TipoSello.HasValue AndAlso x.TipoSello.Value >= 20 And x.TipoSello.Value < 90
                                                        )
                                                     ).AsNoTracking

            ' The same predicate is applied through the Documentos navigation, so architect rows
            ' are loaded only for documents that can appear in the main list.
            ListaArquitectos = bd.ArqInter.Where(Function(x) x.Documentos.FechaVisado IsNot Nothing AndAlso
                                                      x.Documentos.idEstado = Estados.EstadosDocumento.VISADO AndAlso
                                                      (x.Documentos.idTipoDocumento IsNot Nothing AndAlso
                                                       x.Documentos.TiposDocumentos.Codigo.StartsWith("G2.") OrElse
                                                       x.Documentos.TipoSello.HasValue AndAlso
                                                       x.Documentos.TipoSello.Value >= 20 And
                                                       x.Documentos.TipoSello.Value < 90
                                                      )
                                                    ).AsNoTracking
            ' Same base predicate, reached through Documentos, limiting owner rows to the
            ' candidate documents.
            ListaPropiedades = bd.Propiedades.Where(Function(x) x.Documentos.FechaVisado IsNot Nothing AndAlso
                                                     x.Documentos.idEstado = Estados.EstadosDocumento.VISADO AndAlso
                                                     (x.Documentos.idTipoDocumento IsNot Nothing AndAlso
                                                      x.Documentos.TiposDocumentos.Codigo.StartsWith("G2.") OrElse
                                                      x.Documentos.TipoSello.HasValue AndAlso
                                                      x.Documentos.TipoSello.Value >= 20 And
                                                      x.Documentos.TipoSello.Value < 90
                                                     )
                                                   ).AsNoTracking

            ' Same base predicate for the FicherosColegiados rows, which are used only to find the
            ' latest FechaTraspasoAHP per document.
            ListaFC = bd.FicherosColegiados.Where(Function(x) x.Documentos.FechaVisado IsNot Nothing AndAlso
                                                       x.Documentos.idEstado = Estados.EstadosDocumento.VISADO AndAlso
                                                       (x.Documentos.idTipoDocumento IsNot Nothing AndAlso
                                                        x.Documentos.TiposDocumentos.Codigo.StartsWith("G2.") OrElse
                                                        x.Documentos.TipoSello.HasValue AndAlso
                                                        x.Documentos.TipoSello.Value >= 20 And
                                                        x.Documentos.TipoSello.Value < 90
                                                       )
                                                     ).AsNoTracking


            ' The action-type filter is added to all four queries together so the child lists stay
            ' aligned with the document list.
            If TipoActuacion IsNot Nothing Then
                ListaDocsConDatos = ListaDocsConDatos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion)
                ListaArquitectos = ListaArquitectos.Where(Function(x) x.Documentos.Trabajos.idTipoActuacion = TipoActuacion)
                ListaPropiedades = ListaPropiedades.Where(Function(x) x.Documentos.Trabajos.idTipoActuacion = TipoActuacion)
                ListaFC = ListaFC.Where(Function(x) x.Documentos.Trabajos.idTipoActuacion = TipoActuacion)

            End If


            ' Both branches require NumeroExpedienteDocumento. The date branch also applies an
            ' inclusive start and an exclusive, already shifted, end on FechaEntrada. With a start
            ' of day 1 and an end of day 10, entries from day 1 up to but not including day 11 are
            ' kept, and either bound may be absent on its own.
            If (FechaInicio IsNot Nothing OrElse FechaFin IsNot Nothing) Then
                'Remover los documentos que no tengan expediente.
                ListaDocsConDatos = ListaDocsConDatos.Where(Function(x) x.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                                    (FechaInicio.HasValue = False OrElse x.FechaEntrada >= FechaInicio.Value) AndAlso
                                                                    (FechaFin.HasValue = False OrElse x.FechaEntrada < FechaFin.Value)
                                                                )
                ListaArquitectos = ListaArquitectos.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                                    (FechaInicio.HasValue = False OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso
                                                                    (FechaFin.HasValue = False OrElse x.Documentos.FechaEntrada < FechaFin.Value)
                                                                  )
                ListaPropiedades = ListaPropiedades.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                                    (FechaInicio.HasValue = False OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso
                                                                    (FechaFin.HasValue = False OrElse x.Documentos.FechaEntrada < FechaFin.Value)
                                                                 )
                ListaFC = ListaFC.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                                    (FechaInicio.HasValue = False OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso
                                                                    (FechaFin.HasValue = False OrElse x.Documentos.FechaEntrada < FechaFin.Value)
                                                                     )
            Else
                ' Without dates, only the expediente requirement is added, again to all four
                ' queries, so the document list and the child lists keep the same filters.
                ListaDocsConDatos = ListaDocsConDatos.Where(Function(x) x.NumeroExpedienteDocumento IsNot Nothing)
                ListaArquitectos = ListaArquitectos.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing)
                ListaPropiedades = ListaPropiedades.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing)
                ListaFC = ListaFC.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing)

            End If


            ' Sorting happens in SQL before projection. ListaDocs keeps this order, and the
            ' in-memory join uses it as the outer sequence, so results stay newest-stamped first,
            ' with ties going to the higher idDocumento.
            ListaDocsConDatos = ListaDocsConDatos.OrderByDescending(Function(x) x.FechaVisado).ThenByDescending(Function(x) x.idDocumento)

            ' A single query flattens the document and its work into an anonymous row. Color falls
            ' back to 0 when there is no estadoscolegio, and ContieneNotasVisado is worked out in
            ' the database as an existence test rather than by loading the notes.
            Dim ListaDocs = (From x In ListaDocsConDatos Select New With
                         {
                            x.NumeroExpedienteDocumento,
                            x.idEstado,
                            x.idEstadoActual,
                            .Color = If(x.estadoscolegio Is Nothing, 0, x.estadoscolegio.Color),
                            x.idTipoDocumento,
                            x.idTipoDocumentoSOLDEREL,
                            x.FechaVisado,
                            x.NRL,
                            x.idDocumento,
                            x.Trabajos.ClaseTrabajo,
                            x.Trabajos.Domicilio,
                            x.Trabajos.CodigoMunicipio,
                            x.Trabajos.NumeroExpediente,
                            x.Trabajos.NTL,
                            x.Trabajos.FechaCreacion,
                            x.Trabajos.idTipoActuacion,
                            x.Trabajos.idPersonaAsignada,
                            x.Trabajos.DescripcionFases,
                            x.idTrabajo,
                            x.Trabajos.DescripcionTrabajo,
                            .ContieneNotasVisado = x.notasvisado.Any()
                         }).ToList()


            Dim listadoDocumentos = ListaDocs.[Select](Function(x) x.idDocumento).ToList()
            ' Grouped in SQL, so each document has at most one entry, holding its latest non-null
            ' FechaTraspasoAHP. Rows dated day 3 and day 5 give day 5, and documents with no dated
            ' rows have no entry at all.
            Dim ListaUEs = ListaFC.Where(Function(x) x.FechaTraspasoAHP IsNot Nothing).
                                   GroupBy(Function(x) x.idDocumento).
                                   Select(Function(x) New With {.idDocumento = x.Key, .FechaTraspasoAHP = x.Max(Function(y) y.FechaTraspasoAHP)}).ToList()

            ' One row per architect link, so a document with three architects contributes three
            ' rows, later gathered by the Group Join.
            Dim ListaArquitectosGrupo = (From x In ListaArquitectos
                                         Select New ArqInterExtendido With
                                         {
                                            .idDocumento = x.idDocumento,
                                            .idColegiado = x.idColegiado,
                                            .Nombre = x.Colegiados.Nombre,
                                            .Apellidos = x.Colegiados.Apellidos,
                                            .NumeroColegiado = x.Colegiados.NumeroColegiado
                                         }).ToList()

            ' One row per owner link, with idEntidad converted to Int32. A document with no owners
            ' gets an empty Propiedades list rather than being dropped.
            Dim ListadoPropiedades = (From x In ListaPropiedades
                                      Select New PropiedadesExtendido() With {
                                          .idDocumento = x.idDocumento,
                                          .idPropiedad = CType(x.idEntidad, Int32),
                                          .RazonSocial = x.Entidades.RazonSocial,
                                          .CIF = x.Entidades.CIF
                                      }).ToList()


            ' In-memory join over the materialized lists. The inner Join drops any document whose
            ' CodigoMunicipio has no municipality, and Where Arquitectos.Any() drops documents
            ' with no architect. Because ListaUEs has at most one entry per document,
            ' DefaultIfEmpty yields exactly one row per document and adds no duplicates.
            ' PersonaAsignada scans listaPersonas and is Nothing when there is no assigned person
            ' or no match. For example, a document with two architects and no owners gives one
            ' result with two ArqInter and empty Propiedades.
            res = (From d In ListaDocs
                   Group Join arq In ListaArquitectosGrupo
                     On d.idDocumento Equals arq.idDocumento
                   Into Arquitectos = Group
                   Group Join prop In ListadoPropiedades
                    On d.idDocumento Equals prop.idDocumento
                    Into Propiedades = Group
                   Join m In listamunicipios
                     On d.CodigoMunicipio Equals m.CodigoMunicipio
                   Group Join ue In ListaUEs
                     On d.idDocumento Equals ue.idDocumento
                     Into UEs = Group
                   From ue In UEs.DefaultIfEmpty()
                   Where Arquitectos.Any()
                   Select New DocumentosExtendidos With
                         {
                            .NumeroExpedienteDocumento = d.NumeroExpedienteDocumento,
                            .IdEstado = d.idEstado,
                            .idEstadoActual = d.idEstadoActual,
                            .Color = d.Color,
                            .IdTipoDocumento = d.idTipoDocumento,
                            .IdTipoDocumentoSOLDEREL = d.idTipoDocumentoSOLDEREL,
                            .FechaVisado = d.FechaVisado,
                            .NRL = d.NRL,
                            .IdDocumento = d.idDocumento,
                            .ClaseTrabajo = d.ClaseTrabajo,
                            .Domicilio = d.Domicilio,
                            .Municipio = m.Nombre,
                            .CodigoMunicipio = d.CodigoMunicipio,
                            .NumeroExpediente = d.NumeroExpediente,
                            .NTL = d.NTL,
                            .FechaCreacion = d.FechaCreacion,
                            .idTipoActuacion = d.idTipoActuacion,
                            .idPersonaAsignada = d.idPersonaAsignada,
                            .PersonaAsignada = listaPersonas.Where(Function(p) d.idPersonaAsignada.HasValue AndAlso p.idPersona = d.idPersonaAsignada.Value).Select(Function(p) p.NombreCompleto).FirstOrDefault,
                            .DescripcionFases = d.DescripcionFases,
                            .idTrabajo = d.idTrabajo,
                            .DescripcionTrabajo = d.DescripcionTrabajo,
                            .ContieneNotasVisado = d.ContieneNotasVisado,
                            .ArqInter = Arquitectos.ToList,
                            .Propiedades = Propiedades.ToList
                         }).ToList()


            ' Leaving from inside the Try ends the retry loop on success.
            Return res
        Catch ex As Exception

            ' The whole build restarts from the label on any exception type, rereading all lists
            ' from the same context.
            intentos = intentos + 1

            ' The check runs after the increment, so the build runs at most four times in total:
            ' after the fourth failure intentos is 4 and the exception is thrown.
            If intentos > 3 Then
                ' The last failure is wrapped with its own message and kept as the inner
                ' exception; earlier failures are not reported.
                Throw New Exception(ex.Message, ex)
            End If

            ' Jumping back lands after the FechaFin shift, so the date bounds stay the same across
            ' attempts.
            GoTo reintento
        End Try

    End Function

End Class
