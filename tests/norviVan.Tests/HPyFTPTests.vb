''' <summary>HP synchronisation requests, HP macros over HTTP, and FTP server settings.</summary>
Public Class HPyFTPTests

    <Fact>
    Public Sub GeneraActualizacionHP_EncolaUnaVezMientrasEstaPendiente()
        Using bd = BaseDatos.NuevoContexto()
            Dim Genera = Sub(Parametros As String, DesdeHP As Boolean) actualizacioneshp.GeneraActualizacionHP(bd, "VISADOS", 7, Parametros, DesdeHP, actualizacioneshp.TipoActualizacionEnum.SINCRONIZACION_DESDE_HP_V2)
            Genera("p=1", False)
            Genera("p=1", False)
            Genera("p=1", True)
            Assert.Equal(1, bd.actualizacioneshp.Count())
            Dim Primera = bd.actualizacioneshp.Single()
            Assert.Null(Primera.FechaComunicacionHP)
            Assert.Equal(2, Primera.Tipo)
            Genera("p=2", True)
            Assert.Equal(2, bd.actualizacioneshp.Count())
            ' Once communicated, the same request is queued again.
            Primera.FechaComunicacionHP = Now
            bd.SaveChanges()
            Genera("p=1", False)
            Assert.Equal(2, bd.actualizacioneshp.Where(Function(x) x.Parametros = "p=1").Count())
        End Using
    End Sub

    <Fact>
    Public Sub EjemacHP_LlamaALaMacroDelServidorDeLosAjustes()
        ' Under Mono the host's configuration is gone once System.Web has loaded (EF and UrlEncode
        ' load it), so a caller opens its context first, as the other tests do, and puts the key
        ' back from its config file. App.config points it at this listener; without it nothing is called.
        BaseDatos.NuevoContexto().Dispose()
        If ConfigurationManager.AppSettings("URLEjemacHP") Is Nothing Then
            ConfigurationManager.AppSettings("URLEjemacHP") = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings("URLEjemacHP").Value
        End If
        Dim URL = ConfigurationManager.AppSettings("URLEjemacHP")
        Assert.StartsWith("http://127.0.0.1:", URL)
        Using Servidor As New HttpListener
            Servidor.Prefixes.Add(URL.Substring(0, URL.IndexOf("/", 7) + 1))
            Servidor.Start()
            Dim Atiende = Task.Run(Sub()
                                       Dim ctx = Servidor.GetContext()
                                       Dim Respuesta = Text.Encoding.UTF8.GetBytes("Hecho " & ctx.Request.RawUrl)
                                       ctx.Response.ContentType = "text/plain; charset=utf-8"
                                       ctx.Response.OutputStream.Write(Respuesta, 0, Respuesta.Length)
                                       ctx.Response.Close()
                                   End Sub)
            Assert.Equal("Hecho /cgi-bin/ejemac?SINCRO=a+b%3fc", BRISATRAEntities.EjemacHP("SINCRO", "a b¡c"))
            Assert.True(Atiende.Wait(5000))
        End Using
    End Sub

    <Theory>
    <InlineData("FTPGC", "IMPLICITO", 1, SeguridadFTP.ImplicitoSSL, True)>
    <InlineData("FTPREGES", "EXPLICITOCONTROLOPCIONAL", 0, SeguridadFTP.ExplicitoControlOpcional, False)>
    Public Sub ConfiguraFTP_LeeLosCodigos(Prefijo As String, Seguridad As String, Pasivo As Double, SeguridadEsperada As SeguridadFTP, PasivoEsperado As Boolean)
        Using bd = BaseDatos.NuevoContexto()
            bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = Prefijo & ".PUERTO", .Descripcion = "", .ValorNumerico1 = 2121})
            bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = Prefijo & ".SERVIDOR", .Descripcion = "", .ValorAlfabetico1 = "ftp.local"})
            bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = Prefijo & ".PASIVO", .Descripcion = "", .ValorNumerico1 = Pasivo})
            bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = Prefijo & ".SEGURIDAD", .Descripcion = "", .ValorAlfabetico1 = Seguridad})
            bd.SaveChanges()
            Dim ftp = If(Prefijo = "FTPGC", Utilidades.ConfiguraFTP(bd), Utilidades.ConfiguraFTPREGES(bd))
            Assert.Equal("ftp.local", ftp.Servidor)
            Assert.Equal(2121, ftp.Puerto)
            Assert.Equal(SeguridadEsperada, ftp.Seguridad)
            Assert.Equal(PasivoEsperado, ftp.Pasivo)
        End Using
    End Sub

End Class
