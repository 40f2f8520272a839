''' <summary>
''' The context's procedure and function wrappers, run on the stand-in (procedure bodies as SQLite
''' command text, the table-valued functions as SQLite modules).
''' </summary>
Public Class ProcedimientosTests

    <Fact>
    Public Sub CreaUnDiagramaYLoListaPorSuNombre()
        Using bd = BaseDatos.NuevoContexto()
            ' The first diagram is created with no owner id, yet it is listed below with OwnerID
            ' 1.
            Assert.Equal(1, bd.sp_creatediagram("Relaciones", Nothing, 1, New Byte() {1, 2, 3}))
            bd.sp_creatediagram2("Otro", 5, 1, New Byte() {4})
            ' A numbered import runs the procedure of its base name.
            Dim d = bd.sp_helpdiagrams4("Relaciones", Nothing).Single()
            Assert.Equal({"BRISATRA", "Relaciones", "dbo"}, {d.Database, d.Name, d.Owner})
            Assert.Equal(1, d.OwnerID)
            ' The definition bytes come back exactly as they were stored.
            Assert.Equal(New Byte() {1, 2, 3}, bd.sp_helpdiagramdefinition(d.Name, d.OwnerID).Single().definition)
        End Using
    End Sub

    <Fact>
    Public Sub ActualizaCuentaSumaAlMesDeLaFechaYAlTotal()
        Using bd = BaseDatos.NuevoContexto()
            ' The account starts with 10 in the March debit and in the debit total, so the update
            ' is added to an existing balance.
            Dim c = New cuentas With {.NumeroCuenta = "5720000001", .Denominacion = "Banco", .DebeMarzo = 10, .TotalDebe = 10,
                .ejercicioscontables = ejercicioscontables.Createejercicioscontables(0, #1/1/2024#, #12/31/2024#, #1/1/2024#, "2024")}
            bd.AddTocuentas(c)
            bd.SaveChanges()
            ' A March date with amount 100 and factor -1 gives 10 + 100 × -1 = -90 in both March
            ' and the total. April and the credit columns stay at 0. The call reports one affected
            ' row.
            Assert.Equal(1, bd.ActualizaCuenta(c.idCuenta, #3/15/2024 10:30:00 AM#, 100, Nothing, -1))
            ' The procedure changed the row in the store and not the tracked entity, so the store
            ' values must win.
            bd.Refresh(Global.System.Data.Entity.Core.Objects.RefreshMode.StoreWins, c)
            Assert.Equal({-90.0, 0, -90, 0}, {c.DebeMarzo, c.DebeAbril, c.TotalDebe, c.HaberMarzo + c.TotalHaber})
        End Using
    End Sub

    <Fact>
    Public Sub TruncarReducirLogVaciaElLogDentroDeLaTransaccionDeEntityFramework()
        Using bd = BaseDatos.NuevoContexto()
            ' A short timeout makes a blocked truncation fail quickly instead of waiting.
            bd.CommandTimeout = 5
            bd.Connection.Open()
            bd.ExecuteStoreQuery(Of String)("PRAGMA journal_mode=WAL").ToList()
            bd.AddToColegiados(New Colegiados With {.NIF = "11111111H", .NumeroColegiado = "1", .RazonSocial = "Ana"})
            bd.SaveChanges()
            Dim wal As New FileInfo(Path.Combine(Utilidades.ObtieneCBD().Servidor, "BRISATRA.db-wal"))
            ' The save must have written to the WAL first, or the zero length below would prove
            ' nothing.
            Assert.NotEqual(0L, wal.Length)
            bd.TruncarReducirLog("BRISATRA", "BRISATRA_log")
            wal.Refresh()
            Assert.Equal(0L, wal.Length)
        End Using
    End Sub

    <Fact>
    Public Sub FacturasDeUnColegiadoEntreFechasSeComponenConUnWhere()
        Using bd = BaseDatos.NuevoContexto()
            bd.AddToColegiados(New Colegiados With {.NIF = "11111111H", .NumeroColegiado = "1", .RazonSocial = "Ana"})
            bd.AddToColegiados(New Colegiados With {.NIF = "22222222J", .NumeroColegiado = "2", .RazonSocial = "Luis"})
            Dim serie = seriesfacturas.Createseriesfacturas(0, "A", 0, True, "A", "700", False, False, 0, False, 5, 5)
            Dim tipo = BaseDatos.Enumeracion(bd, "TFAC.FA")
            ' Five invoices: Ana has F1 to F4 from January to March, and Luis has F5 in February.
            For Each f In {({"11111111H", "F1", #1/10/2024#, 100}), ({"11111111H", "F2", #2/10/2024#, 200}), ({"11111111H", "F3", #2/20/2024#, 50}),
                           ({"11111111H", "F4", #3/10/2024#, 300}),
                           ({"22222222J", "F5", #2/10/2024#, 400})}
                bd.AddTofacturasemitidas(New facturasemitidas With {.NIF = f(0), .NumeroFactura = f(1), .FechaEmision = f(2), .TotalFactura = f(3), .seriesfacturas = serie, .idTipo = tipo,
                    .RazonSocial = "", .Domicilio = "", .CodigoPostal = "", .Provincia = "", .Poblacion = "", .Nacion = "", .Observaciones = "", .CodigoMinuta = ""})
            Next
            bd.SaveChanges()
            Dim idAna = bd.Colegiados.Single(Function(x) x.NIF = "11111111H").idColegiado
            ' The date range keeps Ana's F1 (100), F2 (200) and F3 (50). F4 falls in March and F5
            ' belongs to Luis. The Where composed on the function's result then drops F3, leaving
            ' F1 and F2.
            Dim filas = bd.FacturasColegiadoEntreFechas(#1/1/2024#, #2/29/2024#, "11111111H").Where(Function(f) f.TotalFactura >= 100).OrderBy(Function(f) f.NumeroFactura).ToList()
            Assert.Equal({"F1", "F2"}, filas.Select(Function(f) f.NumeroFactura))
            ' Each row carries Ana's idColegiado, found from her NIF.
            Assert.All(filas, Sub(f) Assert.Equal(idAna, f.idColegiado))
            Assert.Equal(#2/10/2024#, filas(1).FechaEmision)
        End Using
    End Sub

End Class
