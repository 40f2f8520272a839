''' <summary>
''' The logs a context with events writes when it saves; sessions and record locks.
''' </summary>
Public Class CambiosYSesionesTests

    Private tr As tramites
    Private re As RegistroEntrada
    Private col As Colegiados

    ''' <summary>A fresh database holding a tramite with one entry register, and a member.</summary>
    Private Function NuevaBDConDatos() As BRISATRAEntities
        Dim bd = BaseDatos.NuevoContexto()
        ' The departments of the user a caller logs in; a register's snapshot reads them.
        Utilidades.idDepartamentos = New List(Of Integer)
        tr = New tramites With {.Descripcion = "Antes", .FechaApertura = Today}
        re = New RegistroEntrada With {.FechaEntrada = Today, .Contenido = "Antes"}
        tr.RegistroEntrada.Add(re)
        col = New Colegiados With {.NIF = "00000000T", .NumeroColegiado = "1", .Nombre = "Antes", .RazonSocial = "Antes"}
        bd.tramites.AddObject(tr)
        bd.Colegiados.AddObject(col)
        bd.SaveChanges()
        Return bd
    End Function

    ''' <summary>Saves a change through a context opened for Tabla; gives the Logs rows it wrote.</summary>
    Private Shared Function GuardaCon(Tabla As String, Cambio As Action(Of BRISATRAEntities)) As List(Of Logs)
        Dim Antes = Utilidades.NuevaConexion().Logs.Count
        Dim bd = Utilidades.NuevoContextoBRISATRA(True, New tsWPF.tsUserControl With {.NombreTablaBase = Tabla}, Nothing)
        Cambio(bd)
        bd.SaveChanges()
        Return Utilidades.NuevaConexion().Logs.OrderBy(Function(x) x.idLog).ToList.Skip(Antes).ToList
    End Function

    <Fact>
    Public Sub GuardarAnotaElRegistroGuardadoYSusRelacionados()
        NuevaBDConDatos()

        Dim l = GuardaCon("colegiados", Sub(bd) bd.Colegiados.First.Nombre = "Despues")
        Assert.Equal({"COLEGIADOS", "EXPEDIENTESCOLEGIADOS", "AVISOSCOLEGIADOS"}, l.Select(Function(x) x.Aplicacion))
        Assert.Equal(col.idColegiado, l(0).id)
        Assert.Contains("<Nombre>Antes</Nombre>", l(0).LogXML)
        Assert.All(l.Skip(1), Sub(x) Assert.Equal(l(0).idLog, x.idRelacionado))

        l = GuardaCon("tramites", Sub(bd) bd.tramites.First.Descripcion = "Despues")
        Assert.Equal({"TRAMITES", "REGISTROENTRADA"}, l.Select(Function(x) x.Aplicacion))
        Assert.Equal({tr.idTramite, tr.idTramite}, l.Select(Function(x) x.id))
        Assert.Contains("<Descripcion>Antes</Descripcion>", l(0).LogXML)
        Assert.Contains("<Contenido>Antes</Contenido>", l(1).LogXML)
        Assert.Equal(l(0).idLog, l(1).idRelacionado)

        l = GuardaCon("registroentrada", Sub(bd) bd.RegistroEntrada.First.Contenido = "Despues")
        Assert.Equal({"REGISTROENTRADA", "DESTINATARIOSRE", "ARCHIVOSADJUNTOSRE"}, l.Select(Function(x) x.Aplicacion))
        Assert.All(l, Sub(x) Assert.Equal(re.idRegistroEntrada, x.id))
        Assert.Contains("<Contenido>Antes</Contenido>", l(0).LogXML)
    End Sub

    <Fact>
    Public Sub ConAccesoWebAnotaCadaTramiteYRegistroConSuId()
        Dim bd = NuevaBDConDatos()
        Dim aw As New accesoswebcoas With {.ClaveAcceso = "clave", .FechaHora = Now}
        bd.accesoswebcoas.AddObject(aw)
        bd.SaveChanges()

        Dim bdw = Utilidades.NuevoContextoBRISATRA(False, Nothing, aw)
        bdw.tramites.First.Descripcion = "Despues"
        bdw.RegistroEntrada.First.Contenido = "Despues"
        bdw.SaveChanges()

        Dim l = Utilidades.NuevaConexion().logsaplicaciones.OrderBy(Function(x) x.Aplicacion).ToList
        Assert.Equal({1, 2}, l.Select(Function(x) x.Aplicacion))
        Assert.Equal({tr.idTramite, re.idRegistroEntrada}, l.Select(Function(x) x.idAplicacion))
        Assert.All(l, Sub(x) Assert.Equal(aw.idAcceso, x.idAcceso))
        Assert.All(l, Sub(x) Assert.Equal(CInt(System.Data.Entity.EntityState.Modified), x.Estado))
    End Sub

    <Fact>
    Public Sub UnErrorAlAnotarSeNotificaConElNombreDeSuRutina()
        Dim bd = NuevaBDConDatos()
        bd.usuarios.AddObject(New usuarios With {.Usuario = "ana", .Nombre = "Ana", .SHA1Passwd = ""})
        bd.cuentascorreo.AddObject(New cuentascorreo With {.Codigo = "DEFECTO"})
        bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = "TIPFIC.ADJCOR", .Descripcion = "Adjunto"})
        bd.SaveChanges()
        Utilidades.idUsuario = bd.usuarios.First.idUsuario

        ' The entry is edited in one context and removed by another before the save, so the log
        ' cannot find its stored row.
        Dim bde = Utilidades.NuevoContextoBRISATRA(True, New tsWPF.tsUserControl With {.NombreTablaBase = "registroentrada"}, Nothing)
        bde.RegistroEntrada.First.Contenido = "Despues"
        bd.RegistroEntrada.DeleteObject(re)
        bd.SaveChanges()
        Assert.ThrowsAny(Of Exception)(Sub() bde.SaveChanges())

        Assert.Equal("Mensaje Automático. Error en RegistroEntrada.GuardandoCambios", Utilidades.NuevaConexion().Correos.Single.Asunto)
    End Sub

    <Fact>
    Public Sub SesionesYBloqueosDeRegistros()
        BaseDatos.NuevaBD()
        Dim uc As New tsWPF.tsUserControl With {.NombreTablaBase = "tramites", .idRegistroAplicacionActual = "tramites.5"}

        Utilidades.idSesion = 0
        Utilidades.Usuario = New usuarios With {.Usuario = "ana"}
        Sesiones.CreaOActualizaSesion()
        Dim s1 = Utilidades.idSesion
        Assert.NotEqual(0, s1)
        Dim b1 = Sesiones.BloqueaRegistro(uc)
        Assert.Equal({"ana", "<local machine>"}, {b1.Usuario, b1.ip})
        Assert.False(b1.ExistenOtrosBloqueos)

        ' Another session locking the same record is told of the first lock.
        Utilidades.idSesion = 0
        Utilidades.Usuario = New usuarios With {.Usuario = "luis"}
        Sesiones.CreaOActualizaSesion()
        Dim s2 = Utilidades.idSesion
        Assert.NotEqual(s1, s2)
        uc.BloqueoActivo = Sesiones.BloqueaRegistro(uc)
        Assert.True(uc.BloqueoActivo.ExistenOtrosBloqueos)
        Assert.Equal(s2, uc.BloqueoActivo.idSesion)

        Sesiones.DesbloBloqueaRegistro(uc)
        Dim bd = Utilidades.NuevaConexion()
        Assert.Equal(s1, bd.Bloqueos.Single.idSesion)

        ' Once the first session stops renewing, its lock is stale: the next lock removes it.
        bd.Sesiones.First(Function(x) x.idSesion = s1).FechaAutenticacion = Now.AddDays(-2)
        bd.SaveChanges()
        uc.BloqueoActivo = Sesiones.BloqueaRegistro(uc)
        Assert.False(uc.BloqueoActivo.ExistenOtrosBloqueos)
        Assert.Equal(s2, Utilidades.NuevaConexion().Bloqueos.Single.idSesion)

        ' Dead sessions go, with the locks they still hold.
        bd.Sesiones.First(Function(x) x.idSesion = s2).FechaAutenticacion = Now.AddDays(-2)
        bd.SaveChanges()
        Sesiones.EliminaSesionesMuertas()
        bd = Utilidades.NuevaConexion()
        Assert.Empty(bd.Sesiones)
        Assert.Empty(bd.Bloqueos)

        ' A session that ends while it holds a lock takes its lock with it.
        Sesiones.CreaOActualizaSesion()
        uc.BloqueoActivo = Sesiones.BloqueaRegistro(uc)
        Sesiones.TerminaSesion()
        bd = Utilidades.NuevaConexion()
        Assert.Empty(bd.Sesiones)
        Assert.Empty(bd.Bloqueos)
        Utilidades.Usuario = Nothing
    End Sub

End Class
