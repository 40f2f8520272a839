''' <summary>Document searches, and lists and searches of works, on rows each test adds.</summary>
Public Class BusquedasTests

    ''' <summary>
    ''' Siembra fills these fields, and every test calls it first, so each one works on its own
    ''' fresh database and context.
    ''' </summary>
    Private bd As BRISATRAEntities
    Private c1, c2 As Colegiados
    Private e1 As Entidades
    Private t1, t2 As Trabajos
    Private d1, d2, d3 As Documentos
    ''' <summary>
    ''' These are the ids of the Enumeraciones rows for the visado action and the street kind, which
    ''' every work made by Trabajo points at.
    ''' </summary>
    Private Actuacion, Calle As Integer

    ''' <summary>
    ''' Two works in Murcia: t1 (24/000123, Calle Mayor) with d1 (pending, 10-3-2024 18:00, architect
    ''' García, promoter Promociones Sur) and d2 (visado, 20-3-2024 17:30, García); t2 (24/000200,
    ''' Plaza Nueva) with d3 (pending, 1-4-2024, architect Pérez).
    ''' </summary>
    Private Sub Siembra()
        ' A new database on each call keeps rows and ids from other tests out of the results.
        bd = BaseDatos.NuevoContexto()
        ' Id makes the row carry the id named by Trabajos.TipoActuacionEnum.VISADO, so the
        ' library's comparisons with that enum member hold.
        Actuacion = BaseDatos.Enumeracion(bd, "TIPTRA.VISADO", "Visado", Trabajos.TipoActuacionEnum.VISADO)
        Calle = BaseDatos.Enumeracion(bd, "TDOM.CL", "Calle")
        Dim prov As New Provincias With {.CodigoProvincia = "30", .Nombre = "MURCIA"}
        ' Adding the municipality also adds its province through the navigation property. Works
        ' refer to it by CodigoMunicipio "30030", and results show its name and the province name.
        Dim mun As New Municipios With {.CodigoMunicipio = "30030", .Nombre = "Murcia", .Provincias = prov}
        bd.AddToMunicipios(mun)
        c1 = Colegiado("Ana", "García López", "1234")
        c2 = Colegiado("Luis", "Pérez", "5678")
        e1 = New Entidades With {.RazonSocial = "Promociones Sur SL", .CIF = "B30000001"}
        bd.AddToEntidades(e1)
        t1 = Trabajo("24/000123", "2024-000123", "Calle Mayor 5", "Vivienda unifamiliar")
        t2 = Trabajo("24/000200", "2024-000200", "Plaza Nueva 2", "Local comercial")
        d1 = Documento(t1, "24/000123-001", New Date(2024, 3, 10, 18, 0, 0), 7, c1)
        ' Only d1 gets an NRL, so searching it finds d1 alone.
        d1.NRL = "2024-000123.001"
        ' This is the only promoter, so only documents of t1 can show one, and only d1 holds it
        ' directly.
        d1.Propiedades.Add(New Propiedades With {.Entidades = e1, .Participacion = 100})
        d2 = Documento(t1, "24/000123-002", New Date(2024, 3, 20, 17, 30, 0), 9, c1)
        d2.FechaVisado = New Date(2024, 3, 21)
        d3 = Documento(t2, "24/000200-001", New Date(2024, 4, 1), 7, c2)
        ' A single save stores the whole graph and assigns every id. Docs and Ids must only be
        ' used after this.
        bd.SaveChanges()
    End Sub

    Private Function Colegiado(Nombre As String, Apellidos As String, Numero As String) As Colegiados
        ' RazonSocial follows the "Apellidos, Nombre" form, and NIF is the number plus "X", so
        ' each member's NIF is different.
        Dim c As New Colegiados With {.Nombre = Nombre, .Apellidos = Apellidos, .NumeroColegiado = Numero, .NIF = Numero & "X", .RazonSocial = Apellidos & ", " & Nombre}
        bd.AddToColegiados(c)
        Return c
    End Function

    Private Function Trabajo(Expediente As String, NTL As String, Domicilio As String, Clase As String) As Trabajos
        ' Both works share the municipality, action type, street kind and creation day. They
        ' differ only in number, NTL, address and class, which is what the searches look at.
        Dim t As New Trabajos With {.NumeroExpediente = Expediente, .NTL = NTL, .Domicilio = Domicilio, .ClaseTrabajo = Clase,
                                    .DescripcionTrabajo = "Obra " & Clase, .CodigoMunicipio = "30030", .idTipoActuacion = Actuacion, .idTipoDomicilio = Calle, .FechaCreacion = New Date(2024, 1, 15)}
        bd.AddToTrabajos(t)
        Return t
    End Function

    Private Function Documento(t As Trabajos, Numero As String, Entrada As Date, Estado As Integer, c As Colegiados) As Documentos
        ' FechaStado copies the entry time, and both payment references are empty strings.
        Dim d As New Documentos With {.NumeroExpedienteDocumento = Numero, .FechaEntrada = Entrada, .idEstado = Estado, .ReferenciaPagoAnticipado = "",
                                      .ReferenciaPagoAnticipadoAsignada = "", .FechaEstado = Entrada}
        t.Documentos.Add(d)
        ' Passing Nothing for c gives a document with no architect, which the planning test needs.
        If c IsNot Nothing Then d.ArqInter.Add(New ArqInter With {.Colegiados = c})
        Return d
    End Function

    ''' <summary>
    ''' Ids are sorted and joined with commas, so comparisons ignore order: ids 5 and 3 give "3,5".
    ''' Docs builds the same string from documents, so both sides compare as plain strings.
    ''' </summary>
    Private Shared Function Ids(Of T)(Lista As IEnumerable(Of T), Id As Func(Of T, Integer)) As String
        Return String.Join(",", Lista.Select(Id).OrderBy(Function(x) x))
    End Function

    Private Function Docs(ParamArray ds As Documentos()) As String
        Return String.Join(",", ds.Select(Function(x) x.idDocumento).OrderBy(Function(x) x))
    End Function

    ''' <summary>
    ''' Both caches are private shared fields: the list of colegio states, and the PARTEC state id,
    ''' where 0 means unset. Resetting them makes the next lookup read the current database. Tests
    ''' that add a PARTEC state call this before and after.
    ''' </summary>
    Private Shared Sub VaciaCachesEstados()
        GetType(estadoscolegio).GetField("_ListadoEstadosCOAS", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        GetType(DocumentosExtendidos).GetField("_idEstadoPartec", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0)
    End Sub

#Region "Document searches"

    Private Function Buscar(Texto As String, Optional Inicio As Date? = Nothing, Optional Fin As Date? = Nothing, Optional idColegiado As Integer? = Nothing,
                            Optional Estados As List(Of Object) = Nothing, Optional Todos As Boolean = True) As List(Of DocumentosExtendidos)
        Return DocumentosExtendidos.ObtieneDocumentosExtendidos(bd, Nothing, False, Inicio, Fin, Todos, idColegiado, Nothing, Estados, Texto)
    End Function

    <Fact>
    Public Sub ObtieneDocumentosExtendidos_HallaCadaReferencia()
        Siembra()
        Dim p As New Personas With {.DocumentoIdentidad = "P1", .Apellidos = "Gil", .Nombre = "Eva"}
        bd.AddToPersonas(p)
        ' The person is saved first so idPersona exists, then linked to t1 by id and saved again.
        bd.SaveChanges()
        t1.idPersonaAsignada = p.idPersona
        bd.SaveChanges()
        Assert.Equal(Docs(d1, d2), Ids(Buscar("2024-000123"), Function(x) x.idDocumento))       ' NTL
        Assert.Equal(Docs(d1), Ids(Buscar("2024-000123.001"), Function(x) x.idDocumento))       ' NRL
        Assert.Equal(Docs(d3), Ids(Buscar("24/000200"), Function(x) x.idDocumento))             ' work number
        Assert.Equal(Docs(d2), Ids(Buscar("24/000123-002"), Function(x) x.idDocumento))         ' document number
        ' "24/123" still finds both documents of t1, whose number is stored as "24/000123".
        Assert.Equal(Docs(d1, d2), Ids(Buscar("24/123"), Function(x) x.idDocumento))            ' short work number
        ' A reference that finds nothing is then searched as free text.
        Assert.Empty(Buscar("24/999"))
        Dim r = Buscar("24/000123-001").Single
        Assert.Equal("Murcia", r.Municipio)
        Assert.Equal("Calle Mayor 5", r.Domicilio)
        Assert.Equal("24/000123", r.NumeroExpediente)
        ' Architects appear as "Apellidos, Nombre (Nº Colegiado number)" and promoters as
        ' "RazonSocial (CIF)".
        Assert.Equal("García López, Ana (Nº Colegiado 1234)", r.Colegiados)
        Assert.Equal("Promociones Sur SL (B30000001)", r.Promotores)
        Assert.Equal("Gil, Eva", r.PersonaAsignada)
        ' t2 has no assigned person.
        Assert.Equal("", Buscar("24/000200-001").Single.PersonaAsignada)
    End Sub

    <Fact>
    Public Sub ObtieneDocumentosExtendidos_TextoLibreYFiltros()
        Siembra()
        ' Every word must be found in one of Domicilio, ClaseTrabajo, DescripcionTrabajo, Colegiados, Promotores.
        Assert.Equal(Docs(d1, d2), Ids(Buscar("mayor garcía"), Function(x) x.idDocumento))
        ' "mayor" lies in t1's address and "garcía" in c1, who is on d1 and d2. The lower-case
        ' words still match, so case does not count.
        Assert.Equal(Docs(d1), Ids(Buscar("promociones vivienda"), Function(x) x.idDocumento))
        ' "promociones" matches only d1, the one document holding the promoter, even though d2
        ' shares its work.
        Assert.Empty(Buscar("nueva garcía"))
        ' The end day is included whole; the start bound too.
        Assert.Equal(Docs(d1, d2), Ids(Buscar("", New Date(2024, 3, 10), New Date(2024, 3, 20)), Function(x) x.idDocumento))
        ' "nueva" is t2's address, but c1 is only on t1, so no single document holds both words.
        Assert.Equal(Docs(d2, d3), Ids(Buscar("", New Date(2024, 3, 11)), Function(x) x.idDocumento))
        ' d1's evening entry on the start day and d2's evening entry on the end day are both kept.
        Assert.Equal(Docs(d3), Ids(Buscar("", idColegiado:=c2.idColegiado), Function(x) x.idDocumento))
        ' Starting a day after d1's entry leaves only d2 and d3.
        Assert.Equal(Docs(d1, d3), Ids(Buscar("", Estados:=New List(Of Object) From {7}), Function(x) x.idDocumento))
        ' c2 is the architect of d3 only.
        Assert.Equal(Docs(d1, d2, d3), Ids(Buscar("", Estados:=New List(Of Object) From {7, 9}), Function(x) x.idDocumento))
        ' Empty state lists, like Nothing, filter nothing.
        Assert.Equal(Docs(d1, d2, d3), Ids(DocumentosExtendidos.ObtieneDocumentosExtendidos(bd, Nothing, False, Nothing, Nothing, True, Nothing, New List(Of Object), New List(Of Object), ""), Function(x) x.idDocumento))
        ' Without Incluirtodos the visado documents are left out.
        Assert.Equal(Docs(d1, d3), Ids(Buscar("", Todos:=False), Function(x) x.idDocumento))
    End Sub

    <Fact>
    Public Sub ObtieneDocumentosPlaneamientoExtendidos_DocumentosSelladosConArquitecto()
        Siembra()
        ' Only d2 qualifies. sinArq has the same seal value 20 but no architect, and otroSello has
        ' an architect but seal 90.
        d2.TipoSello = 20
        Dim sinArq = Documento(t2, "24/000200-002", New Date(2024, 4, 2), 9, Nothing)
        sinArq.FechaVisado = New Date(2024, 4, 3) : sinArq.TipoSello = 20
        Dim otroSello = Documento(t2, "24/000200-003", New Date(2024, 4, 2), 9, c2)
        otroSello.FechaVisado = New Date(2024, 4, 3) : otroSello.TipoSello = 90
        bd.SaveChanges()
        Dim r = DocumentosExtendidos.ObtieneDocumentosPlaneamientoExtendidos(bd, Nothing, Nothing, Nothing).Single
        Assert.Equal(d2.idDocumento, r.idDocumento)
        Assert.Equal("24/000123-002", r.NumeroExpedienteDocumento)
        Assert.Equal("24/000123", r.NumeroExpediente)
        Assert.Equal("Murcia", r.Municipio)
        Assert.Equal("García López, Ana (Nº Colegiado 1234)", r.Colegiados)
        ' With the range narrowed to d2's entry day, d2 is still found.
        Assert.Single(DocumentosExtendidos.ObtieneDocumentosPlaneamientoExtendidos(bd, 1, New Date(2024, 3, 20), New Date(2024, 3, 20)))
        ' d2's FechaVisado falls on this start day, yet nothing is found, so the range applies to
        ' the entry date and not to the visado date.
        Assert.Empty(DocumentosExtendidos.ObtieneDocumentosPlaneamientoExtendidos(bd, Nothing, New Date(2024, 3, 21), Nothing))
    End Sub

    <Fact>
    Public Sub ObtieneDocumentosExtendidosEnviadosEnListadoPendienteAbono_PorFechaDeGestion()
        Siembra()
        ' The new state is saved together with the documents. Its Color 3 is what the result row
        ' must show.
        Dim enviado As New estadoscolegio With {.Codigo = "ENV", .Descripcion = "Enviado", .Color = 3}
        For Each d In {d1, d2, d3}
            d.estadoscolegio = enviado
            ' Each listing step is dated at its document's entry time, so the range below is
            ' matched against these steps.
            d.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_EN_LISTADO_PENDIENTES_ABONO, .FechaCreacion = d.FechaEntrada.Value})
            ' File 2's FechaTraspasoAHP is later than file 1's, and it is the one that shows up as
            ' the result's FechaVisado.
            d.FicherosColegiados.Add(New FicherosColegiados With {.NumeroFichero = 1, .HashFichBase1 = "", .HashFichBase2 = "", .FechaTraspasoAHP = New Date(2024, 3, 1)})
            d.FicherosColegiados.Add(New FicherosColegiados With {.NumeroFichero = 2, .HashFichBase1 = "", .HashFichBase2 = "", .FechaTraspasoAHP = New Date(2024, 5, 1)})
        Next
        ' A visado note takes d2 out of this listing.
        d2.notasvisado.Add(New notasvisado With {.Descripcion = "Nota", .Fecha = Today, .FechaIncorporacion = Today})
        Dim p As New Personas With {.DocumentoIdentidad = "", .Apellidos = "Gil", .Nombre = "Eva"}
        bd.AddToPersonas(p)
        bd.SaveChanges()
        t1.idPersonaAsignada = p.idPersona
        bd.SaveChanges()
        ' The range runs from d1's entry day to d3's entry day.
        Dim r = DocumentosExtendidos.ObtieneDocumentosExtendidosEnviadosEnListadoPendienteAbono(bd, New Date(2024, 3, 10), New Date(2024, 4, 1))
        ' d2 has a visado note; d3's step is on the (included) end day.
        Assert.Equal(Docs(d1, d3), Ids(r, Function(x) x.idDocumento))
        ' r(0) is d1, since only d1 carries the promoter asserted below.
        Assert.Equal(Of Date?)(New Date(2024, 5, 1), r(0).FechaVisado)
        Assert.Equal(3, r(0).Color)
        Assert.Equal("Promociones Sur SL (B30000001)", r(0).Promotores)
        ' Built from a loaded row, the file with the highest number gives FechaEntrada.
        Dim de As New DocumentosExtendidos(bd.Documentos.First(Function(x) x.idDocumento = d1.idDocumento))
        Assert.Equal(Of Date?)(New Date(2024, 5, 1), de.FechaEntrada)
        Assert.Equal("Murcia", de.Municipio)
        Assert.Equal("24/000123", de.NumeroExpediente)
        ' PersonaAsignada is filled from t1's assigned person when the row comes straight from a
        ' Documentos entity, just as it is for query results.
        Assert.Equal("Gil, Eva", de.PersonaAsignada)
    End Sub

    Private Function BuscaVista(Texto As String, Optional Inicio As Date? = Nothing, Optional Fin As Date? = Nothing, Optional idColegiado As Integer? = Nothing,
                                Optional EstadosSOLDEREL As List(Of Object) = Nothing, Optional Estados As List(Of Object) = Nothing, Optional Pendientes As Boolean = False) As List(Of v_documentos_completos)
        ' Two state filters are passed: EstadosSOLDEREL takes estadoscolegio ids and Estados takes
        ' document state values. Pendientes keeps only documents marked for SOLDEREL review.
        Return v_documentos_completos.ObtieneDocumentos(bd, Nothing, Pendientes, Inicio, Fin, True, idColegiado, EstadosSOLDEREL, Estados, Texto)
    End Function

    <Fact>
    Public Sub v_documentos_completos_ObtieneDocumentosYGeneraListaTrabajos()
        Siembra()
        ' The caches are cleared before the PARTEC state is added, so its id is read from this
        ' database.
        VaciaCachesEstados()
        Dim partec As New estadoscolegio With {.Codigo = "PARTEC", .Descripcion = "Paralizado"}
        Dim p As New Personas With {.DocumentoIdentidad = "1", .Apellidos = "Ruiz", .Nombre = "Eva"}
        bd.AddToPersonas(p)
        d2.estadoscolegio = partec
        ' t2 and d3 are renumbered so the short forms "24/12" and "24/12-3" have a target. d3 is
        ' also the only document pending review.
        d3.NumeroExpedienteDocumento = "24/00012-003" : t2.NumeroExpediente = "24/00012" : d3.PendienteRevisionSOLDEREL = True
        bd.SaveChanges()
        ' The link to the person is set after the first save, because idPersona is only known
        ' then.
        t1.idPersonaAsignada = p.idPersona
        bd.SaveChanges()
        ' The view is read over the documents written above: by their numbers in each form...
        Assert.Equal(Docs(d1, d2), Ids(BuscaVista("2024-000123"), Function(x) x.idDocumento))        ' NTL
        Assert.Equal(Docs(d1), Ids(BuscaVista("2024-000123.001"), Function(x) x.idDocumento))        ' NRL
        Assert.Equal(Docs(d1, d2), Ids(BuscaVista("24/000123"), Function(x) x.idDocumento))          ' work number
        Assert.Equal(Docs(d3), Ids(BuscaVista("24/12"), Function(x) x.idDocumento))                  ' short work number
        Assert.Equal(Docs(d3), Ids(BuscaVista("24/12-3"), Function(x) x.idDocumento))                ' short document number
        ' ...by member, state, dates, pending review and free text (architects and promoters included).
        Assert.Equal(Docs(d3), Ids(BuscaVista("", idColegiado:=c2.idColegiado), Function(x) x.idDocumento))
        ' Filtering by the PARTEC id finds only d2, whose state was set through the navigation
        ' property.
        Assert.Equal(Docs(d2), Ids(BuscaVista("", EstadosSOLDEREL:=New List(Of Object) From {partec.idEstadoColegio}), Function(x) x.idDocumento))
        Assert.Equal(Docs(d1, d3), Ids(BuscaVista("", Estados:=New List(Of Object) From {7}), Function(x) x.idDocumento))
        ' Empty lists filter nothing, just like Nothing does.
        Assert.Equal(Docs(d1, d2, d3), Ids(BuscaVista("", EstadosSOLDEREL:=New List(Of Object), Estados:=New List(Of Object)), Function(x) x.idDocumento))
        Assert.Equal(Docs(d1, d2), Ids(BuscaVista("", New Date(2024, 3, 10), New Date(2024, 3, 20)), Function(x) x.idDocumento))
        Assert.Equal(Docs(d3), Ids(BuscaVista("", Pendientes:=True), Function(x) x.idDocumento))
        Assert.Equal(Docs(d1), Ids(BuscaVista("mayor promociones"), Function(x) x.idDocumento))
        ' The search term matches c2's surname, accent included, and c2 is only on d3.
        Assert.Equal(Docs(d3), Ids(BuscaVista("pérez"), Function(x) x.idDocumento))
        Dim v = BuscaVista("24/000123-002").Single
        ' Poblacion and Provincia come from the municipality and province names. d2 has no
        ' promoter of its own, so Promotores shows "-".
        Assert.Equal({"24/000123", "2024-000123", "Murcia", "MURCIA", "Calle Mayor 5", "Ruiz, Eva", "García López, Ana (Nº Colegiado 1234)", "-", "Paralizado", "30030"},
                     {v.NumeroExpediente, v.NTL, v.Poblacion, v.Provincia, v.Direccion, v.PersonaAsignada, v.Arquitectos, v.Promotores, v.EstadoSOLDEREL, v.CodigoMunicipio})
        Assert.Equal(Of Date?)(New Date(2024, 3, 20, 17, 30, 0), v.FechaEntrada)
        Assert.Equal(Of Date?)(New Date(2024, 3, 21), v.FechaVisado)
        Assert.Equal(partec.idEstadoColegio, v.idEstadoActual)

        ' Newest entry first, so t2 comes first; each work takes its fields from its earliest document.
        Dim g = v_documentos_completos.AgrupacionDocumentosCompletos.GeneraListaTrabajos(BuscaVista(""))
        ' d3 is the newest entry, so t2 comes first.
        Assert.Equal({t2.idTrabajo, t1.idTrabajo}, g.Select(Function(x) x.idTrabajo).ToArray)
        ' g(1) is t1. It takes its promoters from d1, its earliest document, and is flagged
        ' because d2 is in PARTEC.
        Assert.Equal("Promociones Sur SL (B30000001)", g(1).Promotores)
        Assert.True(g(1).ContieneDocumentosParalizados)
        Assert.False(g(0).ContieneDocumentosParalizados)
        ' Clearing again keeps this database's PARTEC id away from later tests.
        VaciaCachesEstados()
    End Sub

    <Fact>
    Public Sub GeneraListaTrabajos_AgrupaPorTrabajo()
        Siembra()
        VaciaCachesEstados()
        Dim partec As New estadoscolegio With {.Codigo = "PARTEC", .Descripcion = "Paralizado"}
        ' Unlike the view test, here the state is saved first and assigned to d2 by id.
        bd.AddToestadoscolegio(partec)
        bd.SaveChanges()
        d2.idEstadoActual = partec.idEstadoColegio
        bd.SaveChanges()
        Dim lista = DocumentosExtendidos.ObtieneDocumentosExtendidos(bd, Nothing, False, Nothing, Nothing, True, Nothing, Nothing, Nothing, "")
        ' Each row's FechaEntrada is copied from its Documentos row before grouping, so
        ' g1.FechaEntrada is d1's, the earlier of t1's two documents.
        For Each x In lista : x.FechaEntrada = bd.Documentos.First(Function(y) y.idDocumento = x.idDocumento).FechaEntrada : Next
        Dim g = AgrupacionDocumentosExtendidos.GeneraListaTrabajos(lista)
        Assert.Equal(2, g.Count)
        Dim g1 = g.Single(Function(x) x.idTrabajo = t1.idTrabajo)
        Assert.Equal(2, g1.ListaDocumentos.Count)
        Assert.Equal(d1.FechaEntrada, g1.FechaEntrada)
        Assert.Equal("Promociones Sur SL (B30000001)", g1.Promotores)
        Assert.True(g1.ContieneDocumentosParalizados)
        Assert.False(g.Single(Function(x) x.idTrabajo = t2.idTrabajo).ContieneDocumentosParalizados)
        VaciaCachesEstados()
    End Sub

#End Region

#Region "Lists and searches of works"

    <Fact>
    Public Sub ObtieneTrabajosExtendidos_ReferenciasTextoYFiltros()
        Siembra()
        ' Busca returns the found work ids sorted and comma-joined.
        Dim Busca = Function(Texto As String, Inicio As Date?, Fin As Date?, idCol As Integer?) _
            Ids(TrabajosExtendidos.ObtieneTrabajosExtendidos(bd, Inicio, Fin, True, idCol, Texto), Function(x) x.idTrabajo)
        Assert.Equal(t1.idTrabajo.ToString, Busca("24/000123", Nothing, Nothing, Nothing))
        ' "24/200" is the short form of t2's number.
        Assert.Equal(t2.idTrabajo.ToString, Busca("24/200", Nothing, Nothing, Nothing))
        Assert.Equal(t2.idTrabajo.ToString, Busca("2024-000200", Nothing, Nothing, Nothing))
        Assert.Equal(t1.idTrabajo.ToString, Busca("garcía promociones", Nothing, Nothing, Nothing))
        ' Both works share FechaCreacion, so this start bound is applied to their documents' entry
        ' dates. Only t2 has one after it.
        Assert.Equal(t2.idTrabajo.ToString, Busca("", New Date(2024, 3, 21), Nothing, Nothing))
        Assert.Equal(t2.idTrabajo.ToString, Busca("", Nothing, Nothing, c2.idColegiado))
        Dim r = TrabajosExtendidos.ObtieneTrabajosExtendidos(bd, Nothing, Nothing, True, Nothing, "24/000123").Single
        ' Work results show the member as "(Nº number)", without "Colegiado", unlike document
        ' results.
        Assert.Equal("García López, Ana (Nº 1234)", r.Colegiados)
        Assert.Equal("Murcia", r.Municipio)
    End Sub

    <Fact>
    Public Sub ObtieneTrabajos1Arq_TrabajosSinExpedienteConSusPromotores()
        Siembra()
        ' t3 and t4 have no work number or NTL. t3 reaches c1 through its document, and t4 has no
        ' documents but was created by c1. Both are returned for c1 and neither for c2.
        Dim t3 = Trabajo(Nothing, Nothing, "Calle Sol 1", "Vivienda")
        Dim d = Documento(t3, Nothing, New Date(2024, 5, 1), 2, c1)
        ' idEntidad is set along with the navigation property, since e1 already has its id from
        ' Siembra.
        d.Propiedades.Add(New Propiedades With {.Entidades = e1, .idEntidad = e1.idEntidad, .Participacion = 100})
        Dim t4 = Trabajo(Nothing, Nothing, "Calle Luna 2", "Local")
        t4.idColegiadoCreador = c1.idColegiado
        bd.SaveChanges()
        Dim r = Trabajos1Aqr.ObtieneTrabajos1Arq(bd, True, c1.idColegiado, False)
        Assert.Equal(Ids({t3, t4}, Function(x) x.idTrabajo), Ids(r, Function(x) x.idTrabajo))
        ' Here Promotores is the bare RazonSocial, without the CIF, and it is an empty string when
        ' there is no promoter.
        Assert.Equal("Promociones Sur SL", r.Single(Function(x) x.idTrabajo = t3.idTrabajo).Promotores)
        Assert.Equal("", r.Single(Function(x) x.idTrabajo = t4.idTrabajo).Promotores)
        ' Both works share the municipality, so either row shows the same name.
        Assert.Equal("Murcia", r(0).Municipio)
        Assert.Empty(Trabajos1Aqr.ObtieneTrabajos1Arq(bd, True, c2.idColegiado, False))
    End Sub

    <Fact>
    Public Sub ObtieneTrabajosGUMAyLOD_PorEstadoDeLaGestion()
        Siembra()
        ' The user is saved first so its id can be put on d2's GUMA step.
        Dim u As New usuarios With {.Usuario = "tramitador", .SHA1Passwd = ""}
        bd.AddTousuarios(u)
        bd.SaveChanges()
        Dim guma As New TiposDocumentos With {.Codigo = "AD.GUMA", .Descripcion = "Adhesión GUMA"}
        d3.TiposDocumentos = guma
        d1.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_A_GUMA, .FechaCreacion = New Date(2024, 3, 11)})
        d2.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_A_GUMA, .FechaCreacion = New Date(2024, 3, 21), .FechaRealizacion = New Date(2024, 3, 22), .idUsuario = u.idUsuario})
        ' Of the three GUMA steps, only d1's has no FechaRealizacion. d2's was carried out by the
        ' user, and d3's by no user.
        d3.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_A_GUMA, .FechaCreacion = New Date(2024, 4, 2), .FechaRealizacion = New Date(2024, 4, 3)})
        ' LOD: d1 pending, d2 communicated, d3 cancelled.
        d1.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_LIBRO_ORDENES_A_CSCAE, .FechaCreacion = New Date(2024, 3, 11)})
        d2.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_LIBRO_ORDENES_A_CSCAE, .FechaCreacion = New Date(2024, 3, 21), .FechaRealizacion = New Date(2024, 3, 22)})
        d3.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_LIBRO_ORDENES_A_CSCAE, .FechaCreacion = New Date(2024, 4, 2), .FechaAnulacion = New Date(2024, 4, 3)})
        bd.SaveChanges()

        ' With False only t1 comes back, through d1's pending step. UsuarioGestion still comes
        ' from d2's completed step on the same work.
        Dim pendientes = TrabajosGUMA.ObtieneTrabajosGUMA(bd, False).Single
        Assert.Equal(t1.idTrabajo, pendientes.idTrabajo)
        Assert.Equal("tramitador", pendientes.UsuarioGestion)
        Assert.Equal("Promociones Sur SL", pendientes.Promotores)
        ' Arquitectos here lists the names without the membership number.
        Assert.Equal("García López, Ana", pendientes.Arquitectos)
        Assert.Equal("Calle", pendientes.TipoDomicilio)
        ' With True, t2 is returned too, and its FechaSolicitud is the creation day of d3's step.
        Dim todos = TrabajosGUMA.ObtieneTrabajosGUMA(bd, True)
        Assert.Equal(Ids(todos, Function(x) x.idTrabajo), Ids({t1, t2}, Function(x) x.idTrabajo))
        Assert.Equal(Of Date?)(New Date(2024, 4, 2), todos.Single(Function(x) x.idTrabajo = t2.idTrabajo).FechaSolicitud)

        ' LOD returns the sorted ids of the LOD steps in the given state.
        Dim LOD = Function(e As Integer) Ids(TrabajosLOD.ObtieneTrabajosLOD(bd, e), Function(x) x.idGestion)
        Dim lod1 = bd.gestionesdocumentos.Single(Function(x) x.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_LIBRO_ORDENES_A_CSCAE AndAlso x.idDocumento = d1.idDocumento).idGestion
        Dim lod2 = bd.gestionesdocumentos.Single(Function(x) x.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_LIBRO_ORDENES_A_CSCAE AndAlso x.idDocumento = d2.idDocumento).idGestion
        ' d1's step, not yet carried out, is pending communication. d2's, carried out, is pending
        ' confirmation. d3's, cancelled, is in neither list.
        Assert.Equal(lod1.ToString, LOD(TrabajosLOD.EstadoLODEnum.PENDIENTE_COMUNICACIÓN_CSCAE))
        Assert.Equal(lod2.ToString, LOD(TrabajosLOD.EstadoLODEnum.PENDIENTE_CONFIRMACIÓN_CSCAE))
        Dim r = TrabajosLOD.ObtieneTrabajosLOD(bd, TrabajosLOD.EstadoLODEnum.PENDIENTE_COMUNICACIÓN_CSCAE).Single
        Assert.Equal("24/000123", r.NumeroExpediente)
        Assert.Equal("Promociones Sur SL", r.Promotores)
        ' Provincia is the province name as stored, in upper case.
        Assert.Equal("MURCIA", r.Provincia)
        Assert.Equal("Calle", r.TipoDomicilio)
    End Sub

    <Fact>
    Public Sub DocumentosTramitacionGUMA_UnaEntradaPorFicheroDelDocumentoGUMA()
        Siembra()
        ' Only this type has RequiereGestionGMU set. d2's type does not.
        Dim guma As New TiposDocumentos With {.Codigo = "AD.GUMA", .Descripcion = "Adhesión GUMA", .RequiereGestionGMU = True}
        Dim otro As New TiposDocumentos With {.Codigo = "PB", .Descripcion = "Proyecto básico"}
        d1.TiposDocumentos = guma
        d2.TiposDocumentos = otro
        ' d1's Estructura is a serialized list of file entries: entry 4 has a file name, and entry
        ' 5's name is a single space.
        d1.Estructura = tsl5.Utilidades.Serializar(New List(Of FicheroDocumento) From {
            New FicheroDocumento With {.idEstructura = 4, .Apartado = "A", .Descripcion = "Memoria", .NombreFichero = "memoria.pdf"},
            New FicheroDocumento With {.idEstructura = 5, .Apartado = "B", .Descripcion = "Planos", .NombreFichero = " "}})
        Dim justifica As New Ficheros With {.NombreFichero = "justifica.pdf"}, acredita As New Ficheros With {.NombreFichero = "acredita.pdf"}
        bd.AddToFicheros(justifica) : bd.AddToFicheros(acredita)
        bd.SaveChanges()
        ' The GUMA step is tied to entry 4 and carries the justification and accreditation files,
        ' saved above for their ids.
        d1.gestionesdocumentos.Add(New gestionesdocumentos With {.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_A_GUMA, .idEstructura = 4, .FechaCreacion = Today, .FechaRealizacion = New Date(2024, 3, 12),
                                                                 .idFichero = justifica.idFichero, .idFicheroAcredito = acredita.idFichero})
        bd.SaveChanges()
        ' Two entries come back: entry 4 of d1, and one for d2 under its type description. Entry
        ' 5, whose file name is blank, gives none.
        Dim lista = bd.Trabajos.First(Function(x) x.idTrabajo = t1.idTrabajo).DocumentosTramitacionGUMA
        Assert.Equal(2, lista.Count)
        Assert.Equal("Memoria", lista(0).DescripcionDocumento)
        Assert.Equal({"justifica.pdf", "acredita.pdf"}, {lista(0).FicheroJustificante, lista(0).FicheroAcredito})
        Assert.Equal(Of Date?)(New Date(2024, 3, 12), lista(0).FechaTramitacion)
        ' Entry 4 has a carried-out GUMA step and shows ROJO. d2's entry has none and shows VERDE.
        Assert.Equal("ROJO", lista(0).ColorEstado)
        Assert.Equal("Proyecto básico", lista(1).DescripcionDocumento)
        Assert.Equal("VERDE", lista(1).ColorEstado)
    End Sub

    <Fact>
    Public Sub Listas_ClientesColegiadosYEntidades()
        Siembra()
        bd.AddToSociedades(New Sociedades With {.RazonSocial = "Arquitectos Asociados SLP", .NIF = "B30000002"})
        ' This entity has an empty RazonSocial, and it does not appear in the client list below.
        bd.AddToEntidades(New Entidades With {.RazonSocial = "", .CIF = "X"})
        bd.SaveChanges()
        Dim cl = Clientes.ObtieneClientes(bd)
        ' The list combines the society, both members as "Apellidos, Nombre" and e1, sorted by
        ' RazonSocial. The nameless entity is left out.
        Assert.Equal({"Arquitectos Asociados SLP", "García López, Ana", "Pérez, Luis", "Promociones Sur SL"}, cl.Select(Function(x) x.RazonSocial).ToArray)
        ' e1, the fourth entry, is typed OTROS.
        Assert.Equal(Clientes.TipoClienteENUM.OTROS, cl(3).Tipo)
        ' ListadoColegiadoReducido takes a query, here narrowed to c2, and formats each member
        ' with its number.
        Dim cr = ColegiadoReducido.ListadoColegiadoReducido(bd.Colegiados.Where(Function(x) x.NumeroColegiado = "5678")).Single
        Assert.Equal("Pérez, Luis (Nº Colegiado 5678)", cr.ApellidosNombreNumeroColegiado)
        ' EntidadReducida formats an entity as "RazonSocial (CIF)", as document results show
        ' promoters.
        Dim er = EntidadReducida.ListadoEntidadesReducidas(bd.Entidades.Where(Function(x) x.CIF = "B30000001")).Single
        Assert.Equal("Promociones Sur SL (B30000001)", er.RazonSocialCIF)
    End Sub

#End Region

End Class
