''' <summary>Payments.</summary>
Public Class PagosTests

    ''' <summary>
    ''' Builds a card payment for documents through GeneraPagoTelematico with fixed payer data. The
    ''' default CIF has spaces around it and a lower-case letter, and the email is padded and
    ''' mixed-case, so tests can check how both are stored. The street type is the "TDOM.CL"
    ''' enumeration, read through a fresh context.
    ''' </summary>
    Private Shared Function Paga(Origen As pagostelematicos.OrigenPagoEnum, idAplicacion As Integer, Optional CIF As String = " 11111111h ", Optional Importe As Double = 120.5, Optional Referencia As String = "REF-1") As pagostelematicos
        Dim Calle = BaseDatos.Enumeracion(Utilidades.NuevoContextoBRISATRA(), "TDOM.CL")
        Return pagostelematicos.GeneraPagoTelematico(Origen, Referencia, CIF, "Ruiz, Ana", "15001", Calle, "Real 1", "A Coruña", "A Coruña", " Ana@Correo.ES ", "600000000",
                                                     Importe, idAplicacion, pagostelematicos.TipoAplicacionEnum.DOCUMENTOS, pagostelematicos.TipoPagoEnum.TARJETA)
    End Function

    ''' <summary>
    ''' Adds a document with empty advance-payment references and one architect whose NIF is
    ''' 22222222J. It saves at once so the store assigns idDocumento before the caller uses it.
    ''' </summary>
    Private Shared Function NuevoDocumento(bd As BRISATRAEntities) As Documentos
        Dim d As New Documentos With {.ReferenciaPagoAnticipado = "", .ReferenciaPagoAnticipadoAsignada = "", .Trabajos = New Trabajos}
        d.ArqInter.Add(New ArqInter With {.Colegiados = New Colegiados With {.NIF = "22222222J", .NumeroColegiado = "200", .RazonSocial = "Paz, Luis"}})
        bd.Documentos.AddObject(d)
        bd.SaveChanges()
        Return d
    End Function

    <Fact>
    Public Sub Pago_generado_y_duplicado_rechazado()
        ' Resets the database, so the Single call below sees only the payment made here.
        BaseDatos.NuevaBD()
        Dim p = Paga(pagostelematicos.OrigenPagoEnum.PAGO_DOCUMENTO_VISADO, 7)
        ' Reads through a new context so the asserts check the stored row rather than the object
        ' returned by Paga.
        Dim bd = Utilidades.NuevoContextoBRISATRA()
        Dim g = bd.pagostelematicos.Single()
        Assert.Equal(p.idPago, g.idPago)
        ' The DNI is expected trimmed and upper-cased, and the email trimmed and lower-cased.
        Assert.Equal({"11111111H", "REF-1", "ana@correo.es"}, {g.DNI, g.Referencia, g.EmailConfirmacionPago})
        Assert.Equal(120.5, g.Importe)
        ' Nine digits with no leading zero.
        Assert.Matches("^[1-9][0-9]{8}$", g.CodigoConfirmacionPago)
        Assert.Equal(pagostelematicos.EstadoEnum.PENDIENTE_CONFIRMACION_PASARELA, g.Estado)

        ' An unconfirmed payment does not block another; a confirmed one does.
        Paga(pagostelematicos.OrigenPagoEnum.PAGO_DOCUMENTO_VISADO, 7)
        ' Setting the gateway confirmation date and saving turns the row into a confirmed payment;
        ' the state description then reads "PENDIENTE PROCESADO".
        g.FechaConfirmacionPasarela = Now
        bd.SaveChanges()
        Assert.Equal("PENDIENTE PROCESADO", g.DescripcionEstado)
        ' The rejection arrives wrapped, and the inner exception carries the error key.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() Paga(pagostelematicos.OrigenPagoEnum.PAGO_DOCUMENTO_VISADO, 7))
        Assert.True(PKICOAS.TSException.Es(ex.InnerException, "ERROR_COMUN.PAGO_REALIZADO_PREVIAMENTE", PKICOAS.TSException.ModoBusquedaEnum.Normal))
        ' The reference is stored upper-cased; the server's collation still finds it in lower case.
        ex = Assert.ThrowsAny(Of Exception)(Function() Paga(pagostelematicos.OrigenPagoEnum.PAGO_DOCUMENTO_VISADO, 7, Referencia:="ref-1"))
        Assert.True(PKICOAS.TSException.Es(ex.InnerException, "ERROR_COMUN.PAGO_REALIZADO_PREVIAMENTE", PKICOAS.TSException.ModoBusquedaEnum.Normal))
        ' A generic payment with the same reference is not checked.
        Paga(pagostelematicos.OrigenPagoEnum.PAGO_GENERICO, 7)
        ' Three rows: the first payment, the unconfirmed second one and the generic one. The two
        ' rejected attempts stored nothing.
        Assert.Equal(3, Utilidades.NuevoContextoBRISATRA().pagostelematicos.Count())
    End Sub

    <Fact>
    Public Sub Movimientos_de_caja_y_facturas_del_documento_pagado()
        Dim bd = BaseDatos.NuevoContexto()
        Dim doc = NuevoDocumento(bd)
        ' Required text columns get empty strings so the rows can be saved.
        Dim Serie As New seriesfacturas With {.Codigo = "FE", .Descripcion = "", .NumeroCuentaContable = ""}
        bd.AddToseriesfacturas(Serie)
        bd.SaveChanges()
        Dim f As New facturasemitidas With {.NumeroFactura = "F-1", .idSerieFactura = Serie.idSerie, .idTipo = BaseDatos.Enumeracion(bd, "TFAC.FA"), .FechaEmision = Now, .NIF = "", .RazonSocial = "", .Domicilio = "", .CodigoPostal = "",
                                            .Provincia = "", .Poblacion = "", .Nacion = "", .Observaciones = "", .CodigoMinuta = ""}
        Dim m As New movimientoscaja With {.Codigo = "C-1", .Fecha = Now, .cajas = New cajas With {.Descripcion = "", .Codigo = "C"}}
        Dim clave As New clavescaja
        bd.facturasemitidas.AddObject(f) : bd.movimientoscaja.AddObject(m) : bd.clavescaja.AddObject(clave)
        bd.SaveChanges()
        ' One movement with two lines for the document, one of them invoiced.
        For Each idFactura In New Integer?() {f.idFactura, Nothing}
            bd.detallesmovimientoscaja.AddObject(New detallesmovimientoscaja With {.idMovimientoCaja = m.idMovimiento, .idClave = clave.idClave,
                                                                                    .idDocumento = doc.idDocumento, .idFacturaEmitida = idFactura})
        Next
        bd.SaveChanges()

        Dim p = Paga(pagostelematicos.OrigenPagoEnum.PAGO_DOCUMENTO_VISADO, doc.idDocumento)
        ' Reloads the payment in a new context so its movements and invoices are read from the
        ' store.
        p = Utilidades.NuevoContextoBRISATRA().pagostelematicos.Single()
        ' The movement shows once although two lines point to it, and the line with no invoice
        ' adds nothing to the invoice list.
        Assert.Equal({"C-1"}, p.MovimientosCaja.Select(Function(x) x.Codigo))
        Assert.Equal({"F-1"}, p.FacturasEmitidas.Select(Function(x) x.NumeroFactura))
        ' With a single movement and a single invoice, each number text is just that code.
        Assert.Equal("C-1", p.NumeroMovimientosCaja)
        Assert.Equal("F-1", p.NumeroFacturasEmitidas)
    End Sub

    <Fact>
    Public Sub Pago_anticipado_registrado_contra_su_documento()
        ' Runs once without and once with the "CONF.PRUEBAS" enumeration set to 1.
        For Each Pruebas In {False, True}
            Dim bd = BaseDatos.NuevoContexto()
            If Pruebas Then bd.Enumeraciones.AddObject(New Enumeraciones With {.Codigo = "CONF.PRUEBAS", .ValorNumerico1 = 1, .Descripcion = ""})
            Dim doc = NuevoDocumento(bd)
            ' The payer is no architect of the document: the first architect's NIF is recorded.
            Dim p = Paga(pagostelematicos.OrigenPagoEnum.PREPAGO_REGISTRO, doc.idDocumento, "B3", 80.25)
            ' Records the advance payment using the test's own context and the payment just made.
            pagosanticipados.GeneraRegistroPagoAnticipado(bd, p)

            Dim bd2 = Utilidades.NuevoContextoBRISATRA()
            Dim a = bd2.pagosanticipados.Single()
            ' The payment reference is the payment id as text, and the payment key is "TVR".
            Assert.Equal({p.idPago.ToString, "B3", "22222222J", "TVR"}, {a.ReferenciaPago, a.NifPago1, a.CifColegiado1, a.ClavePago1})
            Assert.Equal(80.25, a.ImportePago1)
            Assert.Equal(doc.idDocumento, a.idDocumento)
            ' In test mode the payment is marked as processed at once.
            Assert.Equal(Pruebas, a.FechaProcesado1.HasValue)
            Assert.Equal(Pruebas, a.FechaProcesado2.HasValue)
            ' The amount is also copied to the document.
            Assert.Equal(80.25, bd2.Documentos.Single().ImportePagoAnticipado)
        Next
    End Sub

    <Fact>
    Public Sub Servicio_encolado_para_un_tramite_pagado()
        BaseDatos.NuevaBD()
        ' Queues a service for application 42, paid by Bizum on 15 March 2024.
        servicioscoas.GeneraServicioPagoTramite(42, pagostelematicos.TipoPagoEnum.BIZUM, #3/15/2024#)
        Dim s = Utilidades.NuevoContextoBRISATRA().servicioscoas.Single()
        Assert.Equal(servicioscoas.TipoServicioEnum.GENERACION_FACTURA_Y_REGISTRO_DE_CPP, CType(s.Tipo, servicioscoas.TipoServicioEnum))
        Assert.Equal(42, s.idAplicacionRelacionada)
        ' The test expects Bizum as type 2 and the date as yyyyMMdd, joined with "|".
        Assert.Equal("TP:2|FP:20240315", s.OtrosParametros)
        ' Queued only: it has not been processed yet.
        Assert.Null(s.FechaProcesado)
    End Sub

    <Fact>
    Public Sub Notificacion_de_la_pasarela_leida()
        ' A Spanish culture lets "15/03/2024" be read day first.
        BaseDatos.CulturaEspañola()
        ' Values are URL-encoded ("%2F" is "/" and "%3A" is ":"). The amount is in cents, so 12550
        ' gives 125.5.
        Dim json = "{""Ds_Date"":""15%2F03%2F2024"",""Ds_Hour"":""10%3A25"",""Ds_Amount"":""12550"",""Ds_Currency"":""978"",""Ds_Order"":""000123456789""," &
                   """Ds_Response"":""0000"",""Ds_SecurePayment"":""1"",""Ds_Card_Type"":""D"",""Ds_AuthorisationCode"":""AB1234""}"
        ' The merchant parameters travel as Base64 of the JSON, next to the signature version and
        ' the signature.
        Dim post As New NameValueCollection From {{"Ds_SignatureVersion", "HMAC_SHA256_V1"}, {"Ds_Signature", "firma"},
                                                  {"Ds_MerchantParameters", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(json))}}
        Dim r As New RespuestaRedsysPOST(post)
        Assert.Equal({"HMAC_SHA256_V1", "firma"}, {r.Ds_SignatureVersion, r.Ds_Signature})
        Dim c = r.Confirmacion
        Assert.Equal({"000123456789", "978", "AB1234"}, {c.Ds_Order, c.Ds_Currency, c.Ds_AuthorisationCode})
        ' FechaHora joins Ds_Date and Ds_Hour into a single value.
        Assert.Equal(New Date(2024, 3, 15, 10, 25, 0), c.FechaHora)
        Assert.Equal(New Date(2024, 3, 15), c.Ds_Date__ComoDate)
        Assert.Equal(New TimeSpan(10, 25, 0), c.Ds_Hour__ComoTimeSpan)
        Assert.Equal(125.5, c.Ds_Amount__ComoDouble)
        Assert.True(c.Ds_SecurePayment__ComoBoolean)
        ' Card type "D" maps to debit.
        Assert.Equal(RedsysTipoTarjeta.DEBITO, c.Ds_Card_Type__ComoEnum)
        ' Codes 0 to 99 are authorised; others are not.
        Assert.True(c.Ds_Response__ComoBoolean)
        ' 190 is outside 0 to 99, so it is not authorised.
        c.Ds_Response = "0190"
        Assert.False(c.Ds_Response__ComoBoolean)
    End Sub

End Class
