''' <summary>Procedures (tramites), their communicants, recipients, register timeline, lists and notifications.</summary>
Public Class TramitesTests

    ''' <summary>
    ''' Holds the entities NuevoExpediente creates, so each test can read their generated keys and
    ''' refer to them in its assertions.
    ''' </summary>
    Private Class Expediente
        Public Tramite As tramites
        Public Visado, Registro As Departamentos
        Public Persona As Personas
        Public Colegiado As Colegiados
        Public Entidad As Entidades
        Public RE1, RE2 As RegistroEntrada
        Public RS As RegistroSalida
        Public CI As comunicacionesinternas
    End Class

    ''' <summary>
    ''' A procedure with: an entry from a member (version 2, two files, sent to a person and to the departments
    ''' Visado and Registro, seen by Registro only), a registered entry from a firm, a pending exit from Registro
    ''' to the same member, and an internal memo to Visado with a file.
    ''' </summary>
    Private Shared Function NuevoExpediente(bd As BRISATRAEntities, Optional Estado As Integer = 1) As Expediente
        Dim e As New Expediente
        e.Visado = New Departamentos With {.Nombre = "Visado", .Codigo = "V"}
        e.Registro = New Departamentos With {.Nombre = "Registro", .Codigo = "R"}
        e.Persona = New Personas With {.DocumentoIdentidad = "P1", .Apellidos = "Gil", .Nombre = "Eva"}
        e.Colegiado = New Colegiados With {.NIF = "11111111H", .NumeroColegiado = "100", .RazonSocial = "Ruiz, Ana"}
        e.Entidad = New Entidades With {.CIF = "B2", .RazonSocial = "Obras SL"}
        e.Tramite = New tramites With {.Descripcion = "Licencia", .FechaApertura = Now, .Estado = Estado}
        ' The departments, people, member, firm and procedure are saved first because the
        ' registers below copy their generated keys into their id fields, and those keys exist
        ' only after this save.
        bd.Departamentos.AddObject(e.Visado) : bd.Departamentos.AddObject(e.Registro)
        bd.Personas.AddObject(e.Persona) : bd.Colegiados.AddObject(e.Colegiado) : bd.Entidades.AddObject(e.Entidad)
        bd.tramites.AddObject(e.Tramite)
        bd.SaveChanges()

        ' RE1 has no NumeroRegistro or FechaRegistro, which is what makes it a pending entry in
        ' the timeline tests.
        e.RE1 = New RegistroEntrada With {.FechaEntrada = #1/10/2024#, .Version = 2, .Contenido = "Solicitud",
                                          .idColegiado = e.Colegiado.idColegiado, .idTramite = e.Tramite.idTramite}
        e.RE1.archivosadjuntosre.Add(New archivosadjuntosre With {.Descripcion = "Plano", .NombreArchivo = "plano.pdf"})
        e.RE1.archivosadjuntosre.Add(New archivosadjuntosre With {.Descripcion = "Memoria", .NombreArchivo = "memoria.pdf"})
        e.RE1.DestinatariosRegEnt.Add(New DestinatariosRegEnt With {.CorreoElectronico = "", .idPersona = e.Persona.idPersona})
        e.RE1.DestinatariosRegEnt.Add(New DestinatariosRegEnt With {.CorreoElectronico = "", .idDepartamento = e.Visado.idDepartamento})
        ' Only Registro's row has FechaVistoDepartamento set, so one of the three recipients has
        ' seen this entry.
        e.RE1.DestinatariosRegEnt.Add(New DestinatariosRegEnt With {.CorreoElectronico = "", .idDepartamento = e.Registro.idDepartamento, .FechaVistoDepartamento = Now})
        ' RE2 is registered and dated 1/5, earlier than RE1's entry date, yet it lists after both
        ' pending registers because pending ones come first.
        e.RE2 = New RegistroEntrada With {.FechaEntrada = #1/5/2024#, .FechaRegistro = #1/5/2024#, .NumeroRegistro = "RE-2", .Contenido = "Alegación",
                                          .idComunicante = e.Entidad.idEntidad, .idTramite = e.Tramite.idTramite}
        ' Like RE1, this exit has no register number, so it also counts as pending.
        e.RS = New RegistroSalida With {.FechaDocumento = Now, .FechaCreacion = #1/20/2024#, .Contenido = "Requerimiento",
                                        .idColegiado = e.Colegiado.idColegiado, .idDepartamento = e.Registro.idDepartamento, .idTramite = e.Tramite.idTramite}
        ' The memo's only recipient, Visado, has no seen date, so the memo stays unseen by Visado.
        e.CI = New comunicacionesinternas With {.Descripcion = "Informe", .Fecha = #1/15/2024#, .idPersonaOrigen = e.Persona.idPersona, .idTramite = e.Tramite.idTramite}
        e.CI.destinatarioscomunicacioninterna.Add(New destinatarioscomunicacioninterna With {.idDepartamento = e.Visado.idDepartamento})
        e.CI.archivosadjuntosci.Add(New archivosadjuntosci With {.Descripcion = "Informe técnico", .NombreArchivo = "informe.pdf"})
        bd.RegistroEntrada.AddObject(e.RE1) : bd.RegistroEntrada.AddObject(e.RE2)
        bd.RegistroSalida.AddObject(e.RS) : bd.comunicacionesinternas.AddObject(e.CI)
        bd.SaveChanges()
        Return e
    End Function

    <Fact>
    Public Sub Comunicantes_y_destinatarios_de_un_tramite()
        Dim e = NuevoExpediente(BaseDatos.NuevoContexto())
        Dim bd = Utilidades.NuevoContextoBRISATRA()
        ' Single holds because NuevoExpediente creates exactly one procedure here.
        Dim t = bd.tramites.Single()
        ' A member shows as RazonSocial followed by "(Nº Colegiado n)", and a firm as RazonSocial
        ' followed by its CIF in brackets.
        Dim Comunicantes = {"Ruiz, Ana (Nº Colegiado 100)", "Obras SL (B2)"}

        ' The member of the entry and of the exit is listed once, by tax ID.
        t.RellenaComunicantes(bd)
        Assert.Equal(Comunicantes, t.ListaComunicantes)
        ' The member's entry in the tax ID list is its NIF, so the list pairs one-to-one with
        ' ListaComunicantes.
        Assert.Equal({"11111111H", "B2"}, t.ListaCIFSComunicantes)
        Assert.Equal("Ruiz, Ana (Nº Colegiado 100); Obras SL (B2)", t.ComunicantesTMP)
        t.RellenaDestinatariosCOAS(bd)
        ' The person shows as "Apellidos, Nombre" and is followed by the departments in the order
        ' they were added to RE1.
        Assert.Equal({"Gil, Eva", "Visado", "Registro"}, t.ListaDestinatarios)

        ' The Shared forms fill a list of procedures loaded elsewhere.
        Dim lista = Utilidades.NuevoContextoBRISATRA().tramites.ToList()
        tramites.RellenaComunicantes(bd, lista)
        Assert.Equal(Comunicantes, lista(0).ListaComunicantes)
        ' The Shared form receives the entry and exit ids to consider instead of reading them from
        ' each procedure.
        tramites.RellenaDestinatariosCOAS(bd, lista, New List(Of Integer) From {e.RE1.idRegistroEntrada, e.RE2.idRegistroEntrada}, New List(Of Integer) From {e.RS.idRegistroSalida})
        Assert.Equal("Gil, Eva; Visado; Registro", lista(0).DestinatariosCOASTMP)
    End Sub

    <Fact>
    Public Sub Cronologia_de_registros_con_adjuntos_y_visto_por_los_departamentos_del_usuario()
        Dim e = NuevoExpediente(BaseDatos.NuevoContexto())
        Dim t = Utilidades.NuevoContextoBRISATRA().tramites.Single()
        ' Builds the label a pending register shows in place of a number; for id 7 it gives "(
        ' Pend.Reg. id: 7)".
        Dim Pendiente = Function(id As Integer) "( Pend.Reg. id: " & id & ")"
        ' The current user's departments are set before RegistrosESC is read, because
        ' PerteneceAlUsuario and Visualizado depend on them.
        Utilidades.idDepartamentos = New List(Of Integer) From {e.Visado.idDepartamento}

        ' Pending registers first (entries before exits), then by register date.
        Dim l = t.RegistrosESC
        ' The pending entry RE1 comes before the pending exit RS, then RE2 (1/5) before the memo
        ' (1/15); the memo shows its id as its number.
        Assert.Equal({Pendiente(e.RE1.idRegistroEntrada), Pendiente(e.RS.idRegistroSalida), "RE-2", e.CI.idComunicacion.ToString}, l.Select(Function(x) x.NumeroRegistro))
        Assert.Equal({"ENTRADA", "SALIDA", "ENTRADA", "COMUNICACIÓN INTERNA"}, l.Select(Function(x) x.Tipo))
        Assert.Equal({"plano.pdf", "memoria.pdf"}, l(0).ArchivosAdjuntos.Select(Function(x) x.NombreArchivo))
        ' A register without attachments gets one file named after its identifier: the exit's id,
        ' or RE2's register number.
        Assert.Equal({e.RS.idRegistroSalida & ".pdf"}, l(1).ArchivosAdjuntos.Select(Function(x) x.NombreArchivo))
        Assert.Equal({"RE-2.pdf"}, l(2).ArchivosAdjuntos.Select(Function(x) x.NombreArchivo))
        Assert.Equal({"informe.pdf"}, l(3).ArchivosAdjuntos.Select(Function(x) x.NombreArchivo))
        ' Department names are joined by a bare comma, and the person recipient is left out.
        Assert.Equal("Visado,Registro", l(0).Departamentos)
        Assert.Equal("Registro", l(1).Departamentos)
        ' Only Registro, one of the three recipients (person, Visado, Registro), has a seen date.
        Assert.Equal("1 de 3", l(0).VistoPor)
        ' Visado is the user's and has not seen the entry nor the memo; the firm's entry is not for the user.
        Assert.Equal({True, False, False, True}, l.Select(Function(x) x.PerteneceAlUsuario))
        ' RE1 is not viewed for a Visado user even though Registro has seen it, so the seen state
        ' is judged per user department.
        Assert.Equal({False, False, False, False}, l.Select(Function(x) x.Visualizado))
        Assert.False(l.Any(Function(x) x.VisualizadoCambiado))
        ' For a user of Registro, which has seen it, the member's entry is viewed.
        Utilidades.idDepartamentos = New List(Of Integer) From {e.Registro.idDepartamento}
        ' The reset is what makes the timeline be rebuilt for the new department list before it is
        ' read again.
        t.ReiniciaRegistrosESC()
        Assert.True(t.RegistrosESC(0).Visualizado)

        ' The first version of the timeline: entries and exits, with the communicant's tax ID.
        Dim l1 = t.RegistrosES
        Assert.Equal({Pendiente(e.RE1.idRegistroEntrada), Pendiente(e.RS.idRegistroSalida), "RE-2"}, l1.Select(Function(x) x.NumeroRegistro))
        ' The exit carries the member's NIF just as the entry does; the firm's entry gives its
        ' CIF.
        Assert.Equal({"11111111H", "11111111H", "B2"}, l1.Select(Function(x) x.CIF))
        ' The user is still Registro from the change above, so the member's entry counts as
        ' viewed.
        Assert.True(l1(0).Visualizado)

        ' The flat lists of attached files.
        Dim Archivos = {"plano.pdf", "memoria.pdf", "RE-2.pdf", e.RS.idRegistroSalida & ".pdf"}
        Assert.Equal(Archivos, t.ArchivosAdjuntosES.Select(Function(x) x.NombreArchivo))
        Assert.Equal(Archivos.Concat({"informe.pdf"}), t.ArchivosAdjuntosESC.Select(Function(x) x.NombreArchivo))

        ' Resetting the list tells its bindings to read it again.
        Dim Cambiadas As New List(Of String)
        ' The handler is attached only after every read, so it records just what the reset below
        ' raises.
        AddHandler t.PropertyChanged, Sub(s, a) Cambiadas.Add(a.PropertyName)
        t.ReiniciaArchivosAdjuntosES()
        ' Only the ESC property is announced, not ArchivosAdjuntosES.
        Assert.Equal({"ArchivosAdjuntosESC"}, Cambiadas)
    End Sub

    <Fact>
    Public Sub Lista_de_tramites_pendientes_de_ver_por_los_departamentos()
        ' All three procedures are written through the same context, and the list is then read
        ' through a new one.
        Dim bd = BaseDatos.NuevoContexto()
        Dim e = NuevoExpediente(bd)
        ' A draft is not listed, nor a procedure whose registers have all been seen.
        NuevoExpediente(bd, tramites.EstadoTramiteEnum.BORRADOR)
        Dim Visto = NuevoExpediente(bd)
        ' Every recipient of RE1 is marked as seen, the person included, and so is the memo's
        ' Visado row; the firm's entry has no recipients and the exit is not touched.
        For Each d In Visto.RE1.DestinatariosRegEnt : d.FechaVistoDepartamento = Now : Next
        For Each d In Visto.CI.destinatarioscomunicacioninterna : d.FechaVistoDepartamento = Now : Next
        bd.SaveChanges()

        ' Each row is a procedure paired with one recipient key (a person or a department) that
        ' still has something unseen.
        Dim l = tramites.ObtieneListaTramites(Utilidades.NuevoContextoBRISATRA())
        Assert.All(l, Sub(x) Assert.Equal(e.Tramite.idTramite, x.idTramite))
        ' The entry's person and Visado; the memo's Visado is the same key and is listed once.
        Assert.Equal(New Integer?() {e.Persona.idPersona, Nothing}, l.Select(Function(x) x.idPersona))
        Assert.Equal(New Integer?() {Nothing, e.Visado.idDepartamento}, l.Select(Function(x) x.idDepartamento))
    End Sub

    Private Shared Function LeeNotificaciones(bd As BRISATRAEntities, Tipo As notificaciones.TipoNotificacionEnum) As List(Of notificaciones)
        ' Include loads the recipients in the same query, so their counts can be checked without
        ' further loading.
        Return bd.notificaciones.Include("destinatariosnotificaciones").Where(Function(x) x.Tipo = Tipo).ToList()
    End Function

    <Fact>
    Public Sub Notificacion_de_cambio_de_estado_y_sus_destinatarios()
        Dim bd = BaseDatos.NuevoContexto()
        Dim e = NuevoExpediente(bd)
        ' A communicant without a tax ID gets no recipient and is counted.
        Dim SinNIF As New Colegiados With {.NIF = "", .NumeroColegiado = "101", .RazonSocial = "Sin NIF"}
        bd.Colegiados.AddObject(SinNIF) : bd.SaveChanges()
        bd.RegistroEntrada.AddObject(New RegistroEntrada With {.FechaEntrada = Now, .idColegiado = SinNIF.idColegiado, .idTramite = e.Tramite.idTramite})
        bd.SaveChanges()
        Dim id = e.Tramite.idTramite

        ' A state with no notification is refused and nothing is saved.
        Assert.ThrowsAny(Of Exception)(Function() notificaciones.GeneraNotificacionTramite(id, tramites.EstadoTramiteEnum.BORRADOR))
        Assert.Empty(Utilidades.NuevoContextoBRISATRA().notificaciones)

        ' The return value is 1, the count of communicants skipped for lacking a tax ID (SinNIF);
        ' the member and the firm become recipients.
        Assert.Equal(1, notificaciones.GeneraNotificacionTramite(id, tramites.EstadoTramiteEnum.PENDIENTE_ABONO))
        Dim n = LeeNotificaciones(Utilidades.NuevoContextoBRISATRA(), notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE).Single()
        Assert.Equal(id, n.idAplicacion)
        Assert.Equal(notificaciones.EstadoNotificacionEnum.TRÁMITE_PENDIENTE_ABONO, CType(n.EstadoNuevo, notificaciones.EstadoNotificacionEnum))
        ' Recipients are sorted before comparing because the test does not rely on the order in
        ' which they are stored.
        Assert.Equal({"11111111H", "B2"}, n.destinatariosnotificaciones.Select(Function(x) x.DocumentoIdentidad).OrderBy(Function(x) x))

        ' While unseen it is reused, its recipients replaced.
        notificaciones.GeneraNotificacionTramite(id, tramites.EstadoTramiteEnum.FINALIZADO)
        Dim bd2 = Utilidades.NuevoContextoBRISATRA()
        n = LeeNotificaciones(bd2, notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE).Single()
        Assert.Equal("TRÁMITE FINALIZADO", n.DescripcionEstado)
        Assert.Equal(2, n.destinatariosnotificaciones.Count)
        ' Once all have seen it, a new one is made.
        For Each d In n.destinatariosnotificaciones : d.FechaVisualizacion = Now : Next
        bd2.SaveChanges()
        notificaciones.GeneraNotificacionTramite(id, tramites.EstadoTramiteEnum.CERRADO)
        Assert.Equal(2, LeeNotificaciones(Utilidades.NuevoContextoBRISATRA(), notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE).Count)
    End Sub

    <Fact>
    Public Sub Notificacion_de_un_documento_con_el_mismo_id_no_se_reutiliza()
        Dim bd = BaseDatos.NuevoContexto()
        Dim e = NuevoExpediente(bd)
        ' This notification has another type but the same idAplicacion as the procedure, and it
        ' stays unseen.
        Dim Doc As New notificaciones With {.Tipo = notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_DOCUMENTO_VISADO, .idAplicacion = e.Tramite.idTramite,
                                            .Descripcion = "", .EstadoNuevo = notificaciones.EstadoNotificacionEnum.DOCUMENTO_EN_CAJA, .FechaCreacion = Now}
        Doc.destinatariosnotificaciones.Add(New destinatariosnotificaciones With {.DocumentoIdentidad = "33333333P"})
        bd.notificaciones.AddObject(Doc) : bd.SaveChanges()

        ' Generating a notification for the procedure must not take over the document
        ' notification, even though its idAplicacion matches the procedure id.
        notificaciones.GeneraNotificacionTramite(e.Tramite.idTramite, tramites.EstadoTramiteEnum.CERRADO)
        Dim bd2 = Utilidades.NuevoContextoBRISATRA()
        Dim d = LeeNotificaciones(bd2, notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_DOCUMENTO_VISADO).Single()
        Assert.Equal(notificaciones.EstadoNotificacionEnum.DOCUMENTO_EN_CAJA, CType(d.EstadoNuevo, notificaciones.EstadoNotificacionEnum))
        Assert.Equal({"33333333P"}, d.destinatariosnotificaciones.Select(Function(x) x.DocumentoIdentidad))
        ' A separate procedure notification was created instead, with the member and the firm as
        ' its two recipients.
        Assert.Equal(2, LeeNotificaciones(bd2, notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE).Single().destinatariosnotificaciones.Count)
    End Sub

End Class
