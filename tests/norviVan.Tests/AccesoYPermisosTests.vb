''' <summary>clavesacceso.LoginSolderel and the access records, and permisos, procesos.</summary>
Public Class AccesoYPermisosTests

    ''' <summary>Member 1234 (NIF 11111111H), resident, with an access key DiasClave days old.</summary>
    Private Shared Function NuevoColegiado(bd As BRISATRAEntities, Hash As String, DiasClave As Integer, Optional Intentos As Integer = 0) As Colegiados
        ' Intentos is the member's stored count of failed attempts: the default 0 leaves the
        ' account usable, and the rejection theory passes 5 to get the blocked-member code.
        Dim c = Colegiados.CreateColegiados(0, "11111111H", "1234", 1, False, False, 0, 0, 0, False, Intentos, "Ruiz Ana")
        c.Nombre = "Ana"
        c.Apellidos = "Ruiz"
        c.HashContrasenna = Hash
        ' The member type is an Enumeraciones row found or added by code, so the test does not
        ' rely on ids from the SQL script.
        c.idTipoColegiado = BaseDatos.Enumeracion(bd, "TIPCOL.RE", "Residente")
        bd.Colegiados.AddObject(c)
        ' Saving here gives c.idColegiado its database id before the access key row below points
        ' at it.
        bd.SaveChanges()
        ' The key is dated DiasClave days in the past: 10 is still valid, and 180 is reported as
        ' expired. Its hash equals HashContrasenna, so the password a test passes is compared
        ' against this same string.
        bd.clavesacceso.AddObject(clavesacceso.Createclavesacceso(0, Now.AddDays(-DiasClave), c.idColegiado, clavesacceso.TipoClaveAccesoEnum.COLEGIADO, Hash))
        bd.SaveChanges()
        Return c
    End Function

    Private Shared Function NuevoUsuario(bd As BRISATRAEntities, Nombre As String, Optional idGrupo As Integer? = Nothing) As usuarios
        ' The stored password is "P", and the staff-user logins below pass exactly that.
        Dim u = usuarios.Createusuarios(0, Nombre, "P")
        u.Nombre = Nombre
        ' When idGrupo is Nothing, the user has no group, so only its own authorisations count.
        u.idGrupo = idGrupo
        bd.usuarios.AddObject(u)
        bd.SaveChanges()
        Return u
    End Function

    Private Shared Function NuevoPermiso(bd As BRISATRAEntities, Codigo As String) As permisos
        Dim p = permisos.Createpermisos(0)
        p.CodigoPermiso = Codigo
        bd.permisos.AddObject(p)
        bd.SaveChanges()
        Return p
    End Function

    Private Shared Sub Autoriza(bd As BRISATRAEntities, u As usuarios, p As permisos, Consultar As Boolean)
        ' Only PermitirConsultas is set, so PermitirModificaciones keeps its default. That is why
        ' a user-level grant allows consulting but not modifying in the permission test.
        bd.autorizacionesusuarios.AddObject(New autorizacionesusuarios With {.usuarios = u, .idUsuario = u.idUsuario, .permisos = p, .idPermiso = p.idPermiso, .PermitirConsultas = Consultar})
        bd.SaveChanges()
    End Sub

    <Fact>
    Public Sub ColegiadoEntraPorNumeroYPorNIFYSeRegistraConcedido()
        Using bd = BaseDatos.NuevoContexto()
            Dim c = NuevoColegiado(bd, "H1", 10)
            Dim Maestra As Boolean, ex As Exception = Nothing, aw As accesoswebcoas = Nothing
            ' This logs in by membership number. LoginSolderel returns the same tracked Colegiados
            ' instance and reports through ex and aw, which the test reads afterwards, instead of
            ' throwing. An ordinary key leaves Maestra False.
            Assert.Same(c, clavesacceso.LoginSolderel(bd, "1234", "H1", Maestra, "10.0.0.1", clavesacceso.TipoLoginEnum.WEBCOAS, ex, aw))
            Assert.Null(ex)
            Assert.False(Maestra)
            Assert.True(aw.AccesoConcedido)
            Assert.Equal(c.idColegiado, aw.idUsuario)
            ' For a member login, the access record holds the member's id and TipoUsuario 1.
            Assert.Equal(1, aw.TipoUsuario)
            ' The same key, but identified by NIF instead of number, must resolve to the same
            ' member.
            Assert.Same(c, clavesacceso.LoginSolderel(bd, "11111111H", "H1", Maestra, "10.0.0.1", clavesacceso.TipoLoginEnum.WEBCOAS, ex, aw))
            Assert.Null(ex)
            ' Each successful login adds one granted accesoswebcoas row and one logsaccesos row
            ' without an authentication error, so two logins give two of each.
            Assert.Equal(2, bd.accesoswebcoas.Where(Function(a) a.AccesoConcedido).Count())
            Assert.Equal(2, bd.logsaccesos.Where(Function(l) Not l.ErrorAutenticacion AndAlso l.IP = "10.0.0.1").Count())
        End Using
    End Sub

    ''' <summary>
    ''' Each case breaks one condition: a wrong password, a key too old, or too many earlier failed
    ''' attempts. The exact denial code is then checked with TSException.Es.
    ''' </summary>
    <Theory>
    <InlineData("OTRA", 10, 0, "PERMISO_DENEGADO.CLAVE_ACCESO_INCORRECTA")>
    <InlineData("H1", 180, 0, "PERMISO_DENEGADO.CLAVE_ACCESO_CADUCADA")>
    <InlineData("H1", 10, 5, "PERMISO_DENEGADO.COLEGIADO_BLOQUEADO_NUMERO_INTENTOS_SOBREPASADO")>
    Public Sub ColegiadoRechazadoConSuCodigoYRegistradoComoRechazado(Pass As String, DiasClave As Integer, Intentos As Integer, Codigo As String)
        Using bd = BaseDatos.NuevoContexto()
            NuevoColegiado(bd, "H1", DiasClave, Intentos)
            Dim Maestra As Boolean, ex As Exception = Nothing, aw As accesoswebcoas = Nothing
            clavesacceso.LoginSolderel(bd, "1234", Pass, Maestra, "10.0.0.1", clavesacceso.TipoLoginEnum.WEBCOAS, ex, aw)
            ' If the code does not match, the failure message shows the exception that came, or
            ' says that none came.
            Assert.True(TSException.Es(ex, Codigo), If(ex Is Nothing, "sin excepción", ex.ToString))
            Assert.False(aw.AccesoConcedido)
            ' Single also checks that a rejected login writes exactly one log row.
            Assert.True(bd.logsaccesos.Single().ErrorAutenticacion)
        End Using
    End Sub

    <Fact>
    Public Sub UsuarioSolderelEntraComoColegiadoSoloConElPermiso()
        Using bd = BaseDatos.NuevoContexto()
            Dim c = NuevoColegiado(bd, "H1", 10)
            Dim u = NuevoUsuario(bd, "ana")
            Dim p = NuevoPermiso(bd, "WEB.ACCESOCOMOCOLEGIADO")
            Dim Maestra As Boolean, ex As Exception = Nothing, aw As accesoswebcoas = Nothing
            ' The "user/number" form lets a staff user enter as member 1234 with the user's own
            ' password. While the user lacks WEB.ACCESOCOMOCOLEGIADO, the login is denied with
            ' USUARIOCOAS.
            clavesacceso.LoginSolderel(bd, "ana/1234", "P", Maestra, "", clavesacceso.TipoLoginEnum.WEBCOAS, ex, aw)
            Assert.True(TSException.Es(ex, "PERMISO_DENEGADO.USUARIOCOAS"))
            Assert.False(aw.AccesoConcedido)
            ' Even a denied attempt records, in idUsuarioSOLDEREL, which staff user tried.
            Assert.Equal(u.idUsuario, aw.idUsuarioSOLDEREL)

            ' A consult-only grant on that permission is enough for the same login to succeed.
            Autoriza(bd, u, p, True)
            ' ex is reset because it still holds the earlier denial, and the next assertion
            ' expects Nothing.
            ex = Nothing
            Assert.Same(c, clavesacceso.LoginSolderel(bd, "ana/1234", "P", Maestra, "", clavesacceso.TipoLoginEnum.WEBCOAS, ex, aw))
            Assert.Null(ex)
            Assert.True(aw.AccesoConcedido)

            ' The staff user alone: a stand-in member carrying the user's id.
            Dim r = clavesacceso.LoginSolderel(bd, "ana", "P", Maestra, "", clavesacceso.TipoLoginEnum.WEBCOAS, ex, aw)
            Assert.Null(ex)
            Assert.Equal(-1, r.idColegiado)
            Assert.Equal(u.idUsuario.ToString, r.NIF)
            ' Ordered by idAcceso, the three attempts were recorded as denied, granted and
            ' granted, so the login without a member number is logged as granted too.
            Assert.Equal({False, True, True}, bd.accesoswebcoas.OrderBy(Function(a) a.idAcceso).Select(Function(a) a.AccesoConcedido).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AccesoDeClienteSeRegistraConElNombreDelColegiado()
        Using bd = BaseDatos.NuevoContexto()
            Dim c = NuevoColegiado(bd, "H1", 10)
            Dim Maestra As Boolean, ex As Exception = Nothing
            ' This is a CLIENTECOAS login, and aw is left out as optional. The log row is typed
            ' SOLDEREL_COLEGIADO and holds the member's id.
            clavesacceso.LoginSolderel(bd, "1234", "H1", Maestra, "10.0.0.1", clavesacceso.TipoLoginEnum.CLIENTECOAS, ex)
            Assert.Null(ex)
            Dim l = bd.logsaccesos.Single()
            Assert.Equal(CInt(logsaccesos.TipoAccesoEnum.SOLDEREL_COLEGIADO), l.TipoAcceso)
            Assert.Equal(c.idColegiado, l.idUsuario)
            ' Clears the private shared ListaColegiados of logsaccesos through reflection.
            ' NombreUsuario then comes from this test's database and not from a list cached
            ' earlier in the run.
            GetType(logsaccesos).GetField("ListaColegiados", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
            Assert.Equal("Ruiz, Ana", l.NombreUsuario)
        End Using
    End Sub

    <Fact>
    Public Sub ObtienePermisosTomaElDelUsuarioAntesQueElDelGrupoYNingunoSinAmbos()
        Using bd = BaseDatos.NuevoContexto()
            Dim p = NuevoPermiso(bd, "GES.FACTURAS")
            Dim g = gruposusuarios.Creategruposusuarios(0)
            bd.gruposusuarios.AddObject(g)
            bd.SaveChanges()
            Dim Propio = NuevoUsuario(bd, "luis", g.idGrupo)
            Dim DelGrupo = NuevoUsuario(bd, "eva", g.idGrupo)
            Dim SinNada = NuevoUsuario(bd, "leo")
            Dim RodrigoSinNada = NuevoUsuario(bd, "Rodrigo")
            ' The group grant allows both consulting and modifying. Propio also gets its own
            ' consult-only grant, and the expected results show that the user's grant wins even
            ' though it is narrower.
            bd.autorizacionesgrupos.AddObject(New autorizacionesgrupos With {.gruposusuarios = g, .idGrupo = g.idGrupo, .permisos = p, .idPermiso = p.idPermiso,
                                              .PermitirConsultas = True, .PermitirModificaciones = True})
            bd.SaveChanges()
            Autoriza(bd, Propio, p, True)
            ' Three overloads are checked: by permission code, by permission id, and from
            ' preloaded lists of user and group authorisations. All three must give the same
            ' answers.
            Dim Formas As New List(Of Func(Of usuarios, tsWPF.Permisos)) From {
                Function(u) permisos.ObtienePermisos(bd, "GES.FACTURAS", u.idUsuario),
                Function(u) permisos.ObtienePermisos(bd, CType(p.idPermiso, Integer?), u.idUsuario),
                Function(u) permisos.ObtienePermisos(u, bd.autorizacionesusuarios.ToList, bd.autorizacionesgrupos.ToList, "GES.FACTURAS", u.idUsuario)}
            For Each Obtiene In Formas
                Dim a = Obtiene(Propio)
                Assert.True(a.Consultar)
                Assert.False(a.Modificar)
                Dim b = Obtiene(DelGrupo)
                Assert.True(b.Consultar AndAlso b.Modificar)
                ' Neither user has a group or a grant, so both flags come back False.
                For Each u In {SinNada, RodrigoSinNada}
                    Dim n = Obtiene(u)
                    Assert.False(n.Consultar OrElse n.Modificar)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ObtieneProcesosSoloLosQueElUsuarioPuedeConsultar()
        Using bd = BaseDatos.NuevoContexto()
            Dim u = NuevoUsuario(bd, "luis")
            Dim Si = NuevoPermiso(bd, "PROC.SI")
            Dim No = NuevoPermiso(bd, "PROC.NO")
            Autoriza(bd, u, Si, True)
            Autoriza(bd, u, No, False)
            ' The last process has the other type and must never appear in the result.
            Dim Tipo = BaseDatos.Enumeracion(bd, "TPROC.A"), Otro = BaseDatos.Enumeracion(bd, "TPROC.B")
            For Each x In {New With {.D = "Libre", .T = Tipo, .O = 3, .P = CType(Nothing, Integer?)},
                           New With {.D = "Permitido", .T = Tipo, .O = 1, .P = CType(Si.idPermiso, Integer?)},
                           New With {.D = "Vedado", .T = Tipo, .O = 2, .P = CType(No.idPermiso, Integer?)},
                           New With {.D = "OtroTipo", .T = Otro, .O = 0, .P = CType(Nothing, Integer?)}}
                ' The results expect Permitido (order 1) before Libre (order 3), so processes come
                ' sorted by that value. Vedado (2) is left out because its permission is granted
                ' without consulting, and Libre has no permission at all.
                Dim pr = procesos.Createprocesos(0, x.D, x.T, x.O)
                pr.idPermiso = x.P
                bd.procesos.AddObject(pr)
            Next
            bd.SaveChanges()
            ' ObtieneProcesos takes the current user from the shared Utilidades.dsc, so it is set
            ' first and reset to 0 afterwards for the other tests.
            Utilidades.dsc.idUsuario = u.idUsuario
            Dim l As List(Of procesos) = procesos.ObtieneProcesos(bd, Tipo)
            Utilidades.dsc.idUsuario = 0
            Assert.Equal({"Permitido", "Libre"}, l.Select(Function(x) x.Descripcion).ToArray())
        End Using
    End Sub

End Class
