''' <summary>Visado costs (CalculoCostesVisado and its helpers).</summary>
Public Class CostesVisadoTests

    ''' <summary>
    ''' Builds a reference price that passes the code twice, today's date, the coefficient, the
    ''' amount and False; the "24/…" codes and the amounts set below are what the cost tests vary.
    ''' </summary>
    Private Shared Function Precio(Codigo As String, Coeficiente As Double, Importe As Double) As preciosreferencia
        Return preciosreferencia.Createpreciosreferencia(0, Codigo, Codigo, Date.Today, Coeficiente, Importe, False)
    End Function

    ''' <summary>
    ''' One row of the use breakdown: work type, reform grade, square metres and its reference
    ''' price.
    ''' </summary>
    Private Shared Function Uso(Tipo As G.TipoTrabajoEnum, Grado As G.GradoReformaEnum, Metros As Double, Pr As preciosreferencia) As DesgloseUsoCoste
        Return New DesgloseUsoCoste With {.TipoTrabajo = Tipo, .GradoReforma = Grado, .Metros = Metros, .PrecioReferencia = Pr}
    End Function

    <Fact>
    Public Sub Formula_VariosGruposDeUsos_ModuloDeCadaGrupo_DescuentoObraOficial()
        ' Every cost test here sets the Spanish culture before calculating.
        BaseDatos.CulturaEspañola()
        ' The subgroup gives a minimum of 100 and a grade-2 reform coefficient of 0.5; the data
        ' adds phase coefficients 0.9 and 0.5 and a 10 official-work discount.
        Dim sg As New subgrupocostesvisado With {.Codigo = "1.1", .PrecioMinimo = 100, .CoeficienteReformaG2 = 0.5}
        Dim Datos As New DatosCalculoCostes With {.Subgrupo = sg, .CoeficienteFase1 = 0.9, .CoeficienteFase2 = 0.5, .DtoObraOficial = 10,
            .Desglose = New List(Of DesgloseUsoCoste) From {
                Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.SIN_GRADO, 80, Precio("24/1.1", 1.2, 500)),
                Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.GRADO_2_REFORMA_PARCIAL_50, 300, Precio("24/1.3", 1, 600)),
                Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.SIN_GRADO, 20, Precio("24/1.2", 0.9, 400))}}

        ' The first argument is Nothing here, so the result is built from Datos alone.
        Dim r = G.CalculaCostesVisado(Nothing, Datos)

        ' Group 1: Se 100, module 210.07, corrector 1.14, Cf 0.5, Cap 1.28 -> 153.27.
        ' Group 2: Se 300, module 372.22, Cf 0.5, Cap 1.28, reform grade 2 x 0.5 -> 119.11.
        Assert.Equal(272.38, r.ControlDocumental, 2)
        ' The PEM is metres times amount summed over the rows, without the coefficients 1.2, 1 and
        ' 0.9: 80·500 + 300·600 + 20·400 = 40000 + 180000 + 8000 = 228000.
        Assert.Equal(228000, r.PEM, 2)
        ' Rows 1 and 3, the two without a reform grade, form one group of 80 + 20 = 100 m², so
        ' both carry that group's module 210.07. The grade-2 row of 300 m² gets 372.22.
        Assert.Equal({210.07, 372.22, 210.07}, r.DesgloseUsos.Select(Function(x) x.Modulo).ToArray)
        ' The official-work discount of 10 is 10% of 272.38, which is 27.238, rounded to two
        ' decimals and negative.
        Assert.Equal(-27.24, r.CosteObraOficial, 2)
        ' The visado price is 272.38 − 27.24 = 245.14.
        Assert.Equal(245.14, r.PrecioVisado, 2)
    End Sub

    <Theory>
    <InlineData(G.GradoReformadoEnum.PRECIO_MÍNIMO_50, 50)>
    <InlineData(G.GradoReformadoEnum.PRECIO_MÍNIMO_24, 24)>
    <InlineData(G.GradoReformadoEnum.PRECIO_MÍNIMO_12, 12)>
    Public Sub Reformado_PrecioFijo(Grado As G.GradoReformadoEnum, Esperado As Double)
        BaseDatos.CulturaEspañola()
        Dim r = G.CalculaCostesVisado(Nothing, New DatosCalculoCostes With {.Subgrupo = New subgrupocostesvisado, .GradoReformado = Grado})
        ' With no discounts, the control documental and the visado price are the same value.
        Assert.Equal(Esperado, r.ControlDocumental)
        Assert.Equal(Esperado, r.PrecioVisado)
    End Sub

    <Fact>
    Public Sub CosteFijo_PrevaleceSobreElPrecioFijoDelSubgrupo()
        BaseDatos.CulturaEspañola()
        Dim r = G.CalculaCostesVisado(Nothing, New DatosCalculoCostes With {.Subgrupo = New subgrupocostesvisado With {.PrecioFijo = 60}, .CosteFijo = 35})
        Assert.Equal(35, r.ControlDocumental)
        Assert.Equal(35, r.PrecioVisado)
    End Sub

    <Fact>
    Public Sub PrecioMinimo_ConUrgencia()
        BaseDatos.CulturaEspañola()
        ' Only a use without a reform grade is given, so the general minimum of 150 applies, not
        ' the reform minimum of 90.
        Dim sg As New subgrupocostesvisado With {.Codigo = "1.1", .PrecioMinimo = 150, .PrecioMinimoReforma = 90}
        Dim Datos As New DatosCalculoCostes With {.Subgrupo = sg, .CoeficienteFase2 = 0.5, .Urgente = True,
            .Desglose = New List(Of DesgloseUsoCoste) From {Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.SIN_GRADO, 10, Precio("24/1.1", 1, 500))}}

        ' The third argument is an empty document type.
        Dim r = G.CalculaCostesVisado(Nothing, Datos, New tiposdocumentosSOLDEREL)

        Assert.Equal(150, r.ControlDocumental)
        Assert.Equal(150, r.PrecioMinimo)
        ' Urgency adds 20 on top of the minimum price: 150 + 20 = 170 for both the visado price
        ' and its minimum form.
        Assert.Equal(20, r.CosteUrgente)
        Assert.Equal(170, r.PrecioVisado)
        Assert.Equal(170, r.PrecioVisadoMinimo)
    End Sub

    <Fact>
    Public Sub ObtienePrecioMinimo_SegunUsosTipoYGrupo()
        BaseDatos.CulturaEspañola()
        ' Each kind of work carries its own minimum. The assertions below pick them by the uses'
        ' reform grade, the price code, the work group and the reformado flag.
        Dim sg As New subgrupocostesvisado With {.PrecioMinimo = 150, .PrecioMinimoReforma = 90, .PrecioMinimoReformado = 60, .PrecioMinimoDemolicion = 200}
        Dim td As New tiposdocumentosSOLDEREL With {.subgrupocostesvisado1 = sg, .GrupoTrabajo = G.TipoTrabajoEnum.EDIFICACION}
        ' Usos builds a list of one use with the given GradoVariacion and price code; the price
        ' values do not matter here.
        Dim Usos = Function(Grado As Integer, Codigo As String) New List(Of usosdesglosedocumentos) From {New usosdesglosedocumentos With {.GradoVariacion = Grado, .preciosreferencia = Precio(Codigo, 1, 1)}}

        ' With no uses, the general minimum (150) is returned.
        Assert.Equal(150, G.ObtienePrecioMinimo(td, New List(Of usosdesglosedocumentos)))
        Assert.Equal(150, G.ObtienePrecioMinimo(td, Usos(0, "24/1.1")))
        ' A use with GradoVariacion 2 switches to the reform minimum (90).
        Assert.Equal(90, G.ObtienePrecioMinimo(td, Usos(2, "24/1.1")))
        ' A price code of "24/CO03" also selects the reform minimum at grade 0.
        Assert.Equal(90, G.ObtienePrecioMinimo(td, Usos(0, "24/CO03")))
        ' Changes to td persist, so the later assertions see DEMOLICION, and then DEMOLICION
        ' together with EsReformado.
        td.GrupoTrabajo = G.TipoTrabajoEnum.DEMOLICION
        Assert.Equal(200, G.ObtienePrecioMinimo(td, Usos(0, "24/1.1")))
        td.EsReformado = True
        ' EsReformado takes precedence over the demolition minimum: 60, not 200.
        Assert.Equal(60, G.ObtienePrecioMinimo(td, Usos(0, "24/1.1")))
        ' A document type without a subgroup gives 0.
        Assert.Equal(0, G.ObtienePrecioMinimo(New tiposdocumentosSOLDEREL, Usos(0, "24/1.1")))
    End Sub

    <Fact>
    Public Sub PideDesgloseUsos_SegunGrupoYSubgrupo()
        BaseDatos.CulturaEspañola()
        ' Group 3 with subgroup 11 requires the use breakdown, while group 3 with subgroup 2 does
        ' not.
        Assert.True(New tiposdocumentosSOLDEREL With {.GrupoCostesVisado = 3, .SubGrupoCostesVisado = 11}.PideDesgloseUsos)
        Assert.False(New tiposdocumentosSOLDEREL With {.GrupoCostesVisado = 3, .SubGrupoCostesVisado = 2}.PideDesgloseUsos)
    End Sub

    ''' <summary>
    ''' Adds a document of the given work and type with one cost calculation, marked official or
    ''' not, holding the given control documental. It does not save; the caller calls SaveChanges.
    ''' </summary>
    Private Shared Function NuevoDocumento(bd As BRISATRAEntities, Trabajo As Trabajos, Tipo As tiposdocumentosSOLDEREL, Oficial As Boolean, ControlDocumental As Double) As Documentos
        Dim Doc As New Documentos With {.Trabajos = Trabajo, .tiposdocumentosSOLDEREL = Tipo, .ReferenciaPagoAnticipado = "", .ReferenciaPagoAnticipadoAsignada = ""}
        Doc.calculoscostesvisado.Add(New calculoscostesvisado With {.CalculoOficial = Oficial, .ControlDocumental = ControlDocumental, .CaracteristicasG = "", .CaracteristicasEc = ""})
        bd.AddToDocumentos(Doc)
        Return Doc
    End Function

    <Fact>
    Public Sub RecalculaCostes_DescuentaElDocumentoAnterior()
        Dim bd = BaseDatos.NuevoContexto()
        ' Each entry is "code|description", split at the bar into the enumeration's two fields.
        For Each e In {"CAJA.IVAFEM|IVA¡FEM¡21", "VIS.AÑOACTP|24", "VIS.MODCOL24|1,5"}
            bd.AddToEnumeraciones(New Enumeraciones With {.Codigo = e.Split("|"c)(0), .Descripcion = e.Split("|"c)(1)})
        Next
        ' The document type holds its phase and the subgroup with the fixed price by id, as the tables do.
        Dim Grupo As New gruposcostesvisado With {.Codigo = "9", .Descripcion = ""}
        Dim Fase As New Fases With {.CodigoFase = "PB"}
        bd.AddTogruposcostesvisado(Grupo) : bd.AddToFases(Fase)
        ' Saving here assigns Grupo.idGrupo and Fase.idFase, which the subgroup and the type then
        ' reference by id.
        bd.SaveChanges()
        Dim Subgrupo As New subgrupocostesvisado With {.idGrupo = Grupo.idGrupo, .Codigo = "9.1", .Descripcion = "", .PrecioFijo = 300}
        bd.AddTosubgrupocostesvisado(Subgrupo)
        ' Saving assigns Subgrupo.idSubgrupo before the document type stores it in idSubgrupoCV.
        bd.SaveChanges()
        Dim Trabajo As New Trabajos
        Dim Tipo As New tiposdocumentosSOLDEREL With {.Descripcion = "Tasa fija", .idFase = Fase.idFase, .idSubgrupoCV = Subgrupo.idSubgrupo}
        ' The earlier document is official, with a control documental of 100. It is saved before
        ' the new non-official one so it gets its id first.
        Dim Anterior = NuevoDocumento(bd, Trabajo, Tipo, True, 100)
        bd.SaveChanges()
        Dim Doc = NuevoDocumento(bd, Trabajo, Tipo, False, 0)
        bd.SaveChanges()
        ' Links Doc to the earlier document through idDocumentoRef1; this link ties the two
        ' documents together before recalculation.
        bd.AddTodatosadicionalesdocumentos(New datosadicionalesdocumentos With {.idDocumento = Doc.idDocumento, .idDocumentoRef1 = Anterior.idDocumento})
        Dim cc = Doc.calculoscostesvisado.First
        ' One breakdown line of the same type; the empty strings give its text fields values.
        cc.desglosedocumentos.Add(New desglosedocumentos With {.tiposdocumentosSOLDEREL = Tipo, .idTipoDocumentoSOLDEREL = Tipo.idTipoDocumentosSOLDEREL, .TipoHonorario = "", .Fases = "", .Mision = "", .Parametros = "", .TarifaHonorarios = "", .Conjunto = "", .CoefcienteMinMay = "", .Observaciones = ""})
        bd.SaveChanges()
        ' Sets the current price year before recalculating.
        preciosreferencia.EstableceAñoPrecioActual()

        G.RecalculaCostes(bd, Doc)

        ' The line's visado cost is the subgroup's fixed price, 300.
        Assert.Equal(300, cc.desglosedocumentos.First.CosteVisado)
        ' The control documental is 300 minus the 100 of the earlier official document: 200.
        Assert.Equal(200, cc.ControlDocumental)
        Assert.Equal(200, cc.PrecioVisado)
        ' The fees are 200 × 1.21 = 242.
        Assert.Equal(242, cc.ImporteTasas)
        ' The module matches the "1,5" stored under VIS.MODCOL24, read with a decimal comma.
        Assert.Equal(1.5, cc.Modulo)
    End Sub

End Class
