''' <summary>
''' historicosestados.CreaNuevoEstado, and the Correos queue and the error reports.
''' </summary>
Public Class EstadosYCorreosTests

    ''' <summary>
    ''' Every state code the tests use, each inserted into a fresh database; IdEstado looks them up
    ''' by code.
    ''' </summary>
    Private Shared ReadOnly Estados As String() = {"ANULADO", "CAJA", "PARTEC", "SELLADO", "COBRADO", "ARCHIVO", "REGISTRO", "REVISION", "PLAZO"}

    ''' <summary>A fresh database with the states, the VISADO account and a document of a work of the given type.</summary>
    Private Shared Function PreparaDocumento(idTipoActuacion As Integer, ParamArray Emails As String()) As Integer
        ' Empties the cached state list so the new database's states are read.
        GetType(estadoscolegio).GetField("_ListadoEstadosCOAS", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Using bd = BaseDatos.NuevoContexto()
            ' Registers the TIPTRA enumeration named after the work type, passing idTipoActuacion.
            BaseDatos.Enumeracion(bd, "TIPTRA." & CType(idTipoActuacion, Trabajos.TipoActuacionEnum).ToString, Nothing, idTipoActuacion)
            For Each c In Estados
                bd.estadoscolegio.AddObject(estadoscolegio.Createestadoscolegio(0, c, c, 0, 0, False, 0, 0))
            Next
            bd.cuentascorreo.AddObject(New cuentascorreo With {.Codigo = "VISADO", .Remitente = "visado@colegio.example"})
            Dim doc = Documentos.CreateDocumentos(0, 0, 0, 0, "", 0, False, 0, False, "", False, False, False, False)
            doc.Trabajos = New Trabajos With {.idTipoActuacion = idTipoActuacion, .NumeroExpediente = "R24/00042", .DescripcionTrabajo = "Vivienda unifamiliar"}
            doc.NumeroExpedienteDocumento = "R24/00042-001"
            ' The document starts at state 3 with a visado date, so the tests can see what
            ' CreaNuevoEstado changes.
            doc.idEstado = 3
            doc.FechaVisado = #1/2/2024#
            ' One member per e-mail, each linked through ArqInter; these are the recipients of the
            ' REGISTRO notice.
            For Each e In Emails
                Dim col = Colegiados.CreateColegiados(0, "NIF " & e, e, 1, False, False, 0, 0, 0, False, 0, e)
                col.Email = e
                doc.ArqInter.Add(New ArqInter With {.Colegiados = col})
            Next
            bd.AddToDocumentos(doc)
            bd.SaveChanges()
            ' Only the id is returned; each test then reads through new contexts so it sees what
            ' was saved.
            Return doc.idDocumento
        End Using
    End Function

    Private Shared Function IdEstado(bd As BRISATRAEntities, Codigo As String) As Integer
        Return bd.estadoscolegio.First(Function(x) x.Codigo = Codigo).idEstadoColegio
    End Function

    <Fact>
    Public Sub RegistroDeUnTrabajoDeRegistroGuardaElEstadoYAvisaACadaArquitecto()
        Dim id = PreparaDocumento(Trabajos.TipoActuacionEnum.REGISTRO, "ana@arq.example", "luis@arq.example")
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim doc = bd.Documentos.First(Function(x) x.idDocumento = id)
            ' A REGISTRO state on a work of type REGISTRO.
            historicosestados.CreaNuevoEstado(bd, doc, "REGISTRO", "", Nothing, Nothing)
            bd.SaveChanges()
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim doc = bd.Documentos.First(Function(x) x.idDocumento = id)
            ' Expected: document state 9, not pending, and a current state of REGISTRO.
            Assert.Equal(9, doc.idEstado)
            Assert.False(doc.PendienteRevisionSOLDEREL)
            Assert.Equal(IdEstado(bd, "REGISTRO"), doc.idEstadoActual)
            ' Exactly one history row, stamped with the document's FechaEstado.
            Dim hist = doc.historicosestados.Single()
            Assert.Equal(IdEstado(bd, "REGISTRO"), hist.idEstado)
            Assert.Equal(doc.FechaEstado.Value, hist.FechaHora)
            ' One mail per member, ordered by recipient. Each goes from the VISADO account's
            ' sender and carries the document's expediente number and the work description.
            Dim correos = bd.Correos.OrderBy(Function(x) x.Destinatario).ToList()
            Assert.Equal({"ana@arq.example", "luis@arq.example"}, correos.Select(Function(x) x.Destinatario))
            Dim visado = bd.cuentascorreo.First(Function(x) x.Codigo = "VISADO")
            Assert.All(correos, Sub(c)
                                    Assert.Equal(visado.idCuenta, c.idcuenta)
                                    Assert.Equal("visado@colegio.example", c.Remitente)
                                    Assert.Contains("R24/00042-001", c.Cuerpo)
                                    Assert.Contains("Vivienda unifamiliar", c.Cuerpo)
                                End Sub)
        End Using
    End Sub

    ''' <summary>Each family of codes sets the document as the code says; outside a REGISTRO work no mail goes out.</summary>
    <Theory>
    <InlineData("ANULADO", 1, False, True)>
    <InlineData("CAJA", 8, False, True)>
    <InlineData("SELLADO", 3, False, True)>
    <InlineData("COBRADO", 9, False, True)>
    <InlineData("REGISTRO", 9, False, True)>
    <InlineData("REVISION", 7, True, False)>
    Public Sub CadaFamiliaDeEstadosFijaElDocumento(Codigo As String, EstadoDocumento As Integer, Pendiente As Boolean, ConservaFechaVisado As Boolean)
        Dim id = PreparaDocumento(Trabajos.TipoActuacionEnum.VISADO, "ana@arq.example")
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim doc = bd.Documentos.First(Function(x) x.idDocumento = id)
            ' Sets the flag to the opposite of the expected value, so the assertion proves
            ' CreaNuevoEstado set it.
            doc.PendienteRevisionSOLDEREL = Not Pendiente
            bd.SaveChanges()
            historicosestados.CreaNuevoEstado(bd, doc, Codigo, Nothing, Nothing, Nothing)
            bd.SaveChanges()
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim doc = bd.Documentos.First(Function(x) x.idDocumento = id)
            Assert.Equal(EstadoDocumento, doc.idEstado)
            Assert.Equal(Pendiente, doc.PendienteRevisionSOLDEREL)
            ' Only REVISION clears the visado date.
            Assert.Equal(ConservaFechaVisado, doc.FechaVisado.HasValue)
            Assert.Equal(IdEstado(bd, Codigo), doc.idEstadoActual)
            ' On a VISADO work no mail is queued.
            Assert.Empty(bd.Correos)
        End Using
    End Sub

    ''' <summary>Pending follow-ups are cancelled, except the one named and those already done; the new one keeps its date.</summary>
    <Fact>
    Public Sub UnNuevoEstadoAnulaLasAccionesPendientesSalvoLaIndicada()
        Dim id = PreparaDocumento(Trabajos.TipoActuacionEnum.VISADO)
        Dim idIndicada As Integer
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim doc = bd.Documentos.First(Function(x) x.idDocumento = id)
            Dim plazo = IdEstado(bd, "PLAZO")
            ' Three CAJA rows with a pending PLAZO action. Row 3 already has FechaEjAccion, so it
            ' counts as done.
            For n = 1 To 3
                doc.historicosestados.Add(New historicosestados With {.idEstado = IdEstado(bd, "CAJA"), .FechaHora = #1/1/2024#, .idAccionSiguiente = plazo,
                                                                      .Observaciones = n.ToString, .FechaEjAccion = If(n = 3, #1/5/2024#, CType(Nothing, Date?))})
            Next
            bd.SaveChanges()
            idIndicada = doc.historicosestados.First(Function(x) x.Observaciones = "2").idHistoricoEstado
            ' Passes row 2's id, which spares it from cancellation, along with the date of the new
            ' follow-up.
            historicosestados.CreaNuevoEstado(bd, doc, "PARTEC", "PLAZO", #3/1/2024#, Nothing, idIndicada)
            bd.SaveChanges()
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim hs = bd.historicosestados.Where(Function(x) x.idDocumento = id).ToList()
            ' Only row 1 is cancelled.
            Assert.NotNull(hs.Single(Function(x) x.Observaciones = "1").FechaAnulacionSigAccion)
            Assert.Null(hs.Single(Function(x) x.Observaciones = "2").FechaAnulacionSigAccion)
            Assert.Null(hs.Single(Function(x) x.Observaciones = "3").FechaAnulacionSigAccion)
            ' The new row is the only one with no Observaciones.
            Dim nuevo = hs.Single(Function(x) x.Observaciones Is Nothing)
            Assert.Equal(IdEstado(bd, "PARTEC"), nuevo.idEstado)
            Assert.Equal(IdEstado(bd, "PLAZO"), nuevo.idAccionSiguiente)
            Assert.Equal(#3/1/2024#, nuevo.FechaSigAccion.Value)
            Assert.Null(nuevo.FechaAnulacionSigAccion)
        End Using
    End Sub

    ''' <summary>A fresh database with the DEFECTO account, the file types and the current user.</summary>
    Private Shared Sub PreparaCola()
        ' Sets up the DEFECTO account, the two file types used for attachments and screen
        ' captures, and a user. Utilidades.idUsuario is Shared, so reports name this user.
        Using bd = BaseDatos.NuevoContexto()
            bd.cuentascorreo.AddObject(New cuentascorreo With {.Codigo = "DEFECTO", .Remitente = "avisos@colegio.example"})
            For Each c In {"TIPFIC.ADJCOR", "TIPFIC.CAPERROR"}
                bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = c, .Descripcion = c})
            Next
            Dim u = usuarios.Createusuarios(0, "ana", "")
            u.Nombre = "Ana Pérez"
            bd.usuarios.AddObject(u)
            bd.SaveChanges()
            Utilidades.idUsuario = u.idUsuario
        End Using
    End Sub

    <Fact>
    Public Sub UnErrorNoControladoQuedaEnColaConSuCapturaYUnErrorSimpleNo()
        PreparaCola()
        ' The first call queues a report. The two TSException calls with the ERROR_SIMPLE code add
        ' nothing, so exactly one mail remains.
        Utilidades.ErrorNoControlado("Prueba.Rutina", New InvalidOperationException("fallo grave"), {1, 2, 3})
        Utilidades.ErrorNoControlado("Prueba.Rutina", New PKICOAS.TSException("aviso", "ERROR_SIMPLE.AVISO"), {4})
        Utilidades.GeneraRegistroCorreoExcepcionSinErrores(Nothing, New PKICOAS.TSException("aviso", "ERROR_SIMPLE.AVISO"), "Prueba.Otra")
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim c = bd.Correos.Single()
            ' The report goes to a fixed support recipient, from the DEFECTO account, naming the
            ' routine, the current user and the message.
            Assert.Equal("alertas@soporte.example", c.Destinatario)
            Assert.Equal("Mensaje Automático. Error en Prueba.Rutina", c.Asunto)
            Assert.Equal(bd.cuentascorreo.First(Function(x) x.Codigo = "DEFECTO").idCuenta, c.idcuenta)
            Assert.Contains("Usuario: Ana Pérez", c.Cuerpo)
            Assert.Contains("fallo grave", c.Cuerpo)
            ' The capture is stored in Ficheros with the TIPFIC.ADJCOR type, unlike
            ' CreaRegistroEmail, which uses TIPFIC.CAPERROR.
            Dim f = bd.Ficheros.First(Function(x) x.idFichero = c.idFicheroAdjunto)
            Assert.Equal(New Byte() {1, 2, 3}, f.Fichero)
            Assert.Equal(bd.Enumeraciones.First(Function(x) x.Codigo = "TIPFIC.ADJCOR").idEnumeracion, f.idTipo)
        End Using
    End Sub

    <Fact>
    Public Sub UnAvisoQuedaEnColaConLaCuentaJALBEREN()
        PreparaCola()
        Using bd = Utilidades.NuevoContextoBRISATRA()
            ' JALBEREN is added alongside DEFECTO; the notice is expected to use JALBEREN.
            bd.cuentascorreo.AddObject(New cuentascorreo With {.Codigo = "JALBEREN", .Remitente = "jalberen@colegio.example"})
            bd.SaveChanges()
            Utilidades.GeneraRegistroCorreo(bd, "Aviso", "Texto del aviso")
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim c = bd.Correos.Single()
            ' JALBEREN's sender is used both as the sender and as the reply-to address, and the
            ' body is kept as given.
            Assert.Equal("jalberen@colegio.example", c.Remitente)
            Assert.Equal("jalberen@colegio.example", c.DireccionRespuesta)
            Assert.Equal(bd.cuentascorreo.First(Function(x) x.Codigo = "JALBEREN").idCuenta, c.idcuenta)
            Assert.Equal("Texto del aviso", c.Cuerpo)
            Assert.NotNull(c.FechaCreacion)
        End Using
    End Sub

    <Fact>
    Public Sub UnCorreoConListaDeFicherosYCapturaGuardaSusAdjuntos()
        PreparaCola()
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim cuenta = bd.cuentascorreo.First(Function(x) x.Codigo = "DEFECTO")
            ' Each listed path becomes an adjuntoscorreos row, and the capture is stored in
            ' Ficheros with the TIPFIC.CAPERROR type.
            Correos.CreaRegistroEmail(bd, cuenta, "ana@arq.example", "Asunto", "Cuerpo", New List(Of String) From {"a.pdf", "b.pdf"}, CapturaPantallaError:={7, 8})
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim c = bd.Correos.Single()
            Assert.Equal({"a.pdf", "b.pdf"}, c.adjuntoscorreos.Select(Function(x) x.Ruta).OrderBy(Function(x) x))
            Dim f = bd.Ficheros.First(Function(x) x.idFichero = c.idFicheroAdjunto)
            Assert.Equal(New Byte() {7, 8}, f.Fichero)
            Assert.Equal(bd.Enumeraciones.First(Function(x) x.Codigo = "TIPFIC.CAPERROR").idEnumeracion, f.idTipo)
        End Using
    End Sub

End Class
