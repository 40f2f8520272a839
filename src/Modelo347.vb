' Builds a fixed-width text file for a yearly "347" declaration: one header line, then one detail
' line per counterparty. GeneraFichero347 runs three queries on the entity context (issued
' invoices, received invoices, and settlements reached through their minutas). Each query is
' filtered to the given year, grouped by tax id, cut at an annual threshold and split into
' quarterly sums. The header carries the count and total of all three result lists, so every query
' must finish before any line is written. Each line is built field by field, with amounts from
' Importe347, and passed through ReemplazarCaracteresEspeciales before it is written.
Imports tsl5.Extensiones.StringExtensions

Public Class Modelo347

  ''' <summary>
  ''' Writes the file at NombreFichero for year Ejercicio, in this order: header, then received
  ''' invoices, then issued invoices, then colegiados. Any failure comes back out as a plain
  ''' Exception that wraps the original.
  ''' </summary>
  Public Shared Sub GeneraFichero347(ByVal bd As BRISATRAEntities, ByVal NombreFichero As String, ByVal Ejercicio As Integer)

    Dim sw As IO.StreamWriter = Nothing
    Try
      ' File.CreateText creates the file or truncates an existing one. It does so before the
      ' queries run, so a failing query leaves behind an empty or partial file.
      sw = IO.File.CreateText(NombreFichero)

      ' The range runs from 1 January to 31 December of Ejercicio, and both ends are included, up
      ' to the last instant of 31 December.
      Dim FechaInv As New Date(Ejercicio, 1, 1)
      Dim FechaFin As Date = New Date(Ejercicio + 1, 1, 1).AddTicks(-1)

      ' Only issued invoices whose series code is in this list are counted; invoices in any other
      ' series never reach the totals.
      Dim SeriesCalculo = {"SEA", "SEN", "SES", "SRD", "SEP", "CL", "CLN", "CLI", "CLSI", "CLSO", "CLE", "CLNE", "CLG"}

      'Emitidas
      Dim ParaBusquedas = (From x In bd.facturasemitidas Where x.FechaFactura >= FechaInv And x.FechaFactura <= FechaFin And SeriesCalculo.Contains(x.seriesfacturas.Codigo)).ToList
      ' The query above is materialised with ToList, so this grouping runs in memory. A tax id is
      ' kept only when its whole-year total reaches 3005.06, and the check is never made per
      ' quarter: invoices of 2000 and 1500 (3500) keep the NIF, while a lone 3000 drops it.
      Dim Agrupadas = (From x In ParaBusquedas Group x By x.NIF Into g = Group Where (g.Sum(Function(y) y.TotalFactura) >= 3005.06))
      ' The quarter index is (Month - 1) \ 3: February gives 1 \ 3 = 0 (T1), July gives 6 \ 3 = 2
      ' (T3), December gives 11 \ 3 = 3 (T4). T1 to T4 therefore split Total with no overlap. The
      ' name and municipality come from the group's first invoice.
      Dim ResultadoEmitidas = (From x In Agrupadas
                               Select NIF = x.g.FirstOrDefault.NIF, RazonSocial = x.g.FirstOrDefault.RazonSocial, CodigoMunicipio = x.g.FirstOrDefault.CodigoMunicipio,
                                      T1 = x.g.Where(Function(y) ((y.FechaFactura.Value.Month - 1) \ 3) = 0).Sum(Function(z) z.TotalFactura),
                                      T2 = x.g.Where(Function(y) ((y.FechaFactura.Value.Month - 1) \ 3) = 1).Sum(Function(z) z.TotalFactura),
                                      T3 = x.g.Where(Function(y) ((y.FechaFactura.Value.Month - 1) \ 3) = 2).Sum(Function(z) z.TotalFactura),
                                      T4 = x.g.Where(Function(y) ((y.FechaFactura.Value.Month - 1) \ 3) = 3).Sum(Function(z) z.TotalFactura),
                                      Total = x.g.Sum(Function(y) y.TotalFactura)).OrderBy(Function(x) x.NIF).ToList
      'Montamos la agrupación de terceros
      'AGRUPADAS POR CIF

      'Recibidas
      Dim ParaBusquedas2 = (From x In bd.FacturasRecibidas Where x.FechaRegistro >= FechaInv And x.FechaRegistro <= FechaFin And x.IRPF = 0 And x.Codigo.Substring(0, 2) = "02").ToList

      ' Received invoices are dated by FechaRegistro, not by invoice date, and only count when
      ' IRPF is 0 and Codigo starts with "02". They are grouped by CIF with the same 3005.06
      ' annual threshold.
      Dim Agrupadas2 = (From x In ParaBusquedas2 Group x By x.CIF Into g = Group Where (g.Sum(Function(y) y.TotalFactura) >= 3005.06))
      ' The CIF is exposed as NIF so that the later loops and header sums can read obj.NIF and
      ' d.Total the same way for all three lists.
      Dim ResultadoRecibidas = (From x In Agrupadas2
                                Select NIF = x.g.FirstOrDefault.CIF, RazonSocial = x.g.FirstOrDefault.RazonSocial, CodigoMunicipio = x.g.FirstOrDefault.CodigoMunicipio,
                                       T1 = x.g.Where(Function(y) ((y.FechaRegistro.Month - 1) \ 3) = 0).Sum(Function(z) z.TotalFactura),
                                       T2 = x.g.Where(Function(y) ((y.FechaRegistro.Month - 1) \ 3) = 1).Sum(Function(z) z.TotalFactura),
                                       T3 = x.g.Where(Function(y) ((y.FechaRegistro.Month - 1) \ 3) = 2).Sum(Function(z) z.TotalFactura),
                                       T4 = x.g.Where(Function(y) ((y.FechaRegistro.Month - 1) \ 3) = 3).Sum(Function(z) z.TotalFactura),
                                       Total = x.g.Sum(Function(y) y.TotalFactura)).OrderBy(Function(x) x.NIF).ToList



      'Colegiados
      Dim ParaBusquedas3 = (From x In bd.liquidaciones Where x.FechaLiquidacion >= FechaInv And x.FechaLiquidacion <= FechaFin).ToList
      ' Settlements are grouped by the NIF of the colegiado reached through minutas. The amount is
      ' BaseImponible plus IVA, and the lower threshold of 300.51 applies to the year's sum.
      Dim Agrupadas3 = (From x In ParaBusquedas3 Group x By x.minutas.Colegiados.NIF Into g = Group Where (g.Sum(Function(y) y.minutas.BaseImponible + y.minutas.IVA) >= 300.51))

      ' Unlike the invoice results, this projection has no CodigoMunicipio, which is why its
      ' detail loop writes a fixed province.
      Dim ResultadoColegiados = (From x In Agrupadas3
                                 Select NIF = x.g.FirstOrDefault.minutas.Colegiados.NIF, RazonSocial = x.g.FirstOrDefault.minutas.Colegiados.RazonSocial,
                                        T1 = x.g.Where(Function(y) ((y.FechaLiquidacion.Month - 1) \ 3) = 0).Sum(Function(z) z.minutas.BaseImponible + z.minutas.IVA),
                                        T2 = x.g.Where(Function(y) ((y.FechaLiquidacion.Month - 1) \ 3) = 1).Sum(Function(z) z.minutas.BaseImponible + z.minutas.IVA),
                                        T3 = x.g.Where(Function(y) ((y.FechaLiquidacion.Month - 1) \ 3) = 2).Sum(Function(z) z.minutas.BaseImponible + z.minutas.IVA),
                                        T4 = x.g.Where(Function(y) ((y.FechaLiquidacion.Month - 1) \ 3) = 3).Sum(Function(z) z.minutas.BaseImponible + z.minutas.IVA),
                                        Total = x.g.Sum(Function(y) y.minutas.BaseImponible + y.minutas.IVA)).OrderBy(Function(x) x.NIF).ToList


      ' The properties only hold the values. The line written is s, so the order of the appends is
      ' the record layout. With the widths used here
      ' (1+3+4+9+40+1+9+40+13+1+1+13+9+16+9+16+205+9+88+13) the header is 500 characters, as long
      ' as Ejercicio has four digits and each amount fits in 16.
      Dim reg As New RegistroTipo1
      Dim s As String = ""

      With reg

        ' "1" marks the header; every detail line below uses "2".
        .TipoRegistro = "1"
        s = s & .TipoRegistro
        .Modelo = "347"
        s = s & .Modelo
        .Ejercicio = Ejercicio.ToString
        s = s & .Ejercicio
        ' The same nine-character declarant id is repeated in every detail record, so it must
        ' change in all four places together.
        .NIFDeclarante = "Q0000000J" 'LONGITUD FIJA
        s = s & .NIFDeclarante
        ' PadRight only pads and never cuts, so the literal must stay at most 40 characters or
        ' every later field shifts.
        .RazonSocial = "ENTIDAD DECLARANTE EJEMPLO".PadRight(40, " ")
        s = s & .RazonSocial
        .TipoSoporte = "T"
        s = s & .TipoSoporte
        .TelefonoContacto = "900000000"
        s = s & .TelefonoContacto
        .PersonaContacto = "PERSONA DE CONTACTO".PadRight(40, " ")
        s = s & .PersonaContacto
        ' The year is padded on the right with zeros: 2023 gives "2023000000", so the field reads
        ' "3472023000000", 13 characters.
        .NumeroIdentificativoDeclaracion = String.Concat("347", Ejercicio.ToString.PadRight(10, "0"))
        s = s & .NumeroIdentificativoDeclaracion
        .DeclaracionComplementaria = " "
        s = s & .DeclaracionComplementaria
        .DeclaracionSustitutiva = " "
        s = s & .DeclaracionSustitutiva
        .NumeroIdentificativoDeclaracionAnterior = "0".PadRight(13, "0")
        s = s & .NumeroIdentificativoDeclaracionAnterior
        ' One detail line is written per list entry. A tax id present in both the issued and
        ' received lists is therefore counted twice, and the count matches the number of detail
        ' lines.
        .NumeroTotalEntidades = (ResultadoEmitidas.Count + ResultadoRecibidas.Count + ResultadoColegiados.Count).ToString.PadLeft(9, "0")
        s = s & .NumeroTotalEntidades
        ' The three list totals are summed before rounding, so the header amount can differ by a
        ' cent from the sum of the rounded detail amounts.
        .ImporteAnualOperaciones = Importe347(ResultadoEmitidas.Sum(Function(d) d.Total) + ResultadoRecibidas.Sum(Function(d) d.Total) + ResultadoColegiados.Sum(Function(d) d.Total))
        s = s & .ImporteAnualOperaciones
        .NumeroTotalDeInmuebles = "0".PadLeft(9, "0")
        s = s & .NumeroTotalDeInmuebles

        .ImporteTotalArrendamientoLocales = Importe347(0)
        s = s & .ImporteTotalArrendamientoLocales

        ' The blank runs (205, 9, 88 and 13 spaces) fill the reserved positions up to the
        ' 500-character width.
        .Blancos1 = " ".PadRight(205, " ")
        s = s & .Blancos1

        .NIFRepresentante = " ".PadLeft(9, " ")
        s = s & .NIFRepresentante

        .Blancos2 = " ".PadRight(88, " ")
        s = s & .Blancos2

        .SelloElectronico = " ".PadRight(13, " ")
        s = s & .SelloElectronico

      End With
      ' Each replacement is one character for one, so cleaning the finished line keeps all padded
      ' widths intact.
      sw.WriteLine(ReemplazarCaracteresEspeciales(s))

      ' A single instance is reused across all three loops. Each iteration overwrites every
      ' property it appends, so nothing leaks from one counterparty into the next.
      Dim reg2 As New RegistroTipo2
      For Each obj In ResultadoRecibidas

        If obj.NIF = "B00000000" Then
          Debug.WriteLine("AQUI")
        End If
        ' s still holds the previous line, so it must be cleared before each record is built.
        s = ""

        With reg2

          .TipoRegistro = "2"
          s = s & .TipoRegistro
          .Modelo = "347"
          s = s & .Modelo
          .Ejercicio = Ejercicio.ToString
          s = s & .Ejercicio
          .NIFDeclarante = "Q0000000J" 'LONGITUD FIJA
          s = s & .NIFDeclarante
          .NIFDeclarado = obj.NIF.LongitudFija(9)
          s = s & .NIFDeclarado
          .NIFRepresentanteLegal = " ".LongitudFija(9)
          s = s & .NIFRepresentanteLegal
          .RazonSocialDeclarado = obj.RazonSocial.LongitudFija(40)
          s = s & .RazonSocialDeclarado
          .TipoHoja = "D"
          s = s & .TipoHoja
          ' The province is the first two characters of CodigoMunicipio: "41091" gives "41". When
          ' NothingAVacio yields an empty string, "99" is written instead. Any non-empty code must
          ' have at least two characters for Substring to succeed.
          .CodigoProvincia = If(obj.CodigoMunicipio.NothingAVacio <> "", obj.CodigoMunicipio.Substring(0, 2), "99")
          s = s & .CodigoProvincia
          .CodigoPais = "  "
          s = s & .CodigoPais
          .Blancos1 = " "
          s = s & .Blancos1
          ' "A" marks received invoices; the issued loop writes "B" and the colegiados loop "C".
          .ClaveOperacion = "A"
          s = s & .ClaveOperacion
          ' Total is the same group sum that passed the 3005.06 check, rounded to cents by
          ' Importe347.
          .ImporteAnualOperaciones = Importe347(obj.Total)
          s = s & .ImporteAnualOperaciones
          .OperacionSeguro = " "
          s = s & .OperacionSeguro
          .ArrendamientoLocalNegocio = " "
          s = s & .ArrendamientoLocalNegocio
          ' The cash amount is 15 zeros with no sign position, so its width differs from the 16
          ' characters Importe347 returns.
          .ImportePercibidoMetalico = "0".PadLeft(15, "0")
          s = s & .ImportePercibidoMetalico

          .ImporteAnualTransmisionesInmueblesSujetasIVA = Importe347(0)
          s = s & .ImporteAnualTransmisionesInmueblesSujetasIVA

          ' A fixed "0000" fills the four-character field that sits between the 16-character
          ' amount fields.
          .EjercicioOperaciones = "0000"
          s = s & .EjercicioOperaciones

          ' Each quarter's amount is paired with a zero property-transfer amount, which gives
          ' eight 16-character fields in T1, T2, T3, T4 order.
          .ImporteOperacionesTrimestre1 = Importe347(obj.T1)
          s = s & .ImporteOperacionesTrimestre1
          .ImporteTransmisionesInmueblesSujetasIVATrimestre1 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre1

          .ImporteOperacionesTrimestre2 = Importe347(obj.T2)
          s = s & .ImporteOperacionesTrimestre2
          .ImporteTransmisionesInmueblesSujetasIVATrimestre2 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre2

          .ImporteOperacionesTrimestre3 = Importe347(obj.T3)
          s = s & .ImporteOperacionesTrimestre3
          .ImporteTransmisionesInmueblesSujetasIVATrimestre3 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre3

          .ImporteOperacionesTrimestre4 = Importe347(obj.T4)
          s = s & .ImporteOperacionesTrimestre4
          .ImporteTransmisionesInmueblesSujetasIVATrimestre4 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre4

          ' Together with the later blanks, these 17 spaces bring the detail line to 500
          ' characters, provided LongitudFija(n) yields n characters.
          .NIFOperadorComunitario = " ".PadLeft(17, " ")
          s = s & .NIFOperadorComunitario
          .OperacionesCriterioCajaIVA = " "
          s = s & .OperacionesCriterioCajaIVA
          .OperacionConInversionSujetoPasivo = " "
          s = s & .OperacionConInversionSujetoPasivo
          .OperacionConBienesVinculosDepositoAduanero = " "
          s = s & .OperacionConBienesVinculosDepositoAduanero
          .ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA = Importe347(0)
          s = s & .ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA
          .Blancos2 = " ".PadRight(201, " ")
          s = s & .Blancos2

        End With
        sw.WriteLine(ReemplazarCaracteresEspeciales(s))
      Next

      ' Issued invoices use the same layout as received ones; only ClaveOperacion differs.
      For Each obj In ResultadoEmitidas
        s = ""

        With reg2

          .TipoRegistro = "2"
          s = s & .TipoRegistro
          .Modelo = "347"
          s = s & .Modelo
          .Ejercicio = Ejercicio.ToString
          s = s & .Ejercicio
          .NIFDeclarante = "Q0000000J" 'LONGITUD FIJA
          s = s & .NIFDeclarante
          .NIFDeclarado = obj.NIF.LongitudFija(9)
          s = s & .NIFDeclarado
          .NIFRepresentanteLegal = " ".LongitudFija(9)
          s = s & .NIFRepresentanteLegal
          .RazonSocialDeclarado = obj.RazonSocial.LongitudFija(40)
          s = s & .RazonSocialDeclarado
          .TipoHoja = "D"
          s = s & .TipoHoja
          .CodigoProvincia = If(obj.CodigoMunicipio.NothingAVacio <> "", obj.CodigoMunicipio.Substring(0, 2), "99")
          s = s & .CodigoProvincia
          .CodigoPais = "  "
          s = s & .CodigoPais
          .Blancos1 = " "
          s = s & .Blancos1
          ' "B" separates issued-invoice lines from the received ("A") and colegiado ("C") lines.
          .ClaveOperacion = "B"
          s = s & .ClaveOperacion
          .ImporteAnualOperaciones = Importe347(obj.Total)
          s = s & .ImporteAnualOperaciones
          .OperacionSeguro = " "
          s = s & .OperacionSeguro
          .ArrendamientoLocalNegocio = " "
          s = s & .ArrendamientoLocalNegocio
          .ImportePercibidoMetalico = "0".PadLeft(15, "0")
          s = s & .ImportePercibidoMetalico

          .ImporteAnualTransmisionesInmueblesSujetasIVA = Importe347(0)
          s = s & .ImporteAnualTransmisionesInmueblesSujetasIVA

          .EjercicioOperaciones = "0000"
          s = s & .EjercicioOperaciones

          .ImporteOperacionesTrimestre1 = Importe347(obj.T1)
          s = s & .ImporteOperacionesTrimestre1
          .ImporteTransmisionesInmueblesSujetasIVATrimestre1 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre1

          .ImporteOperacionesTrimestre2 = Importe347(obj.T2)
          s = s & .ImporteOperacionesTrimestre2
          .ImporteTransmisionesInmueblesSujetasIVATrimestre2 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre2

          .ImporteOperacionesTrimestre3 = Importe347(obj.T3)
          s = s & .ImporteOperacionesTrimestre3
          .ImporteTransmisionesInmueblesSujetasIVATrimestre3 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre3

          .ImporteOperacionesTrimestre4 = Importe347(obj.T4)
          s = s & .ImporteOperacionesTrimestre4
          .ImporteTransmisionesInmueblesSujetasIVATrimestre4 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre4

          .NIFOperadorComunitario = " ".PadLeft(17, " ")
          s = s & .NIFOperadorComunitario
          .OperacionesCriterioCajaIVA = " "
          s = s & .OperacionesCriterioCajaIVA
          .OperacionConInversionSujetoPasivo = " "
          s = s & .OperacionConInversionSujetoPasivo
          .OperacionConBienesVinculosDepositoAduanero = " "
          s = s & .OperacionConBienesVinculosDepositoAduanero
          .ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA = Importe347(0)
          s = s & .ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA
          .Blancos2 = " ".PadRight(201, " ")
          s = s & .Blancos2

        End With
        sw.WriteLine(ReemplazarCaracteresEspeciales(s))
      Next
      ' Colegiado lines keep the same layout but take their amounts from BaseImponible plus IVA
      ' per settlement.
      For Each obj In ResultadoColegiados
        s = ""

        With reg2

          .TipoRegistro = "2"
          s = s & .TipoRegistro
          .Modelo = "347"
          s = s & .Modelo
          .Ejercicio = Ejercicio.ToString
          s = s & .Ejercicio
          .NIFDeclarante = "Q0000000J" 'LONGITUD FIJA
          s = s & .NIFDeclarante
          .NIFDeclarado = obj.NIF.LongitudFija(9)
          s = s & .NIFDeclarado
          .NIFRepresentanteLegal = " ".LongitudFija(9)
          s = s & .NIFRepresentanteLegal
          .RazonSocialDeclarado = obj.RazonSocial.LongitudFija(40)
          s = s & .RazonSocialDeclarado
          .TipoHoja = "D"
          s = s & .TipoHoja
          ' This result has no municipality code, so every colegiado line carries province "41".
          .CodigoProvincia = "41"
          s = s & .CodigoProvincia
          .CodigoPais = "  "
          s = s & .CodigoPais
          .Blancos1 = " "
          s = s & .Blancos1
          ' "C" marks lines built from settlements rather than invoices.
          .ClaveOperacion = "C"
          s = s & .ClaveOperacion
          .ImporteAnualOperaciones = Importe347(obj.Total)
          s = s & .ImporteAnualOperaciones
          .OperacionSeguro = " "
          s = s & .OperacionSeguro
          .ArrendamientoLocalNegocio = " "
          s = s & .ArrendamientoLocalNegocio
          .ImportePercibidoMetalico = "0".PadLeft(15, "0")
          s = s & .ImportePercibidoMetalico

          .ImporteAnualTransmisionesInmueblesSujetasIVA = Importe347(0)
          s = s & .ImporteAnualTransmisionesInmueblesSujetasIVA

          .EjercicioOperaciones = "0000"
          s = s & .EjercicioOperaciones

          .ImporteOperacionesTrimestre1 = Importe347(obj.T1)
          s = s & .ImporteOperacionesTrimestre1
          .ImporteTransmisionesInmueblesSujetasIVATrimestre1 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre1

          .ImporteOperacionesTrimestre2 = Importe347(obj.T2)
          s = s & .ImporteOperacionesTrimestre2
          .ImporteTransmisionesInmueblesSujetasIVATrimestre2 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre2

          .ImporteOperacionesTrimestre3 = Importe347(obj.T3)
          s = s & .ImporteOperacionesTrimestre3
          .ImporteTransmisionesInmueblesSujetasIVATrimestre3 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre3

          .ImporteOperacionesTrimestre4 = Importe347(obj.T4)
          s = s & .ImporteOperacionesTrimestre4
          .ImporteTransmisionesInmueblesSujetasIVATrimestre4 = Importe347(0)
          s = s & .ImporteTransmisionesInmueblesSujetasIVATrimestre4

          .NIFOperadorComunitario = " ".PadLeft(17, " ")
          s = s & .NIFOperadorComunitario
          .OperacionesCriterioCajaIVA = " "
          s = s & .OperacionesCriterioCajaIVA
          .OperacionConInversionSujetoPasivo = " "
          s = s & .OperacionConInversionSujetoPasivo
          .OperacionConBienesVinculosDepositoAduanero = " "
          s = s & .OperacionConBienesVinculosDepositoAduanero
          .ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA = Importe347(0)
          s = s & .ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA
          .Blancos2 = " ".PadRight(201, " ")
          s = s & .Blancos2

        End With
        sw.WriteLine(ReemplazarCaracteresEspeciales(s))
      Next

      ' Close flushes the buffered lines to disk. The Dispose in Finally then only releases the
      ' handle, or does the cleanup when an exception skipped this line.
      sw.Close()

    Catch ex As Exception
      ' The exception type is lost and only the message and inner exception are kept, so callers
      ' can only catch Exception here.
      Throw New Exception(ex.Message, ex)
    Finally
      ' This runs on both success and failure, so the file handle is never left open. A partial
      ' file stays on disk after a failure.
      If sw IsNot Nothing Then sw.Dispose()
    End Try
  End Sub
  ''' <summary>
  ''' Converts euros to whole cents, rounding halves away from zero: 0.125 gives 13. With a sign,
  ''' 3500.5 becomes " 000000000350050" (a space and 15 digits) and -12.34 becomes
  ''' "N000000000001234". Without a sign it is 16 zero-padded digits. Aux is a whole number, so
  ''' ToString adds no decimal separator.
  ''' </summary>
  Private Shared Function Importe347(ByVal importe As Double, Optional ConSigno As Boolean = True) As String
    Dim Aux As Double = Math.Round(importe * 100, 0, MidpointRounding.AwayFromZero)
    If ConSigno Then
      If Aux >= 0 Then
        Return " " & Aux.ToString.PadLeft(15, "0")
      Else
        Return "N" & Math.Abs(Aux).ToString.PadLeft(15, "0")
      End If
    Else
      Return Aux.ToString.PadLeft(16, "0")
    End If
  End Function

  Private Shared Function ReemplazarCaracteresEspeciales(ByVal value As String) As String
    ' The two arrays are parallel: the character at each index in accentChars becomes the one at
    ' the same index in replaceChars, so º and ª both turn into '.'. The spaces sit at matching
    ' positions and map to themselves. Characters not listed pass through unchanged.
    Dim accentChars() As Char = "àèìòùÀÈÌÒÙ äëïöüÄËÏÖÜ âêîôûÂÊÎÔÛ ãõÃÕšŠžŽçÇåÅøØºª".ToCharArray
    Dim replaceChars() As Char = "aeiouAEIOU aeiouAEIOU aeiouAEIOU aoAOsSzZcCaAoO..".ToCharArray

    ' The loop is bounded by accentChars only, so both strings must stay the same length (49
    ' characters now).
    For charIndex As Integer = 0 To accentChars.GetUpperBound(0)
      value = value.Replace(accentChars(charIndex), replaceChars(charIndex))
    Next
    ' Double quotes become spaces, one for one, so the line length is kept.
    Return value.Replace("""", " ")

  End Function

  ''' <summary>
  ''' Holds the header field values. The written line comes from the order of appends in
  ''' GeneraFichero347, not from the order of these properties.
  ''' </summary>
  Public Class RegistroTipo1
    Public Property TipoRegistro As String
    Public Property Modelo As String
    Public Property Ejercicio As String
    Public Property NIFDeclarante As String
    Public Property RazonSocial As String
    Public Property TipoSoporte As String
    Public Property TelefonoContacto As String
    Public Property PersonaContacto As String
    Public Property NumeroIdentificativoDeclaracion As String
    Public Property DeclaracionComplementaria As String
    Public Property DeclaracionSustitutiva As String
    Public Property NumeroIdentificativoDeclaracionAnterior As String
    Public Property NumeroTotalEntidades As String
    Public Property ImporteAnualOperaciones As String
    Public Property NumeroTotalDeInmuebles As String
    Public Property ImporteTotalArrendamientoLocales As String
    Public Property Blancos1 As String
    Public Property NIFRepresentante As String
    Public Property Blancos2 As String
    Public Property SelloElectronico As String

  End Class

  ''' <summary>
  ''' Holds one detail line's field values. A single instance is refilled for each counterparty in
  ''' all three loops.
  ''' </summary>
  Public Class RegistroTipo2
    Public Property TipoRegistro As String
    Public Property Modelo As String
    Public Property Ejercicio As String
    Public Property NIFDeclarante As String
    Public Property NIFDeclarado As String
    Public Property NIFRepresentanteLegal As String
    Public Property RazonSocialDeclarado As String
    Public Property TipoHoja As String
    Public Property CodigoProvincia As String
    Public Property CodigoPais As String
    Public Property Blancos1 As String
    Public Property ClaveOperacion As String
    Public Property ImporteAnualOperaciones As String
    Public Property OperacionSeguro As String
    Public Property ArrendamientoLocalNegocio As String
    Public Property ImportePercibidoMetalico As String
    Public Property ImporteAnualTransmisionesInmueblesSujetasIVA As String
    Public Property EjercicioOperaciones As String
    Public Property ImporteOperacionesTrimestre1 As String
    Public Property ImporteTransmisionesInmueblesSujetasIVATrimestre1 As String
    Public Property ImporteOperacionesTrimestre2 As String
    Public Property ImporteTransmisionesInmueblesSujetasIVATrimestre2 As String
    Public Property ImporteOperacionesTrimestre3 As String
    Public Property ImporteTransmisionesInmueblesSujetasIVATrimestre3 As String
    Public Property ImporteOperacionesTrimestre4 As String
    Public Property ImporteTransmisionesInmueblesSujetasIVATrimestre4 As String
    Public Property NIFOperadorComunitario As String
    Public Property OperacionesCriterioCajaIVA As String
    Public Property OperacionConInversionSujetoPasivo As String
    Public Property OperacionConBienesVinculosDepositoAduanero As String
    Public Property ImporteAnualOperacionesDevengadasConformeCriteroCajaIVA As String
    Public Property Blancos2 As String
  End Class

End Class
