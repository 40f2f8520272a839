''' <summary>
''' Accounts, balances, budget, entries, bank reconciliation, and form 347 figures and file,
''' through the library's own calls on rows added with the context.
''' </summary>
Public Class ContabilidadTests

    ''' <summary>
    ''' Builds a calendar-year exercise from 1 January to 31 December; the id passed as 0 is
    ''' replaced by the one the store assigns on save.
    ''' </summary>
    Private Shared Function Ejercicio(bd As BRISATRAEntities, Año As Integer) As ejercicioscontables
        Dim e = ejercicioscontables.Createejercicioscontables(0, New Date(Año, 1, 1), New Date(Año, 12, 31), New Date(Año, 1, 1), "Ejercicio " & Año)
        bd.AddToejercicioscontables(e)
        Return e
    End Function

    Private Shared Function Cuenta(bd As BRISATRAEntities, e As ejercicioscontables, Numero As String, Denominacion As String) As cuentas
        Dim c = New cuentas With {.NumeroCuenta = Numero, .Denominacion = Denominacion, .ejercicioscontables = e}
        bd.AddTocuentas(c)
        Return c
    End Function

    ''' <summary>
    ''' The entry is never added to the context by itself: linking it to a tracked account through
    ''' the navigation property is what gets it saved. Each entry gets its own header with an empty
    ''' number, and Tipo 99 marks the closing entry in the balance test.
    ''' </summary>
    Private Shared Function Apunte(c As cuentas, Fecha As Date, Debe As Double, Haber As Double, Optional Tipo As Integer = 1) As apuntes
        Dim a = New apuntes With {.Debe = Debe, .Haber = Haber, .cuentas = c,
            .asientos = New asientos With {.NumeroAsiento = "", .Fecha = Fecha, .FechaIntroduccion = Fecha, .Tipo = Tipo, .ejercicioscontables = c.ejercicioscontables}}
        Return a
    End Function

    <Fact>
    Public Sub CreaCuentaExistenteCopiadaDeOtroEjercicioODesconocida()
        Using bd = BaseDatos.NuevoContexto()
            Dim e22 = Ejercicio(bd, 2022), e23 = Ejercicio(bd, 2023), e24 = Ejercicio(bd, 2024)
            Dim existente = Cuenta(bd, e24, "4300000001", "Clientes")
            Cuenta(bd, e22, "6290000001", "Antigua").PresupuestoMarzo = 10
            Dim plantilla = Cuenta(bd, e23, "6290000001", "Otros servicios")
            plantilla.PresupuestoMarzo = 250 : plantilla.Mote = "OS" : plantilla.EsCuentaFinal = True : plantilla.DebeEnero = 99
            bd.SaveChanges()

            Dim desconocida = False
            ' An account already in the target exercise comes back as the same tracked object.
            Assert.Same(existente, cuentas.CreaCuenta(bd, "4300000001", e24, desconocida))
            ' The template is taken from 2023 rather than 2022, as the expected 250 instead of 10
            ' shows. Name, short name, budget and the final-account flag are copied, but movement
            ' totals such as DebeEnero are reset to 0.
            Dim copiada = cuentas.CreaCuenta(bd, "6290000001", e24, desconocida)
            Assert.False(desconocida)
            Assert.Equal({"Otros servicios", "OS"}, {copiada.Denominacion, copiada.Mote})
            Assert.Equal({250.0, 0.0}, {copiada.PresupuestoMarzo, copiada.DebeEnero})
            Assert.True(copiada.EsCuentaFinal)
            Dim nueva = cuentas.CreaCuenta(bd, "5720000009", e24, desconocida)
            Assert.True(desconocida)
            Assert.Equal("** DESCONOCIDA CREADA AUTOMATICAMENTE **", nueva.Denominacion)
            ' The unknown account is found again before any save, so lookup also sees accounts
            ' only added to the context.
            Assert.Same(nueva, cuentas.CreaCuenta(bd, "5720000009", e24, desconocida))
            Assert.True(nueva.EsCuentaFinal)
            ' A short number such as "572" gives a non-final account, while the full-length number
            ' above gave a final one.
            Assert.False(cuentas.CreaCuenta(bd, "572", e24, desconocida).EsCuentaFinal)
            bd.SaveChanges()
            ' Four accounts: the existing one, the copy, the unknown one and "572".
            Assert.Equal(4, bd.cuentas.Count(Function(x) x.idEjercicio = e24.idEjercicio))
        End Using
    End Sub

    <Fact>
    Public Sub SaldosJerarquiaYDesvioDelPresupuesto()
        Using bd = BaseDatos.NuevoContexto()
            Dim e24 = Ejercicio(bd, 2024)
            Cuenta(bd, e24, "6", "Compras y gastos")
            Cuenta(bd, e24, "629", "Otros servicios")
            Dim gasto = Cuenta(bd, e24, "6290000001", "Asesoría")
            gasto.DebeEnero = 1500 : gasto.PresupuestoEnero = 1200 : gasto.PresupuestoFebrero = 300
            gasto.TotalDebe = 150 : gasto.TotalHaber = 150
            Dim ingreso = Cuenta(bd, e24, "7050000001", "Cuotas")
            ingreso.HaberEnero = 1000 : ingreso.PresupuestoEnero = 1200
            ' Up to 20 January the balance is 100 - 30 = 70. The 2 February entry is later and is
            ' not counted.
            Apunte(gasto, #1/10/2024#, 100, 0)
            Apunte(gasto, #1/20/2024#, 0, 30)
            Apunte(gasto, #2/5/2024#, 50, 0)
            Apunte(gasto, #12/31/2024#, 0, 120, 99)
            bd.SaveChanges()
        End Using
        ' A new context reads the saved rows back from the store instead of the objects tracked
        ' above.
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim gasto = bd.cuentas.First(Function(x) x.NumeroCuenta = "6290000001")
            Assert.Equal(70, gasto.SaldoAFecha(#1/20/2024#))
            Dim ultimo = gasto.apuntes.First(Function(x) x.Debe = 50)
            ' The totals before the 50 entry's own date are 100 debit and 30 credit, so that entry
            ' is not counted in them.
            Assert.Equal({100.0, 30.0}, {ultimo.DebeAnterior(bd, #2/5/2024#), ultimo.HaberAnterior(bd, #2/5/2024#)})
            ' No two-digit account "62" exists, so the second group level shows the error marker.
            Assert.Equal({"6 - Compras y gastos", "** ERROR **", "629 - Otros servicios"}, {gasto.Grupo1, gasto.Grupo2, gasto.Grupo3})
            Assert.Equal("629", gasto.CuentaSuperior3.NumeroCuenta)
            ' Balance before the closing entry (Tipo 99) takes its Haber 120 back out.
            Assert.Equal({0.0, 120.0}, {gasto.TotalSaldo, gasto.TotalSaldoAntesCierre})
            ' For the expense, January debit 1500 less the 1200 budget gives 300. For the income
            ' the expected value is 200, from 1000 credit against 1200 budget. The total -1500
            ' equals the zero TotalSaldo less the 1200 + 300 budgeted.
            Assert.Equal(Of Double?)(300, gasto.DesvioPresupuestoEnero)
            Assert.Equal(Of Double?)(200, bd.cuentas.First(Function(x) x.NumeroCuenta = "7050000001").DesvioPresupuestoEnero)
            Assert.Equal(Of Double?)(-1500, gasto.DesvioPresupuestoTotal)
        End Using
    End Sub

    <Fact>
    Public Sub InformeDeConciliacionAFinDeAño()
        Dim idAnterior As Integer
        Using bd = BaseDatos.NuevoContexto()
            Dim e24 = Ejercicio(bd, 2024)
            Dim banco = Cuenta(bd, e24, "5720000001", "Banco")
            Dim caja = cajas.Createcajas(0, "Banco", 2, 0, "BAN", 0, False)
            caja.CuentaContable = "5720000001"
            bd.AddTocajas(caja)
            Dim u = usuarios.Createusuarios(0, "contable", "")
            bd.AddTousuarios(u)
            ' The last argument, 900, is the statement balance that the report later gives as
            ' SaldoEnBanco.
            Dim extracto = extractosbancarios.Createextractosbancarios(0, 0, #12/1/2024#, #12/31/2024#, 0, #1/2/2025#, 0, 900)
            extracto.cajas = caja : extracto.usuarios = u
            bd.AddToextractosbancarios(extracto)
            ' Saved first so that extracto.idExtracto holds a real id before the movements below
            ' reference it.
            bd.SaveChanges()
            Dim diciembre = New conciliacionesbancarias With {.FechaConciliacion = #12/31/2024#, .cajas = caja, .Año = 2024, .Mes = 12}
            Dim enero = New conciliacionesbancarias With {.FechaConciliacion = #1/31/2025#, .cajas = caja, .Año = 2025, .Mes = 1}
            ' Each bank movement is tied to the statement by id and optionally to a
            ' reconciliation; passing Nothing leaves it unreconciled.
            Dim Movimiento = Function(Fecha As Date, Importe As Double, c As conciliacionesbancarias)
                                 Dim m = movimientosbancarios.Createmovimientosbancarios(0, extracto.idExtracto, Fecha, Fecha, "01", "", Importe, "", "", "")
                                 m.conciliacionesbancarias = c
                                 bd.AddTomovimientosbancarios(m)
                                 Return m
                             End Function
            Movimiento(#12/10/2024#, 1000, diciembre)
            Movimiento(#12/12/2024#, -100, Nothing)
            Movimiento(#12/15/2024#, -40, enero)
            Apunte(banco, #12/5/2024#, 1000, 0).conciliacionesbancarias = diciembre
            Apunte(banco, #12/20/2024#, 0, 50)
            Apunte(banco, #12/21/2024#, 0, 40).conciliacionesbancarias = enero
            bd.SaveChanges()
            idAnterior = diciembre.idConciliacion
        End Using
        Using bd = Utilidades.NuevoContextoBRISATRA()
            Dim informe = New InformeConciliacionBancaria(bd, "5720000001", #12/31/2024#)
            ' Book balance 1000 - 50 - 40 = 910. The -100 movement was never reconciled, and the
            ' -40 one was reconciled only in January 2025.
            Assert.Equal({900.0, 1000 - 50 - 40}, {informe.SaldoEnBanco, informe.SaldoContable})
            ' Entries reconciled after the statement date still count as pending.
            Assert.Equal({-100.0, -40}, informe.MovimientosPendientesConciliar.Select(Function(x) x.Importe).OrderBy(Function(x) x))
            Assert.Equal({50.0, 40}, informe.ApuntesPendientesConciliar.Select(Function(x) x.Haber).OrderByDescending(Function(x) x))
            ' No statement ends on 30 November, so building the report fails with a message that
            ' quotes that date.
            Dim ex = Assert.Throws(Of Exception)(Function() New InformeConciliacionBancaria(bd, "5720000001", #11/30/2024#))
            Assert.Equal("No existe ningún extracto bancario de esta cuenta con fecha final 30/11/2024", ex.Message)

            Dim enero = bd.conciliacionesbancarias.First(Function(x) x.idConciliacion <> idAnterior)
            Assert.Equal({2025, 1}, {enero.Año, enero.Mes})
            Dim diciembre = bd.conciliacionesbancarias.First(Function(x) x.idConciliacion = idAnterior)
            Assert.Equal({1000.0, 1000.0}, {diciembre.ImporteApuntesConciliados, diciembre.ImporteExtractosConciliados})
            Dim conciliado = diciembre.apuntes.Single()
            ' With January as the current reconciliation, the entry reconciled in December reads
            ' as not reconciled here. ConciliadoEn names its December reconciliation by id and
            ' year-month.
            conciliado.ConciliacionActual_TMP = enero
            Assert.False(conciliado.Conciliado)
            Assert.Equal($"Nº Conc.: {idAnterior} (2024-12)", conciliado.ConciliadoEn)
            Dim pendiente = informe.ApuntesPendientesConciliar.First(Function(x) x.Haber = 50)
            pendiente.ConciliacionActual_TMP = enero
            ' Setting the flag attaches the pending entry to the current reconciliation, which the
            ' id checked after the save confirms.
            pendiente.Conciliado = True
            bd.SaveChanges()
            Assert.Equal(enero.idConciliacion, pendiente.idConciliacion)
        End Using
    End Sub

    ''' <summary>A saved series: the invoices hold it by its id, as the tables do.</summary>
    Private Shared Function Serie(bd As BRISATRAEntities, Codigo As String, Optional EsPrefactura As Boolean = False) As seriesfacturas
        ' Saved at once, because the invoices reference the series by its id rather than through a
        ' navigation property.
        Dim s = seriesfacturas.Createseriesfacturas(0, Codigo, 0, True, Codigo, "700", EsPrefactura, False, 0, False, 5, 5)
        bd.AddToseriesfacturas(s)
        bd.SaveChanges()
        Return s
    End Function

    Private Shared Function Emitida(bd As BRISATRAEntities, s As seriesfacturas, NIF As String, Fecha As Date, Total As Double, Optional Municipio As Municipios = Nothing) As facturasemitidas
        Dim f = facturasemitidas.Createfacturasemitidas(0, "F", Fecha, BaseDatos.Enumeracion(bd, "TFAC.FA"), NIF, "Cliente " & NIF, "", "", "", "", "", 0, 0, 0, 0, 0, 0, 0, 0, 0, Total, 0, 0, 0, 0, "", "", 0, s.idSerie, 0, 0)
        ' The date is set again after construction, and the municipality is optional; the file
        ' test reads its province from it.
        f.FechaFactura = Fecha : f.Municipios = Municipio
        bd.AddTofacturasemitidas(f)
        Return f
    End Function

    Private Shared Function Recibida(bd As BRISATRAEntities, s As seriesfacturas, CIF As String, Fecha As Date, Total As Double) As FacturasRecibidas
        ' Each received invoice gets its own new supplier row.
        Dim f = New FacturasRecibidas With {.Codigo = "02.0001", .RazonSocial = "Proveedor " & CIF, .NumeroFactura = "R1", .CIF = CIF, .idSerieFactura = s.idSerie,
            .FechaFactura = Fecha, .FechaRegistro = Fecha, .TotalFactura = Total, .proveedores = proveedores.Createproveedores(0)}
        bd.AddToFacturasRecibidas(f)
        Return f
    End Function

    <Fact>
    Public Sub Obtiene347CuentaCadaTrimestreHastaSuUltimoInstanteYSoloSobreElUmbral()
        Using bd = BaseDatos.NuevoContexto()
            ' The row coded M347.LF holds 3005.06, the amount the assertions below compare totals
            ' with.
            For Each c In {("M347.LF", 3005.06), ("M347.LPM", 300.51), ("CLQ.HONBRU", 0.0), ("CLQ.IVAHON", 0.0)}
                bd.AddToEnumeraciones(New Enumeraciones With {.Codigo = c.Item1, .Descripcion = c.Item1, .ValorNumerico1 = c.Item2})
            Next
            Dim sea = Serie(bd, "SEA")
            ' Bought at 18:30 on 31 March, this still falls in the first quarter because quarters
            ' run to their last instant.
            Emitida(bd, sea, "B11111111", #3/31/2024 6:30:00 PM#, 2000)
            Emitida(bd, sea, "B11111111", #6/30/2024 12:00:00 PM#, 1005.07)
            ' Invoices from the pro-forma series and from 2023 stay out, so the issued total is
            ' 2000 + 1005.07 = 3005.07.
            Emitida(bd, Serie(bd, "PRE", True), "B11111111", #8/1/2024#, 5000)
            Emitida(bd, sea, "B11111111", #12/31/2023 11:00:00 PM#, 9000)
            Dim rec = Serie(bd, "REC")
            ' Received totals are 3000 + 5.06 = 3005.06, exactly the stored amount, so no received
            ' figure is reported.
            Recibida(bd, rec, "B11111111", #9/30/2024 10:00:00 AM#, 3000)
            Recibida(bd, rec, "B11111111", #11/2/2024#, 5.06)
            bd.SaveChanges()

            Dim m = Contabilidad.Mod347.Obtiene347(bd, 2024, "B11111111")
            Assert.Equal(Of Double?)(3005.07, m.FacturasEmitidas)
            Assert.Equal(New Double?() {2000, 1005.07, 0, 0}, {m.FacturasEmitidasT1, m.FacturasEmitidasT2, m.FacturasEmitidasT3, m.FacturasEmitidasT4})
            ' A total equal to the threshold is not reported.
            Assert.Null(m.FacturasRecibidas)
            Assert.Null(m.FacturasRecibidasT3)
            Assert.Null(m.PagosPorMediacion)
        End Using
    End Sub

    <Fact>
    Public Sub GeneraFichero347EscribeCabeceraYDetallesConSusTrimestres()
        ' A unique temporary name keeps runs from colliding; the Finally block deletes the file
        ' even when an assertion fails.
        Dim fichero = Path.Combine(Path.GetTempPath(), "m347_" & Guid.NewGuid().ToString("N") & ".txt")
        Try
            Using bd = BaseDatos.NuevoContexto()
                Dim sevilla = Municipios.CreateMunicipios("41091")
                Dim sea = Serie(bd, "SEA")
                Emitida(bd, sea, "B22222222", #2/15/2024#, 1000, sevilla)
                Emitida(bd, sea, "B22222222", #8/20/2024#, 2500.5, sevilla)
                ' Issued to B22222222: 1000 in Q1, 2500.50 in Q3 and 600 in Q4, for 4100.50 in
                ' total.
                Emitida(bd, sea, "B22222222", #12/31/2024 11:00:00 AM#, 600, sevilla)
                ' B44444444 (3000), B55555555 and A66666666 do not appear among the expected
                ' lines, which leaves only two declared parties.
                Emitida(bd, sea, "B44444444", #5/5/2024#, 3000)
                Emitida(bd, Serie(bd, "OTR"), "B55555555", #5/5/2024#, 9000)
                Dim rec = Serie(bd, "REC")
                Recibida(bd, rec, "A33333333", #4/10/2024#, 3005.06)
                Recibida(bd, rec, "A66666666", #4/10/2024#, 8000).IRPF = 150
                bd.SaveChanges()
                Modelo347.GeneraFichero347(bd, fichero, 2024)
            End Using

            Dim lineas = File.ReadAllLines(fichero)
            ' One header line and two detail lines, each exactly 500 characters wide.
            Assert.Equal(3, lineas.Length)
            Assert.All(lineas, Sub(l) Assert.Equal(500, l.Length))
            Dim cabecera = lineas(0)
            ' The header begins with '1' and the detail lines with '2'; both carry "347" and the
            ' year next.
            Assert.Equal("13472024Q0000000J", cabecera.Substring(0, 17))
            Assert.Equal("3472024000000", cabecera.Substring(107, 13))
            ' The party count is 2, followed by a sign position and 15 digits with two implied
            ' decimals. The amount is 3005.06 + 4100.50 = 7105.56, written as 000000000710556.
            Assert.Equal("000000002 000000000710556", cabecera.Substring(135, 25))
            ' Received invoices first (key A, province 99 without a municipality), then issued (key B).
            Dim claveA = lineas(1), claveB = lineas(2)
            Assert.Equal("23472024Q0000000JA33333333", claveA.Substring(0, 26))
            ' A party without a municipality gets province 99; with municipality "41091" the
            ' province becomes 41.
            Assert.Equal("D99   A 000000000300506", claveA.Substring(75, 23))
            Assert.Equal("B22222222", claveB.Substring(17, 9))
            Assert.Equal("Cliente B22222222".PadRight(40), claveB.Substring(35, 40))
            Assert.Equal("D41   B 000000000410050", claveB.Substring(75, 23))
            ' The four quarter amounts start at 32-character intervals, each as a sign position
            ' plus 15 digits, for example 2500.50 written as 000000000250050.
            Dim trimestres = {135, 167, 199, 231}.Select(Function(p) claveB.Substring(p, 16))
            Assert.Equal({" 000000000100000", " 000000000000000", " 000000000250050", " 000000000060000"}, trimestres)
        Finally
            File.Delete(fichero)
        End Try
    End Sub

End Class
