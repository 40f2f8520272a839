''' <summary>Settings and a context; typed sets, navigation properties, SaveChanges.</summary>
Public Class ModeloTests

    <Fact>
    Public Sub AbreContextoConLosAjustes()
        Dim cbd = BaseDatos.NuevaBD()
        Assert.Equal("BRISATRA", cbd.DataBase)
        Assert.Equal(1433, cbd.Puerto)
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Assert.False(String.IsNullOrEmpty(bd.ip))
            Assert.Equal(bd.ip, Utilidades.ip)
            Assert.NotEqual("**DESCONOCIDA**", bd.ip)
            Assert.InRange(Utilidades.AhoraSqlServer(bd), Now.AddMinutes(-1), Now.AddMinutes(1))
            Assert.Equal(0, bd.Colegiados.Count())
        End Using
        Using bd = Utilidades.NuevaConexion(cbd, True)
            Assert.Equal(ConnectionState.Open, bd.Connection.State)
        End Using
    End Sub

    <Fact>
    Public Sub SinAjustesNoHayContexto()
        Utilidades.bdSOLDEREL = Nothing
        Dim ex = Assert.Throws(Of Exception)(Function() Utilidades.NuevoContextoBRISATRA())
        Assert.Equal("bdSOLDEREL No establecido", ex.Message)
    End Sub

    <Fact>
    Public Sub GuardaYLeeEntidadesRelacionadas()
        Dim idDoc As Integer
        Using bd = BaseDatos.NuevoContexto()
            Dim u As New usuarios With {.Usuario = "ana", .SHA1Passwd = "x", .Nombre = "Ana"}
            bd.AddTousuarios(u)
            Dim estado As New estadoscolegio With {.Codigo = "CAJA", .Descripcion = "En caja"}
            bd.estadoscolegio.AddObject(estado)
            Dim col As New Colegiados With {.NIF = "00000000T", .NumeroColegiado = "7", .RazonSocial = "Arquitecta"}
            Dim t As New Trabajos With {.DescripcionTrabajo = "Vivienda", .Colegiados = col}
            Dim d As New Documentos With {.Trabajos = t, .ReferenciaPagoAnticipado = "", .ReferenciaPagoAnticipadoAsignada = ""}
            ' A collection (FK association) and a reference (independent association).
            d.historicosestados.Add(New historicosestados With {.FechaHora = Now, .usuarios = u, .estadoscolegio1 = estado, .idEstado = 1})
            bd.AddToDocumentos(d)
            bd.SaveChanges()
            idDoc = d.idDocumento
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim d = bd.Documentos.First(Function(x) x.idDocumento = idDoc)
            Assert.Equal("Vivienda", d.Trabajos.DescripcionTrabajo)
            Assert.Equal("7", d.Trabajos.Colegiados.NumeroColegiado)
            Dim h = d.historicosestados.Single()
            Assert.Equal("Ana", h.Usuario)
            Assert.Equal("En caja", h.Estado)
            Assert.Equal(h.usuarios.idUsuario, h.idUsuario)
        End Using
    End Sub

End Class
