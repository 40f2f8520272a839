''' <summary>
''' Municipalities, invoices (Verifactu, QR link), entity data shown to users, the visado-note path,
''' votes, tabulated values, and a few faults.
''' </summary>
Public Class DatosEntidadesTests

    ''' <summary>The library's Shared caches read here hold another test's rows: empty them.</summary>
    Private Shared Sub VaciaCache(ParamArray Campos() As String)
        ' Sets each named private Shared field of Enumeraciones by reflection: _CIFEmpresa goes to
        ' an empty string and the rest to Nothing. A misspelt name makes GetField return Nothing,
        ' and SetValue then throws.
        For Each c In Campos
            GetType(Enumeraciones).GetField(c, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, If(c = "_CIFEmpresa", "", Nothing))
        Next
    End Sub

    ''' <summary>
    ''' Adds the enumeration, with an optional group, to the context without saving.
    ''' </summary>
    Private Shared Function Enu(bd As BRISATRAEntities, Codigo As String, Descripcion As String, Optional Grupo As GruposEnumeraciones = Nothing) As Enumeraciones
        Dim e As New Enumeraciones With {.Codigo = Codigo, .Descripcion = Descripcion, .GruposEnumeraciones = Grupo}
        bd.Enumeraciones.AddObject(e)
        Return e
    End Function

    ''' <summary>An invoice of a saved series, held by its ids as the table holds it.</summary>
    Private Shared Function Factura(bd As BRISATRAEntities, Serie As seriesfacturas, Numero As String, Nif As String, Fecha As Date?) As facturasemitidas
        ' Builds an invoice that is not yet added to the context. The series must already be saved
        ' so that Serie.idSerie is set; the type is the TFAC.FA enumeration.
        Return New facturasemitidas With {.NumeroFactura = Numero, .NIF = Nif, .FechaFactura = Fecha, .FechaEmision = Today, .idSerieFactura = Serie.idSerie,
            .idTipo = BaseDatos.Enumeracion(bd, "TFAC.FA"),
            .RazonSocial = "", .Domicilio = "", .CodigoPostal = "", .Provincia = "", .Poblacion = "", .Nacion = "", .Observaciones = "", .CodigoMinuta = ""}
    End Function

    <Fact>
    Public Sub MunicipioPorCodigoPostalPrefijoYPalabras()
        ' Province 28 has three municipalities. Postal code 28330 is shared by two of them, so the
        ' name must break the tie.
        Using bd = BaseDatos.NuevoContexto()
            bd.Provincias.AddObject(New Provincias With {.CodigoProvincia = "28", .Nombre = "Madrid"})
            For Each m In {({"28005", "Alcalá de Henares"}), ({"28079", "Madrid"}), ({"28132", "San Martín de la Vega"})}
                bd.Municipios.AddObject(New Municipios With {.CodigoMunicipio = m(0), .Nombre = m(1), .CodigoProvincia = "28"})
            Next
            For Each cp In {({"28013", "28079"}), ({"28010", "28079"}), ({"28330", "28005"}), ({"28330", "28132"})}
                bd.CodigosPostales.AddObject(New CodigosPostales With {.CodigoPostal = cp(0), .CodigoMunicipio = cp(1)})
            Next
            bd.SaveChanges()

            ' A listed postal code with a matching name gives its municipality.
            Assert.Equal("28079", bd.ObTieneMunicipio("28013", "Madrid"))
            ' 28014 has no row and the name is empty, yet the test expects Madrid's code.
            Assert.Equal("28079", bd.ObTieneMunicipio("28014", ""))
            ' Lower-case, unaccented words in the name still choose San Martín over Alcalá for the
            ' shared 28330.
            Assert.Equal("28132", bd.ObTieneMunicipio("28330", "san martin"))
            ' A four-digit code gives Nothing even with a known name.
            Assert.Null(bd.ObTieneMunicipio("2833", "Madrid"))

            ' Both listing paths give the same three names, and each carries its province's name.
            Dim Lista = Municipios.ObtieneMunicipios(bd)
            Assert.Equal(3, Lista.Count)
            Assert.All(Lista, Sub(p) Assert.Equal("Madrid", p.Provincia))
            Assert.Equal(Lista.Select(Function(p) p.Nombre).OrderBy(Function(n) n), bd.ObtieneMunicipios().Select(Function(p) p.Nombre).OrderBy(Function(n) n))
        End Using
    End Sub

    <Fact>
    Public Sub ImportesEstadoVerifactuYEnlaceQR()
        Using bd = BaseDatos.NuevoContexto()
            ' Empties the cached configuration and company NIF so that the rows added in this
            ' context are read.
            VaciaCache("_LConfsi", "_CIFEmpresa")
            Dim emp = Enu(bd, "CONF.EMP", "Empresa")
            emp.ValorAlfabetico1 = "Q2800000A"
            ' Two VF.SI rows, one taking effect from 2024 and one from 2025. The 2025 row, with
            ' ValorNumerico4 = 1, decides the production link and the visible QR for invoices
            ' dated after it.
            Enu(bd, "VF.SI-1", "Pruebas").Fecha1 = #1/1/2024#
            With Enu(bd, "VF.SI-2", "Producción")
                .Fecha1 = #1/1/2025#
                .ValorNumerico4 = 1
            End With
            Dim Serie As New seriesfacturas With {.Codigo = "A", .Descripcion = "", .NumeroCuentaContable = "", .Tipo = 1}
            bd.seriesfacturas.AddObject(Serie)
            bd.SaveChanges()
            Dim f2024 = Factura(bd, Serie, "A/2401", "1", #6/1/2024#)
            With f2024
                ' Expected: bases 100 + 0.1 + 0.2 = 100.3, VAT 21 + 0.15 + 0.05 = 21.2, and
                ' pending 106.5 − 100 = 6.5.
                .BaseImponible1 = 100 : .BaseImponible2 = 0.1 : .BaseImponible3 = 0.2
                .ImporteIVA1 = 21 : .ImporteIVA2 = 0.15 : .ImporteIVA3 = 0.05
                .CuotaIRPF = 15 : .TotalFactura = 106.5 : .ImportePagado = 100
            End With
            Dim f2025 = Factura(bd, Serie, "A/2501", "1", #3/1/2025#)
            f2025.BaseImponible1 = 10
            f2025.registrosverifactu.Add(New registrosverifactu With {.FechaGeneracion = Now, .Estado = facturasemitidas.EstadoVerifactuEnum.CORRECTO})
            f2025.registrosverifactu.Add(New registrosverifactu With {.FechaGeneracion = Now, .Estado = facturasemitidas.EstadoVerifactuEnum.ACEPTADO_CON_ERRORES})
            bd.facturasemitidas.AddObject(f2024)
            bd.facturasemitidas.AddObject(f2025)
            bd.SaveChanges()

            Assert.Equal(100.3, f2024.BaseImponible)
            Assert.Equal(21.2, f2024.TotalIVA)
            Assert.Equal(6.5, f2024.ImportePendiente)
            Assert.Equal("FACTURA", f2024.Tipo)
            ' The QR amount is base plus VAT, 100.3 + 21.2 = 121.5, not the total of 106.5, which
            ' has the IRPF of 15 taken off. The date is written as day-month-year.
            Assert.Equal(facturasemitidas.TestValidate & "?nif=Q2800000A&numserie=A/2401&fecha=01-06-2024&importe=121.5", f2024.EnlaceQR)
            Assert.False(f2024.QRVisible)
            ' The 2025 invoice falls under the production row, so the link uses Prod and the QR is
            ' shown.
            Assert.Equal(facturasemitidas.Prod & "?nif=Q2800000A&numserie=A/2501&fecha=01-03-2025&importe=10", f2025.EnlaceQR)
            Assert.True(f2025.QRVisible)
            ' An invoice without a date gets an empty date, an amount of 0 and the test link.
            Assert.Equal(facturasemitidas.TestValidate & "?nif=Q2800000A&numserie=A/2502&fecha=&importe=0", Factura(bd, Serie, "A/2502", "1", Nothing).EnlaceQR)
            ' With no Verifactu records the state is SIN_REGISTROS. With two records, the
            ' description is that of ACEPTADO_CON_ERRORES, the one added second.
            Assert.Equal(facturasemitidas.EstadoVerifactuEnum.SIN_REGISTROS, f2024.EstadoVerifactu)
            Assert.Equal("ACEPTADO CON ERRORES", f2025.DescripcionEstadoVerifactu)
        End Using
    End Sub

    <Fact>
    Public Sub DireccionCamposPublicosYCuotasDeColegiadoYSociedad()
        Using bd = BaseDatos.NuevoContexto()
            ' Empties the cached list of address types so that the TDCO rows below are the ones
            ' read.
            VaciaCache("_ListadoTiposDireccion")
            Dim tdco As New GruposEnumeraciones With {.Grupo = "TDCO"}
            Enu(bd, "TDCO.ESTCOR", "Correspondencia", tdco)
            Dim est1 = Enu(bd, "TDCO.EST1", "Estudio", tdco)
            Enu(bd, "TDCO.EST2", "Título", tdco)
            Dim calle = Enu(bd, "TD.CL", "Calle")
            bd.SaveChanges()

            ' The member's public-field flags come from the single byte 37. The second address is
            ' typed EST1 and its street type is TD.CL, while Domicilio1 is empty.
            Dim col As New Colegiados With {.NIF = "1234567L", .NumeroColegiado = "7", .RazonSocial = "Ana", .CamposPublicos = {CByte(37)}, .FechaBaja = #2/3/2024#,
                .Domicilio1 = "", .idTipoDireccion2 = est1.idEnumeracion, .idTipoDomicilio2 = calle.idEnumeracion, .Domicilio2 = "Mayor 5", .Poblacion2 = "Alcalá", .Provincia2 = "Madrid"}
            Dim soc As New Sociedades With {.NIF = "B1", .Domicilio = "Sede", .idTipoDireccion2 = est1.idEnumeracion,
                .Domicilio2 = "Real 2", .CodigoPostal2 = "28330", .Poblacion2 = "Madrid", .Provincia2 = "Madrid"}
            bd.Colegiados.AddObject(col)
            bd.Sociedades.AddObject(soc)
            Dim ai As New ArqInter With {.Colegiados = col, .Documentos = New Documentos With {.ReferenciaPagoAnticipado = "", .ReferenciaPagoAnticipadoAsignada = "", .Trabajos = New Trabajos}}
            Dim Cuotas As New seriesfacturas With {.Codigo = "C", .Descripcion = "", .NumeroCuentaContable = "", .Tipo = seriesfacturas.TipoFacturaEnum.CUOTAS_COLEGIALES}
            Dim Otras As New seriesfacturas With {.Codigo = "O", .Descripcion = "", .NumeroCuentaContable = "", .Tipo = 2}
            bd.seriesfacturas.AddObject(Cuotas) : bd.seriesfacturas.AddObject(Otras)
            bd.SaveChanges()
            Dim Pagada = Factura(bd, Cuotas, "C/2", "1234567L", Today)
            Pagada.FechaPago = Today
            For Each f In {Factura(bd, Cuotas, "C/1", "1234567L", Today), Pagada, Factura(bd, Otras, "O/1", "1234567L", Today), Factura(bd, Cuotas, "C/3", "B1", Today)}
                bd.facturasemitidas.AddObject(f)
            Next
            bd.SaveChanges()

            ' Expected: street type, second address and town, with the province in brackets.
            Assert.Equal("Calle Mayor 5 Alcalá (Madrid)", col.DireccionPrincipalPublica)
            ' The five public flags that the test expects from that byte.
            Assert.Equal({True, False, True, True, False}, {col.Telefono1_Público, col.Telefono2_Público, col.Móvil_Público, col.Email_Público, col.Domicilio_Público})
            ' Of the member's three invoices, only C/1 counts: C/2 is paid and O/1 belongs to a
            ' series that is not for cuotas. The company's C/3 gives it 1.
            Assert.Equal(1, col.NumeroCuotasPendientes)
            ' The company's address starts with the EST1 type description and has no province in
            ' brackets.
            Assert.Equal("Estudio Real 2 Madrid", soc.DireccionPrincipal)
            Assert.Equal(1, soc.NumeroCuotasPendientes)
            ' EST1 gives the second address, with postal code 28330. EST2 is not set, so it falls
            ' back to the main Domicilio "Sede".
            Assert.Equal("28330", soc.ObtieneDomicilio("EST1").CodigoPostal)
            Assert.Equal("Sede", soc.ObtieneDomicilio("EST2").Domicilio)
            ' The member's row of the view V_Colegiados_DP, over Colegiados.
            Dim dp = ai.V_Colegiado_DP
            Assert.Equal({"1234567L", "7", "Ana (Nº Colegiado 7)"}, {dp.NIF, dp.NumeroColegiado, dp.ApellidosNombreNumeroColegiado})
            Assert.Equal(Of Date?)(#2/3/2024#, dp.FechaBaja)
        End Using
    End Sub

    <Fact>
    Public Sub RutaDelFicheroDeLaNota()
        ' A unique temporary root ending in a backslash. The "nv16-" prefix lets the Finally block
        ' find and remove it.
        Dim Raiz = Path.Combine(Path.GetTempPath(), "nv16-" & Guid.NewGuid.ToString("N")) & "\"
        Try
            Using bd = BaseDatos.NuevoContexto()
                Enu(bd, "CONF.DIRJALBEREN", "Raíz").ValorAlfabeticoLargo = Raiz
                bd.SaveChanges()
                Dim d As New Documentos With {.NRL = "2015-00123"}
                ' Expected path: root, NOTASVISADO, the year taken from the NRL's first part, then
                ' the NRL with the number padded to two digits and the extension.
                Assert.Equal(Raiz & "NOTASVISADO\2015\2015-00123_03.pdf", notasvisado.ObtieneNombreFicheroNota(bd, d, 3, "pdf", False))
            End Using
        Finally
            ' Removes every "nv16-" folder in the temp directory, including any left by earlier
            ' runs.
            For Each x In Directory.GetDirectories(Path.GetTempPath(), "nv16-*")
                Directory.Delete(x, True)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub CodigoDeVotoYColegiadoDeLaSolicitud()
        Using bd = BaseDatos.NuevoContexto()
            Dim col As New Colegiados With {.NIF = "1234567L", .NumeroColegiado = "7", .RazonSocial = "García, Ana", .Nombre = "Ana", .Apellidos = "García"}
            Dim Elecciones = Enumerable.Range(1, 2).Select(Function(i) New elecciones With {.Descripcion = "E" & i, .NIFAutenticidadCOAS = "", .SHA256FicheroPlantilla = "",
                .NombreCampoNumeroColegiado = "", .NombreCampoNombreColegiado = "", .NombreCampoEnvioPresencial = "", .ValorCampoEnvioPresencial = "", .CorreoCopiaOculta = ""}).ToList
            Dim p1 As New participanteselecciones With {.Colegiados = col, .elecciones = Elecciones(0)}
            Dim p2 As New participanteselecciones With {.Colegiados = col, .elecciones = Elecciones(1)}
            ' The signer's id "01234567L" has a leading zero that the member's NIF lacks, yet the
            ' request is expected to resolve to that same member.
            Dim s As New solicitudesvotosporcorreo With {.CIFFirmantePDF = "01234567L", .Estado = EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_MANUALMENTE, .TextoOCSP = "", .elecciones = Elecciones(0)}
            bd.participanteselecciones.AddObject(p1)
            bd.participanteselecciones.AddObject(p2)
            bd.solicitudesvotosporcorreo.AddObject(s)
            bd.SaveChanges()

            ' The code splits at "/" into NIF, a 10-character part, member number, and first name
            ' followed by surnames.
            Dim Codigo = p1.CodigoVotoPorCorreo.Split("/"c)
            Assert.Equal({"1234567L", "7", "Ana García"}, {Codigo(0), Codigo(2), Codigo(3)})
            Assert.Equal(10, Codigo(1).Length)
            ' The same member in two elections gets two different codes.
            Assert.NotEqual(p1.CodigoVotoPorCorreo, p2.CodigoVotoPorCorreo)
            Assert.Same(col, s.Colegiado)
            Assert.Equal("García, Ana", s.NombreColegiado)
            Assert.Equal("7", s.Numerocolegiado)
            Assert.Equal(EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_MANUALMENTE, p1.EstadoSolicitudVotoDigital)
            Assert.True(p1.SolicitudVotoPorCorreoCorrecta)
            ' Only election 1 has a request, so the second participation reports
            ' SIN_SOLICITUD_ELECTRONICA.
            Assert.Equal(EstadoSolicitudVotoENUM.SIN_SOLICITUD_ELECTRONICA, p2.EstadoSolicitudVotoDigital)
        End Using
    End Sub

    <Fact>
    Public Sub FNTablaPorTramosYExcesoSobreElUltimo()
        Using bd = BaseDatos.NuevoContexto()
            ' Values are divided by Factor 1000 before the lookup; TipoRedondeo 1 makes the
            ' rounding to tens that the next comment shows.
            Dim t As New tablas With {.Codigo = "HON", .Descripcion = "", .Tipo = "", .CoefCasoLimite = "", .Factor = 1000, .TipoRedondeo = 1}
            t.valorestablas.Add(New valorestablas With {.MasDe = 0, .Hasta = 100, .ValorOFormula = "150.25"})
            t.valorestablas.Add(New valorestablas With {.MasDe = 101, .Hasta = 1000, .ValorOFormula = "420000"})
            bd.tablas.AddObject(t)
            bd.SaveChanges()

            ' 104000 / 1000 = 104, which rounds to 100 (tens); 106000 gives 110.
            Assert.Equal(150.25, tablas.FNTabla(bd, "HON", 104000))
            ' 106 rounds to 110, which falls in the range 101–1000.
            Assert.Equal(420000, tablas.FNTabla(bd, "HON", 106000))
            ' Without an excess, 1250 lies past the last Hasta (1000), and the lookup throws.
            Assert.Equal("Valor 1250000 no encontrado en la tabla HON", Assert.Throws(Of Exception)(Function() tablas.FNTabla(bd, "HON", 1250000)).Message)
            Assert.Equal("Tabla XX no encontrada.", Assert.Throws(Of Exception)(Function() tablas.FNTabla(bd, "XX", 1)).Message)
            ' With an excess, 1250 is 3 started steps of 100 above the last Hasta: 5 each; none inside a range.
            t.Exceso1 = 100 : t.Exceso2 = 5
            bd.SaveChanges()
            ' 420000 + 3 × 5 = 420015.
            Assert.Equal(420015, tablas.FNTabla(bd, "HON", 1250000))
            ' A value inside a range ignores the excess.
            Assert.Equal(420000, tablas.FNTabla(bd, "HON", 106000))
        End Using
    End Sub

    <Fact>
    Public Sub Faltas_RemitenteNombreUsadoYAñoDelPrecio()
        BaseDatos.CulturaEspañola()
        Dim r As New RegistroSalida With {.idPersona = 5, .Personas = New Personas With {.Apellidos = "Ruiz", .Nombre = "Eva"}}
        ' The sender is "Surnames, Name" from the linked person.
        Assert.Equal("Ruiz, Eva", r.Remitente)
        Assert.Equal("plano.pdf", New FicherosWeb With {.Nombrefichero = "plano.pdf"}.nombreUsado)
        Dim p = preciosreferencia.Createpreciosreferencia(0, "24/3.2", "Vivienda", Date.Today, 1, 1, False)
        ' The sub-code is the part after "/", followed by the description and the part before "/"
        ' as the year.
        Assert.Equal("3.2 - Vivienda (Año 24)", p.SubCodigoDescripcion)
        p.Codigo = "A85/1"
        ' From "A85/1" the year is read as 1985, with the letter placed after it.
        Assert.Equal("1985A", p.Anno)
    End Sub

End Class
