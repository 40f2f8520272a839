' Searches documents for a listing and returns them as DocumentosExtendidos rows with their job
' data, municipality name, assigned person, linked colegiados, owners and a transfer flag. The
' search text is first classified by its shape. A recognised reference pins the query to that one
' field, while free text or no text takes the general path with the date, state, colegiado,
' revision and visado filters. Four parallel queries over documents, ArqInter, owners and
' colegiado files are narrowed in step, materialised, then joined in memory on idDocumento. A
' reference search that finds nothing is rerun on the general path, and an exception restarts the
' whole search, for up to four attempts.
Imports System.Data.Entity
Imports Newtonsoft.Json

Partial Public Class DocumentosExtendidos
#Region "funciones para recuperación de documentos con restricciones"
    ''' <summary>
    ''' The date range, state lists, colegiado, revision and Incluirtodos filters only act on the
    ''' general path; a recognised reference search honours only TipoActuacion. A filter passed as
    ''' Nothing is left off. SoloConUsos keeps only documents that have usage breakdown rows, and
    ''' only when the list holds between 1 and 99 entries.
    ''' </summary>
    Public Shared Function ObtieneDocumentosExtendidos(bd As BRISATRAEntities, TipoActuacion As Integer?, SoloPendientesRevisionSOLDEREL As Boolean, FechaInicio As Date?, FechaFin As Date?, Incluirtodos As Boolean, idColegiado As Integer?, EstadosSOLDEREL As List(Of Object), EstadosColegiado As List(Of Object), TextoBusqueda As String, Optional SoloConUsos As Boolean = False) As List(Of DocumentosExtendidos)
        Dim resultado As New List(Of DocumentosExtendidos)
        ' Counts failed attempts for the catch block. It is declared before the labels, so a
        ' restart keeps the count.
        Dim i As Integer = 0
        ' The end date moves forward one day and is compared with <, so entries made at any
        ' time on the end day still match. It is shifted once, before any retry.
        If FechaFin IsNot Nothing Then FechaFin = FechaFin.Value.AddDays(1)
' A restart after an exception lands here. It reloads the lookup lists and reclassifies the text,
' so TipoBusqueda goes back to its text-derived value.
Inicio:
        Try
            ' Municipalities and people are loaded whole into memory because the final join and
            ' the assigned-person name are resolved against these lists in memory, not in SQL.
            Dim MunicipiosC = (From x In bd.Municipios.AsNoTracking Select x.CodigoMunicipio, x.Nombre).ToList
            Dim PersonasC = (From x In bd.Personas.AsNoTracking Select x.idPersona, NombreCompleto = x.Apellidos & ", " & x.Nombre).ToList
            Dim Trabajos As IQueryable(Of Trabajos) = Nothing
            Dim ArqInter As IQueryable(Of ArqInter) = Nothing
            Dim Documentos As IQueryable(Of Documentos) = Nothing
            Dim Propiedades As IQueryable(Of Propiedades) = Nothing
            Dim FicherosColegiados As IQueryable(Of FicherosColegiados) = Nothing
            ' 0 is the general path, also used for free text; 1 to 6 are reference searches on one
            ' field. Text that contains a space always stays 0.
            Dim TipoBusqueda As Integer = 0
            If TextoBusqueda <> "" Then
                If TextoBusqueda.Split(" ").Length = 1 Then
                    ' In Like patterns # is one digit, ? is any one character and * is any run.
                    ' Later tests override earlier ones: "1234-567890" is 1, but "1234-567890.123"
                    ' is 2 and queries NRL instead.
                    If TextoBusqueda Like "####-######" Then TipoBusqueda = 1
                    If TextoBusqueda Like "####-######.###" Then TipoBusqueda = 2
                    ' Type 3 is a full expediente number such as "12/X34567", "R12/X3456" or
                    ' "A12345678". Type 4 is the same with a three-digit suffix, for example
                    ' "12/X34567-001".
                    If TextoBusqueda Like "##/?#####" OrElse TextoBusqueda Like "R##/?####" OrElse TextoBusqueda Like "A########" Then TipoBusqueda = 3
                    If TextoBusqueda Like "##/?#####-###" OrElse TextoBusqueda Like "R##/?####-###" OrElse TextoBusqueda Like "A########-###" Then TipoBusqueda = 4
                    ' Type 5 catches a short, unpadded expediente such as "12/45": under 10
                    ' characters, or under 11 with a leading R. Its number part is zero-padded
                    ' further down.
                    If TipoBusqueda = 0 AndAlso (((TextoBusqueda Like "##/*") AndAlso Not TextoBusqueda.Length >= 10) OrElse (TextoBusqueda Like "R##/*" AndAlso TextoBusqueda.Length < 11)) Then TipoBusqueda = 5
                    ' Type 6 is a bare number of up to six characters whose first character is a
                    ' digit or "I" and whose second, if any, is a digit, for example "123". It is
                    ' read as an expediente of the current year.
                    If TipoBusqueda = 0 AndAlso TextoBusqueda.Length < 7 AndAlso "01234567890I".Contains(TextoBusqueda.Substring(0, 1)) AndAlso (1 = TextoBusqueda.Length OrElse "01234567890".Contains(TextoBusqueda.Substring(1, 1))) Then TipoBusqueda = 6
                End If
            End If

            ' Parameter array for the dynamic Where calls; the state expressions built below
            ' contain no @ placeholders.
            Dim args(0) As Object
' A reference search that returned nothing jumps back here with TipoBusqueda reset to 0. The same
' call then reruns as a general search, and the free-text filter further down still applies.
Repetir:
            ' Most filters narrow all four queries alike, so the attached colegiados, owners and
            ' files follow the same document set. Rows outside that set find no partner in the
            ' later in-memory join.
            If TipoBusqueda = 0 Then
                If SoloPendientesRevisionSOLDEREL Then
                    Documentos = bd.Documentos.AsNoTracking.Where(Function(x) x.PendienteRevisionSOLDEREL).AsQueryable
                    ArqInter = bd.ArqInter.AsNoTracking.Where(Function(x) x.Documentos.PendienteRevisionSOLDEREL).AsQueryable
                    Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.PendienteRevisionSOLDEREL).AsQueryable
                    FicherosColegiados = bd.FicherosColegiados.Where(Function(x) x.Documentos.PendienteRevisionSOLDEREL)
                Else
                    Documentos = bd.Documentos.AsNoTracking.AsQueryable
                    ArqInter = bd.ArqInter.AsNoTracking.AsQueryable
                    Propiedades = bd.Propiedades.AsNoTracking.AsQueryable
                    FicherosColegiados = bd.FicherosColegiados.AsNoTracking.AsQueryable
                End If
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion)
                    ArqInter = ArqInter.Where(Function(x) x.Documentos.Trabajos.idTipoActuacion = TipoActuacion)
                    Propiedades = Propiedades.Where(Function(x) x.Documentos.Trabajos.idTipoActuacion = TipoActuacion)
                    FicherosColegiados = FicherosColegiados.Where(Function(x) x.Documentos.Trabajos.idTipoActuacion = TipoActuacion)
                End If
                ' FechaInicio is inclusive and the shifted FechaFin exclusive, and either bound
                ' may be absent. Both branches drop documents that have no
                ' NumeroExpedienteDocumento.
                If FechaInicio IsNot Nothing OrElse FechaFin IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.NumeroExpedienteDocumento IsNot Nothing AndAlso (FechaInicio Is Nothing OrElse x.FechaEntrada >= FechaInicio.Value) AndAlso (FechaFin Is Nothing OrElse x.FechaEntrada < FechaFin.Value))
                    ArqInter = ArqInter.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso (FechaInicio Is Nothing OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso (FechaFin Is Nothing OrElse x.Documentos.FechaEntrada < FechaFin.Value))
                    Propiedades = Propiedades.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso (FechaInicio Is Nothing OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso (FechaFin Is Nothing OrElse x.Documentos.FechaEntrada < FechaFin.Value))
                    FicherosColegiados = FicherosColegiados.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso (FechaInicio Is Nothing OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso (FechaFin Is Nothing OrElse x.Documentos.FechaEntrada < FechaFin.Value))
                Else
                    Documentos = Documentos.Where(Function(x) x.NumeroExpedienteDocumento IsNot Nothing)
                    ArqInter = ArqInter.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing)
                    Propiedades = Propiedades.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing)
                    FicherosColegiados = FicherosColegiados.Where(Function(x) x.Documentos.NumeroExpedienteDocumento IsNot Nothing)
                End If
                ' Documents are kept only if this colegiado is linked to them, and ArqInter keeps
                ' only this colegiado's rows. As a result, each result's ArqInter list holds just
                ' that person.
                If idColegiado IsNot Nothing Then
                    ArqInter = ArqInter.Where(Function(x) x.idColegiado = idColegiado.Value).AsQueryable
                    Documentos = Documentos.Where(Function(x) x.ArqInter.Any(Function(y) y.idColegiado = idColegiado.Value))
                    Propiedades = Propiedades.Where(Function(x) x.Documentos.ArqInter.Any(Function(y) y.idColegiado = idColegiado.Value))
                    FicherosColegiados = bd.FicherosColegiados.Where(Function(x) x.Documentos.ArqInter.Any(Function(y) y.idColegiado = idColegiado.Value))
                End If
                If EstadosSOLDEREL IsNot Nothing AndAlso EstadosSOLDEREL.Count > 0 Then
                    Dim condicion As String = ""
                    For Each estado As Object In EstadosSOLDEREL
                        ' This builds "idEstadoActual=1or idEstadoActual=2" once the leading "or "
                        ' is cut off. An empty list, like Nothing, filters nothing.
                        condicion &= "or idEstadoActual=" & estado.ToString
                    Next
                    ' The state lists narrow only Documentos; the later join drops unmatched rows
                    ' from the other queries. When both lists are given, a document must match one
                    ' state from each.
                    Documentos = tsl5.Extensiones.DynamicQueryable.Where(Documentos, condicion.Substring(3), args)
                End If
                If EstadosColegiado IsNot Nothing AndAlso EstadosColegiado.Count > 0 Then
                    Dim condicion As String = ""
                    For Each estado As Object In EstadosColegiado
                        condicion &= "or idEstado=" & estado.ToString
                    Next
                    Documentos = tsl5.Extensiones.DynamicQueryable.Where(Documentos, condicion.Substring(3), args)
                End If
                ' Without Incluirtodos, documents that already have a FechaVisado are left out.
                ' Ordering is set only on this path: newest FechaEntrada first, with the higher
                ' idDocumento breaking ties. The in-memory joins keep this order.
                If Not Incluirtodos Then
                    Documentos = Documentos.Where(Function(x) x.FechaVisado Is Nothing).OrderByDescending(Function(x) x.FechaEntrada).ThenByDescending(Function(x) x.idDocumento)
                    ArqInter = ArqInter.Where(Function(x) x.Documentos.FechaVisado Is Nothing)
                    Propiedades = Propiedades.Where(Function(x) x.Documentos.FechaVisado Is Nothing)
                    FicherosColegiados = FicherosColegiados.Where(Function(x) x.Documentos.FechaVisado Is Nothing)
                Else
                    Documentos = Documentos.OrderByDescending(Function(x) x.FechaEntrada).ThenByDescending(Function(x) x.idDocumento)
                End If
            End If
            ' Reference searches start fresh from the tables and ignore the general filters; only
            ' TipoActuacion still narrows Documentos. Type 1 matches the job's NTL exactly.
            If TipoBusqueda = 1 Then
                Documentos = bd.Documentos.AsNoTracking.Where(Function(x) x.Trabajos.NTL = TextoBusqueda).AsQueryable
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion).AsQueryable
                End If
                ArqInter = bd.ArqInter.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NTL = TextoBusqueda).AsQueryable
                Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NTL = TextoBusqueda).AsQueryable
                FicherosColegiados = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NTL = TextoBusqueda).AsQueryable
            End If
            ' Type 2 matches the document's own NRL.
            If TipoBusqueda = 2 Then
                Documentos = bd.Documentos.Where(Function(x) x.NRL = TextoBusqueda).AsQueryable
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion).AsQueryable
                End If
                ArqInter = bd.ArqInter.Where(Function(x) x.Documentos.NRL = TextoBusqueda).AsQueryable
                Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.NRL = TextoBusqueda).AsQueryable
                FicherosColegiados = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.Documentos.NRL = TextoBusqueda).AsQueryable
            End If
            ' Type 3 matches the job's NumeroExpediente exactly as typed.
            If TipoBusqueda = 3 Then
                Documentos = bd.Documentos.Where(Function(x) x.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion).AsQueryable
                End If
                ArqInter = bd.ArqInter.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
                Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
                FicherosColegiados = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
            End If
            ' Type 4 matches the full document number, expediente plus suffix.
            If TipoBusqueda = 4 Then
                Documentos = bd.Documentos.AsNoTracking.Where(Function(x) x.NumeroExpedienteDocumento = TextoBusqueda).AsQueryable
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion).AsQueryable
                End If
                ArqInter = bd.ArqInter.AsNoTracking.Where(Function(x) x.Documentos.NumeroExpedienteDocumento = TextoBusqueda).AsQueryable
                Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.NumeroExpedienteDocumento = TextoBusqueda).AsQueryable
                FicherosColegiados = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.Documentos.NumeroExpedienteDocumento = TextoBusqueda).AsQueryable
            End If
            If TipoBusqueda = 5 Then
                ' Pads the part after the slash to six digits: "12/45" becomes "12/000045",
                ' "R12/45" becomes "R12/000045", and "12/" becomes "12/000000".
                Dim _TextoBusqueda As String = TextoBusqueda.Split("/")(0) & "/" & TextoBusqueda.Split("/")(1).PadLeft(6, "0")
                Documentos = bd.Documentos.AsNoTracking.Where(Function(x) x.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion).AsQueryable
                End If
                ArqInter = bd.ArqInter.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
                Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
                FicherosColegiados = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
            End If
            If TipoBusqueda = 6 Then
                ' Prefixes the last two digits of the current year, so "123" becomes "YY/000123",
                ' with YY taken from Today.
                Dim _TextoBusqueda As String = Today.Year.ToString.Substring(2) & "/" & TextoBusqueda.PadLeft(6, "0")
                Documentos = bd.Documentos.AsNoTracking.Where(Function(x) x.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
                If TipoActuacion IsNot Nothing Then
                    Documentos = Documentos.Where(Function(x) x.Trabajos.idTipoActuacion = TipoActuacion).AsQueryable
                End If
                ArqInter = bd.ArqInter.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
                Propiedades = bd.Propiedades.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
                FicherosColegiados = bd.FicherosColegiados.AsNoTracking.Where(Function(x) x.Documentos.Trabajos.NumeroExpediente = _TextoBusqueda).AsQueryable
            End If
            ' Fetches only the listed columns in one SQL query. Color falls back to 0 when the
            ' document has no estadoscolegio, and ContieneNotasVisado is true when any visado note
            ' exists.
            Dim Consulta = (From x In Documentos
                           Select New With {
                                .NumeroExpedienteDocumento = x.NumeroExpedienteDocumento,
                                .idEstado = x.idEstado,
                                .idEstadoActual = x.idEstadoActual,
                                .Color = (If(x.estadoscolegio Is Nothing, 0, x.estadoscolegio.Color)),
                                .idTipoDocumento = x.idTipoDocumento,
                                .idTipoDocumentoSOLDEREL = x.idTipoDocumentoSOLDEREL,
                                .FechaVisado = x.FechaVisado,
                                .NRL = x.NRL,
                                .idDocumento = x.idDocumento,
                                .ClaseTrabajo = x.Trabajos.ClaseTrabajo,
                                .Domicilio = x.Trabajos.Domicilio,
                                .CodigoMunicipio = x.Trabajos.CodigoMunicipio,
                                .NumeroExpediente = x.Trabajos.NumeroExpediente,
                                .NTL = x.Trabajos.NTL,
                                .FechaCreacion = x.Trabajos.FechaCreacion,
                                .idTipoActuacion = x.Trabajos.idTipoActuacion,
                                .idPersonaAsignada = x.Trabajos.idPersonaAsignada,
                                .DescripcionFases = x.Trabajos.DescripcionFases,
                                .idTrabajo = x.idTrabajo,
                                .DescripcionTrabajo = x.Trabajos.DescripcionTrabajo,
                                .ContieneNotasVisado = x.notasvisado.Any}).ToList

            ' Ids of every fetched document, taken before the free-text filter. They bound the
            ' usage lookup for SoloConUsos, whose result is then intersected with resultado.
            Dim lista As List(Of Integer) = (From x In Consulta Select x.idDocumento).ToList

            ' Only files with a FechaTraspasoAHP count. Grouping leaves at most one row per
            ' document, carrying its latest transfer date, so the later left join cannot duplicate
            ' documents.
            Dim FicherosColegiadosConsulta = FicherosColegiados.Where(Function(x) x.FechaTraspasoAHP.HasValue).GroupBy(Function(x) x.idDocumento).Select(Function(x) New With {.idDocumento = x.Key, .FechaTraspasoAHP = x.Max(Function(y) y.FechaTraspasoAHP)}).ToList

            ' Colegiado names and numbers come through the Colegiados navigation and are flattened
            ' into ArqInterExtendido rows, which are matched to documents later.
            Dim ArqInterConsulta = (From x In ArqInter
                        Select New ArqInterExtendido With {
                            .idDocumento = x.idDocumento,
                            .idColegiado = x.idColegiado,
                            .Nombre = x.Colegiados.Nombre,
                            .Apellidos = x.Colegiados.Apellidos,
                            .NumeroColegiado = x.Colegiados.NumeroColegiado}).ToList

            ' Owner rows are flattened to the entity's RazonSocial and CIF, and idPropiedad
            ' carries idEntidad.
            Dim PropiedadesConsulta = (From x In Propiedades
                                      Select New PropiedadesExtendido With {
                                          .idDocumento = x.idDocumento,
                                          .idPropiedad = x.idEntidad,
                                          .RazonSocial = x.Entidades.RazonSocial,
                                          .CIF = x.Entidades.CIF}).ToList

            ' Joins in memory on idDocumento. Colegiados and owners are group joins, so a document
            ' with none gets an empty list. The municipality join is inner, so a document whose
            ' job's CodigoMunicipio has no Municipios row is dropped. The files join is a left
            ' join that sets Traspasado.
            resultado = (From x In Consulta
                         Group Join y In ArqInterConsulta On x.idDocumento Equals y.idDocumento Into ListaColegiados = Group
                         Group Join z In PropiedadesConsulta On x.idDocumento Equals z.idDocumento Into ListaPropietarios = Group
                         Join mun In MunicipiosC On x.CodigoMunicipio Equals mun.CodigoMunicipio
                         Group Join f In FicherosColegiadosConsulta On x.idDocumento Equals f.idDocumento Into ListaFechas = Group
                         From fecha In ListaFechas.DefaultIfEmpty
                         Select New DocumentosExtendidos With {
                            .NumeroExpedienteDocumento = x.NumeroExpedienteDocumento,
                            .idEstado = If(x.idEstado Is Nothing, 0, x.idEstado),
                            .idEstadoActual = If(x.idEstadoActual Is Nothing, 0, x.idEstadoActual),
                            .Color = x.Color,
                            .idTipoDocumento = x.idTipoDocumento,
                            .idTipoDocumentoSOLDEREL = x.idTipoDocumentoSOLDEREL,
                            .FechaVisado = x.FechaVisado,
                            .NRL = x.NRL,
                            .idDocumento = x.idDocumento,
                            .ClaseTrabajo = x.ClaseTrabajo,
                            .Domicilio = x.Domicilio,
                            .Municipio = mun.Nombre,
                            .NumeroExpediente = x.NumeroExpediente,
                            .NTL = x.NTL,
                            .ComunTecnicoLocalizacion = x.NTL & If(x.NRL = Nothing, "", " - " + x.NRL),
                            .FechaCreacion = x.FechaCreacion,
                            .idTipoActuacion = x.idTipoActuacion,
                            .idPersonaAsignada = x.idPersonaAsignada,
                            .PersonaAsignada = If(x.idPersonaAsignada.GetValueOrDefault = 0, "", If(PersonasC.Any(Function(p) p.idPersona = x.idPersonaAsignada), PersonasC.FirstOrDefault(Function(p) p.idPersona = x.idPersonaAsignada).NombreCompleto, "")),
                            .DescripcionFases = x.DescripcionFases,
                            .idTrabajo = x.idTrabajo,
                            .TextoAAmpliar = "",
                            .DescripcionTrabajo = x.DescripcionTrabajo,
                            .ContieneNotasVisado = x.ContieneNotasVisado,
                            .ArqInter = ListaColegiados.ToList,
                            .Propiedades = ListaPropietarios.ToList,
                            .Traspasado = ListaFechas.Any}).ToList

            ' Free text applies only when the text was not recognised as a reference, or after a
            ' failed reference search was rerun as general. It filters the built rows in memory.
            If TextoBusqueda <> "" AndAlso TipoBusqueda = 0 Then
                Dim campos(4) As String
                campos(0) = "Domicilio"
                campos(1) = "ClaseTrabajo"
                campos(2) = "DescripcionTrabajo"
                campos(3) = "Colegiados"
                campos(4) = "Promotores"
                ' The shared helper builds the expression from the text and these field names,
                ' with "and" passed as the joining word. The dynamic Where then runs it over the
                ' in-memory rows.
                Dim expr As String = tsWPF.Utilidades.Varias.GeneraExpresionBusquedaNoNulos(TextoBusqueda, Nothing, campos, Nothing, Nothing, "and")
                resultado = tsl5.Extensiones.DynamicQueryable.Where(resultado.AsQueryable, expr, args).ToList
            End If

            ' On the general path, even an empty result is returned. After a reference search, an
            ' empty result triggers one rerun as a general search; that rerun has TipoBusqueda 0,
            ' so it cannot loop again.
            If resultado.Count > 0 Or TipoBusqueda = 0 Then
                ' Usage filtering is skipped for 100 or more results and for an empty list.
                If SoloConUsos AndAlso resultado.Count > 0 AndAlso resultado.Count < 100 Then
                    'ponemos el filtro por usos
                    Dim usos As List(Of Integer) = (From x In bd.usosdesglosedocumentos Where lista.Contains(x.desglosedocumentos.calculoscostesvisado.idDocumento) Select x.desglosedocumentos.calculoscostesvisado.idDocumento).GroupBy(Function(x) x).Select(Function(x) x.FirstOrDefault).ToList
                    resultado = (From x In resultado Where usos.Contains(x.idDocumento)).ToList
                End If
                Return resultado
            Else
                TipoBusqueda = 0
                GoTo Repetir
            End If
        Catch ex As Exception
            ' Each failure counts. The first three restart from Inicio, rebuilding everything; the
            ' fourth throws with the same message and the failure as inner exception.
            i += 1
            If i > 3 Then
                Throw New Exception(ex.Message, ex)
            End If
            GoTo Inicio
        End Try
    End Function

#End Region

End Class
