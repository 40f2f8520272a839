' Computes visa fees for project documents. CalculaCostesVisado turns a DatosCalculoCostes into a
' ResultadoCalculoCostes. It uses one of four sources: a flat reformado amount, a fixed cost, a
' complexity price, or a per-use chain of module, corrector, phase, location and update
' coefficients with minimum floors. CalculaDocumento builds that input from a desglosedocumentos
' row, runs the calculation, writes the figures back onto the row and keeps the full result in
' ResultadoCalculo_TMP. CalculaCosteTotal sums those rows into the calculoscostesvisado header,
' subtracts earlier documents through CalculaImporteAnterior and applies ObtienePrecioMinimo.
' RecalculaCostes runs every row before the total, since the total reads ResultadoCalculo_TMP.
Imports tsl5
Imports tsl5.Extensiones

Public Class CalculoCostesVisado

    ''' <summary>
    ''' Work type of a use row. TipoDocumento.GrupoTrabajo is cast to it, so the stored numbers must
    ''' keep these values.
    ''' </summary>
    Public Enum TipoTrabajoEnum
        OTROS = 0
        EDIFICACION = 1
        DEMOLICION = 2
        URBANIZACION = 3
        PLANEAMIENTO = 4
        PARCELACION = 5
    End Enum

    ''' <summary>
    ''' Only values 1 and 2 add a PrecioEstudio to the result; SIN_ESTUDIO adds nothing.
    ''' </summary>
    Public Enum TipoEESEnum
        SIN_ESTUDIO = 0
        ESTUDIO_DE_SEGURIDAD_Y_SALUD = 1
        ESTUDIO_BÁSICO_DE_SEGURIDAD_Y_SALUD = 2
    End Enum

    Public Enum GradoReformaDSUEnum
        SIN_GRADO_O_DESGLOSADO = 0
        GRADO_1_REFORMA_GENERAL_70 = 1
        GRADO_2_REFORMA_PARCIAL_50 = 2
        GRADO_3_PEQUEÑA_REFORMA_20 = 3
    End Enum

    ''' <summary>
    ''' Per-use reform grade. Grades 1 to 3 multiply the price by the subgroup's
    ''' CoeficienteReformaG1 to G3. Rows with SIN_GRADO also decide that the ordinary PrecioMinimo
    ''' is used instead of PrecioMinimoReforma.
    ''' </summary>
    Public Enum GradoReformaEnum
        SIN_GRADO = 0
        GRADO_1_REFORMA_GENERAL_70 = 1
        GRADO_2_REFORMA_PARCIAL_50 = 2
        GRADO_3_PEQUEÑA_REFORMA_20 = 3
    End Enum

    ''' <summary>
    ''' Values 1 to 3 scale the computed price and floor it at PrecioMinimoReformado. Any value from
    ''' PRECIO_MÍNIMO_50 (11) upward makes CalculaCostesVisado skip the calculation and return a
    ''' flat amount. New graded values therefore have to stay below 11.
    ''' </summary>
    Public Enum GradoReformadoEnum
        NO_ES_REFORMADO = 0
        GRADO_1_PRACTICAMENTE_NUEVO_PROYECTO_70 = 1
        GRADO_2_MODIFICACIÓN_SUSTANCIAL_50 = 2
        GRADO_3_MODIFICACIÓN_MEDIA_20 = 3
        PRECIO_MÍNIMO_50 = 11
        PRECIO_MÍNIMO_24 = 12
        PRECIO_MÍNIMO_12 = 13
    End Enum

    ''' <summary>
    ''' Only consulted when the subgroup code is "1.4". NO_APLICABLE is priced the same as
    ''' GRADO_3_BAJA.
    ''' </summary>
    Public Enum GradoComplejidadEnum
        NO_APLICABLE = 0
        GRADO_1_ALTA = 1
        GRADO_2_MEDIA = 2
        GRADO_3_BAJA = 3
    End Enum

    ''' <summary>
    ''' Returns every value of the enum, SIN_ESTUDIO included, for selection.
    ''' </summary>
    Public Overloads Shared Function ListaTipoESS() As List(Of DescripcionValor)

        Return DescripcionValor.EnumADescripcionValor(GetType(TipoEESEnum), Nothing)

    End Function

    Public Overloads Shared Function ListaTipoTrabajo() As List(Of DescripcionValor)

        ' Keeps values 1 to 3 (EDIFICACION, DEMOLICION, URBANIZACION), so OTROS, PLANEAMIENTO and
        ' PARCELACION are not offered even though the calculation has branches for the last two.
        Return (From x In DescripcionValor.EnumADescripcionValor(GetType(TipoTrabajoEnum), Nothing) Where x.Valor > 0 AndAlso x.Valor < 4).ToList

    End Function

    Public Overloads Shared Function ListaGradoReforma() As List(Of DescripcionValor)

        ' The Valor > 0 filter removes SIN_GRADO, so only real reform grades are listed.
        Return (From x In DescripcionValor.EnumADescripcionValor(GetType(GradoReformaEnum), Nothing) Where x.Valor > 0).ToList

    End Function

    Public Overloads Shared Function ListaGradoReformado() As List(Of DescripcionValor)

        ' Unfiltered: includes NO_ES_REFORMADO and the three flat-price values 11 to 13.
        Return DescripcionValor.EnumADescripcionValor(GetType(GradoReformadoEnum), Nothing)

    End Function

    Public Overloads Shared Function ListaGradoComplejidad() As List(Of DescripcionValor)

        ' Drops NO_APLICABLE, leaving the three complexity grades.
        Return (From x In DescripcionValor.EnumADescripcionValor(GetType(GradoComplejidadEnum), Nothing) Where x.Valor > 0).ToList

    End Function

    ''' <summary>
    ''' Precedence is: a flat reformado price (GradoReformado &gt;= 11), then Datos.CosteFijo, then
    ''' subgrupo.PrecioFijo, then the complexity price for "1.4", then the per-use calculation.
    ''' Outside the flat reformado case Datos.Subgrupo must not be Nothing. The per-use path also
    ''' needs a non-empty Desglose, because its first row is read directly. Any failure is rethrown
    ''' as a new Exception that wraps the original.
    ''' </summary>
    Public Overloads Shared Function CalculaCostesVisado(bd As BRISATRAEntities, Datos As DatosCalculoCostes, Optional TipoDocumento As tiposdocumentosSOLDEREL = Nothing) As ResultadoCalculoCostes

        Try
            ' Modulo, CorrectorMedio and CoeficienteFase end up holding the values of the last use
            ' and phase processed. On the fixed-price paths they remain 0 and are still copied
            ' into the result.
            Dim Resultado As New ResultadoCalculoCostes
            Dim Modulo As Double = 0
            Dim CorrectorMedio As Double = 0
            Dim CoeficienteFase As Double = 0
            Dim PrecioMinimoImporte As Double = 0
            ' The input travels with the result, so callers can see which data produced the
            ' figures.
            Resultado.DatosCalculo = Datos

            Dim subgrupo As subgrupocostesvisado = Datos.Subgrupo

            ' Assigned only once a subgroup code is split below. On the flat and fixed-price paths
            ' it stays empty, so the group-4 branches at the end are not taken.
            Dim CodigoSubGrupo As String = ""


            ' REFORMADOS
            '***********
            If CInt(Datos.GradoReformado) >= CInt(GradoReformadoEnum.PRECIO_MÍNIMO_50) Then

                ' Trabajo Reformado, no grado de reforma

                ' COSTE FIJO
                Select Case Datos.GradoReformado
                    ' The flat reformado amounts leave PrecioMinimoImporte at 0. The final
                    ' PrecioVisado is then 12, 24 or 50 plus the obra oficial adjustment and
                    ' urgency.
                    Case GradoReformadoEnum.PRECIO_MÍNIMO_12
                        Resultado.ControlDocumental = 12

                    Case GradoReformadoEnum.PRECIO_MÍNIMO_24
                        Resultado.ControlDocumental = 24

                    Case GradoReformadoEnum.PRECIO_MÍNIMO_50
                        Resultado.ControlDocumental = 50
                End Select

            Else

                ' Buscamos subgrupo
                ' Si tiene PrecioFijo o CosteFijo cogemos ese valor

                If Datos.CosteFijo IsNot Nothing Then
                    ' CalculaDocumento fills CosteFijo from the document type's PrecioFijo and
                    ' builds no Desglose in that case. The Cantidad line at the end therefore has
                    ' to tolerate a Nothing Desglose.
                    Resultado.ControlDocumental = Datos.CosteFijo
                ElseIf subgrupo.PrecioFijo IsNot Nothing Then
                    Resultado.ControlDocumental = CType(subgrupo.PrecioFijo, Double)
                Else

                    ' Keeps the part before the first dot, for example "4.1" becomes "4". That
                    ' group number later switches on the 5 % rule and suppresses the obra oficial
                    ' adjustment.
                    CodigoSubGrupo = subgrupo.Codigo.Split(".")(0)

                    Select Case subgrupo.Codigo

                        ' MAS DE UN ESCALON
                        Case "1.4"
                            ' Grado de complejidad obligatorio

                            Select Case Datos.GradoComplejidad
                                Case GradoComplejidadEnum.GRADO_1_ALTA
                                    ' The three complexity prices are read straight from the
                                    ' subgroup, with no module or coefficient applied.
                                    Resultado.ControlDocumental = subgrupo.PrecioComplejidadAlta

                                Case GradoComplejidadEnum.GRADO_2_MEDIA
                                    Resultado.ControlDocumental = subgrupo.PrecioComplejidadMedia

                                Case GradoComplejidadEnum.NO_APLICABLE, GradoComplejidadEnum.GRADO_3_BAJA
                                    Resultado.ControlDocumental = subgrupo.PrecioComplejidadBaja

                            End Select


                        Case Else

                            ' TIPO DE TRABAJO
                            ' (seleccionado en Tipo de trabajo, que no en el subgrupo)
                            ' Tipo de trabajo: (Obligatorio)
                            ' EDIFICACION 1
                            ' DEMOLICION 2
                            ' URBANIZACION 3
                            ' PARCELACION 5

                            Dim Metros As Double = 0
                            ' Localización (Obligatorio)
                            Dim CL As Double = 1

                            ' CL stays 1 when no municipality is given or it has no localization
                            ' coefficient.
                            If Datos.Municipio IsNot Nothing AndAlso Datos.Municipio.CoeficienteLocalizacion.HasValue Then
                                CL = Datos.Municipio.CoeficienteLocalizacion
                            End If

                            ' coeficiente actualización (Obligatorio)
                            Dim Cap As Double = 1.28

                            '*************************************************'
                            '* El precio figura expresamente en las fichas   *'
                            '* de todos los usos y su propio grado de reforma*'
                            '* siempre manda sobre el subgrupo.              *'
                            '* Se agrupa por uso y grado de reforma.         *'
                            '*************************************************'

                            Dim Usos = Datos.Desglose.GroupBy(Function(x) New With {Key x.TipoTrabajo, Key x.GradoReforma}).ToList

                            ' Only the first desglose row is read. Its modified phase coefficient
                            ' then overrides the phase coefficient for every use and phase.
                            Dim CoeficienteFaseModificado As Double? = Datos.Desglose.First.CoeficienteFaseModificado

                            ' Reset because each phase price below is added onto it.
                            Resultado.ControlDocumental = 0

                            ' This first pass over the uses only collects phase records for the
                            ' DescripcionFases text. Pricing happens in the second pass.
                            Dim listafases As New List(Of fasescostesvisado)

                            For Each uso In Usos

                                Dim primerdeluso = uso.First

                                ' A comma-separated CodigoFasesCalculoMultiple replaces the single
                                ' phase code. For example, "1.01,1.02" yields two lookups. Each
                                ' code must exist in fasescostesvisado, otherwise First throws.
                                Dim fasesuso = If(primerdeluso.Fase Is Nothing, "", If(primerdeluso.Fase.CodigoFasesCalculoMultiple Is Nothing, primerdeluso.Fase.Codigo.NothingAVacio, primerdeluso.Fase.CodigoFasesCalculoMultiple.NothingAVacio))
                                If fasesuso <> "" Then
                                    Dim ListaFasesUso = fasesuso.Split(",")
                                    For Each SubFase In ListaFasesUso
                                        listafases.Add(bd.fasescostesvisado.First(Function(x) x.Codigo = SubFase))
                                    Next

                                End If

                            Next


                            ' Each group of rows sharing TipoTrabajo and GradoReforma is priced
                            ' separately, and every one of its phases is added to
                            ' ControlDocumental.
                            For Each uso In Usos

                                ' METROS
                                ' Cantidad metros (Obligatorio (ya lo damos por supuesto, si no, no llega aquí))

                                Metros = uso.Sum(Function(x) x.Metros)
                                ' Si no hay metros:
                                '     CORRECTOR MEDIO=0
                                If Metros = 0 Then
                                    ' With no metres the corrector is 0, so this use's price is 0
                                    ' until a minimum floor raises it.
                                    CorrectorMedio = 0
                                Else
                                    ' CORRECTOR MEDIO
                                    If uso.First.PrecioReferencia Is Nothing Then
                                        ' A group whose first row has no reference price (the
                                        ' PARCELACIÓN case) gets a neutral corrector of 1.
                                        CorrectorMedio = 1
                                    Else
                                        ' Area-weighted mean of the reference coefficients,
                                        ' rounded to 2 decimals. For example, 100 m² at 1.20 plus
                                        ' 50 m² at 0.90 gives (120 + 45) / 150 = 1.10.
                                        CorrectorMedio = Math.Round(Double.Parse(uso.Sum(Function(x) x.Metros * x.PrecioReferencia.Coeficiente) / Metros), 2, MidpointRounding.AwayFromZero)
                                    End If

                                End If


                                ' SUPERFICIE EQUIVALENTE
                                Dim Se As Double = 0
                                Dim CoefSe As Double
                                ' El coeficiente de SE puede venir en el tipo de documento
                                ' y se aplica a los usos sin precio de referencia
                                For Each whatuso In uso


                                    ' A CoeficienteSE from the document type applies only to rows
                                    ' without a reference price. Priced rows always use the
                                    ' work-type weights below.
                                    If Datos.CoeficienteSE IsNot Nothing And whatuso.PrecioReferencia Is Nothing Then
                                        CoefSe = Datos.CoeficienteSE

                                    Else
                                        ' The first row's TipoTrabajo is valid for the whole
                                        ' group, because the grouping key includes TipoTrabajo.
                                        Select Case uso.First.TipoTrabajo

                                            ' DEMOLICION
                                            Case TipoTrabajoEnum.DEMOLICION
                                                ' Demolition area counts at 2 %. For example, 500 m²
                                                ' adds 10 m² of equivalent surface.
                                                CoefSe = 0.02

                                            Case TipoTrabajoEnum.EDIFICACION, TipoTrabajoEnum.URBANIZACION
                                                ' Urbanización 10%, resto 100%
                                                If whatuso.PrecioReferencia IsNot Nothing AndAlso whatuso.PrecioReferencia.Codigo.Split("/")(1).StartsWith("UR") Then
                                                    ' Applies when the second "/"-separated part of the
                                                    ' reference code starts with "UR". Such rows count
                                                    ' at 10 %, for example 2,000 m² adds 200. A code
                                                    ' without "/" would make the index throw.
                                                    CoefSe = 0.1
                                                Else
                                                    CoefSe = 1
                                                End If

                                            Case TipoTrabajoEnum.PARCELACION
                                                ' Parcelación area counts at 0.5 %. For example,
                                                ' 10,000 m² adds 50.
                                                CoefSe = 0.005

                                            Case TipoTrabajoEnum.PLANEAMIENTO
                                                ' PLANEAMIENTO

                                                Select Case subgrupo.Codigo
                                                    ' ESTUDIOS DE DETALLE
                                                    Case "2.1"
                                                        ' In planning the subgroup decides the weight: 2.1
                                                        ' counts full area, 2.2 counts 1 %, 2.3 counts 0.5 %
                                                        ' and 2.4 counts 0.8 %.
                                                        CoefSe = 1
                                                    Case "2.2"
                                                        CoefSe = 0.01

                                                    Case "2.3"
                                                        CoefSe = 0.005

                                                    Case "2.4"
                                                        CoefSe = 0.008

                                                End Select


                                        End Select
                                    End If


                                    ' Se accumulates over the rows of the group. For example, 100
                                    ' m² at 1 and 500 m² of demolition would total 110.
                                    Se += whatuso.Metros * CoefSe

                                    ' These display fields are written back onto the desglose
                                    ' rows, which are returned as DesgloseUsos.
                                    With whatuso
                                        .Descripcion = If(whatuso.PrecioReferencia Is Nothing, "PARCELACIÓN", whatuso.PrecioReferencia.Descripcion)
                                        .PrecioReferencia = whatuso.PrecioReferencia
                                        ' Budget is the reference price times metres. For example,
                                        ' 600 €/m² × 100 m² = 60,000; rows without a reference
                                        ' price contribute 0.
                                        .Presupuesto = If(whatuso.PrecioReferencia IsNot Nothing, whatuso.PrecioReferencia.Precio * whatuso.Metros, 0)
                                        If .DtoRefPEM IsNot Nothing Then
                                            ' DtoRefPEM is a percentage. For example, 10 on 60,000
                                            ' gives ImporteDtoRefPEM 6,000 and leaves Presupuesto
                                            ' at 54,000.
                                            .ImporteDtoRefPEM = Math.Round((.Presupuesto * .DtoRefPEM.Value / 100), 2, MidpointRounding.AwayFromZero)
                                            .Presupuesto -= .ImporteDtoRefPEM
                                        End If
                                        .Superficie = whatuso.Metros
                                        .CcMedio = CorrectorMedio

                                        ' Se is still the running total here. Each row stores the
                                        ' accumulated equivalent surface up to itself, and only
                                        ' the last row holds the group total.
                                        .Se = Se
                                    End With

                                    ' When the row is linked to a persisted use, the same Se,
                                    ' weight and discount are copied onto it. A missing DtoRefPEM
                                    ' is stored as 0.
                                    If whatuso.Uso IsNot Nothing Then
                                        With whatuso.Uso
                                            .SuperficieEquivalente = Se
                                            .CoefSE = CoefSe
                                            .ImporteDtoRefPEM = whatuso.ImporteDtoRefPEM
                                            .DtoRefPEM = If(whatuso.DtoRefPEM Is Nothing, 0, whatuso.DtoRefPEM)

                                        End With
                                    End If


                                    ' PEM sums every row's discounted budget across all groups.
                                    Resultado.PEM += whatuso.Presupuesto

                                Next

                                ' SE aplicada a los tramos de cálculo del módulo
                                '  Todos los intervalos se calculan incluyendo los extremos
                                '  SE<=100m2= 39,07+(1,71*SE)
                                '  100<SE<=1000m2= 129,22+(0,81*SE)
                                '  1000<SE<=10000m2= 429,72+(0,51*SE)
                                '  SE>10000m2= 1331,24+(0,42*SE)

                                If Se <= 100 Then
                                    ' Band chosen by Se, with bounds inclusive. For example, Se =
                                    ' 150 falls in the second band: 129.22 + 0.81 × 150 = 250.72.
                                    Modulo = 39.07 + (1.71 * Se)
                                ElseIf Se <= 1000 Then
                                    Modulo = 129.22 + (0.81 * Se)

                                ElseIf Se <= 10000 Then
                                    Modulo = 429.72 + (0.51 * Se)

                                Else
                                    Modulo = 1331.24 + (0.42 * Se)
                                End If
                                ' Rounded to 2 decimals before it enters the price and before it
                                ' is stored on each row.
                                Modulo = Math.Round(Modulo, 2, MidpointRounding.AwayFromZero)
                                For Each whatuso In uso
                                    whatuso.Modulo = Modulo
                                Next

                                ' Dentro del Uso, agrupamos por fase

                                Dim ListaFasesUsoError = New List(Of fasescostesvisado)

                                Dim primerdeluso = uso.First

                                ' Unlike the first pass, only CodigoFasesCalculoMultiple is split
                                ' here. A single phase uses the Fase object itself. A missing
                                ' phase becomes an empty fasescostesvisado, so the loop still runs
                                ' once and can produce a price.
                                Dim fasesuso = If(primerdeluso.Fase IsNot Nothing AndAlso primerdeluso.Fase.CodigoFasesCalculoMultiple IsNot Nothing, primerdeluso.Fase.CodigoFasesCalculoMultiple.NothingAVacio, "")
                                If fasesuso = "" Then
                                    If primerdeluso.Fase Is Nothing Then
                                        ListaFasesUsoError.Add(New fasescostesvisado)
                                    Else
                                        ListaFasesUsoError.Add(primerdeluso.Fase)
                                    End If
                                Else
                                    Dim ListaFasesUso = fasesuso.Split(","c)

                                    For Each SubFase In ListaFasesUso
                                        ListaFasesUsoError.Add(bd.fasescostesvisado.First(Function(x) x.Codigo = SubFase))
                                    Next

                                End If


                                ' Each phase produces its own price, its own minimum floor and its
                                ' own DesglosePrecios entry.
                                For Each Fase In ListaFasesUsoError


                                    ' Coeficente de fase
                                    ' El coeficiente de fase del presupuesto de ejecución material
                                    ' varía según la clase de obra y las fases que figuren
                                    ' en el proyecto

                                    '***************************************************'
                                    '* COGEMOS EL COEFICIENTE DE FASES DE NUESTRA NUEVA*'
                                    '* TABLA DE FASES                                 *'
                                    '*************************************************'

                                    If CoeficienteFaseModificado IsNot Nothing Then
                                        ' The phase coefficient comes from the first source
                                        ' present: the first row's modified coefficient, then the
                                        ' document-type coefficients, then the phase table.
                                        CoeficienteFase = CoeficienteFaseModificado
                                    ElseIf Datos.CoeficienteFase1 IsNot Nothing Then
                                        ' EsAnterior picks CoeficienteFase1, otherwise
                                        ' CoeficienteFase2, but only CoeficienteFase1 is checked
                                        ' for Nothing.
                                        CoeficienteFase = If(Datos.EsAnterior, Datos.CoeficienteFase1, Datos.CoeficienteFase2)
                                    Else

                                        Select Case primerdeluso.TipoTrabajo

                                            ' Building work types take the phase's own
                                            ' coefficient, using the older column when EsAnterior
                                            ' is set.
                                            Case TipoTrabajoEnum.DEMOLICION, TipoTrabajoEnum.URBANIZACION, TipoTrabajoEnum.EDIFICACION
                                                ' Cada nº de fase su coeficiente
                                                CoeficienteFase = If(Datos.EsAnterior, Fase.CoeficienteAnterior, Fase.Coeficiente)

                                            Case TipoTrabajoEnum.PARCELACION
                                                ' Parcelación ignores phases and uses a coefficient
                                                ' of 1.
                                                CoeficienteFase = 1
                                            Case TipoTrabajoEnum.PLANEAMIENTO
                                                ' Planeamiento
                                                ' En el subgrupo 2.1 se toma el coeficiente de la fase 1.02
                                                Dim fasePlaneamiento = Fase
                                                ' In subgroup 2.1 the coefficient of phase 1.02
                                                ' replaces that of the phase being priced.
                                                If subgrupo.Codigo = "2.1" Then fasePlaneamiento = bd.fasescostesvisado.First(Function(x) x.Codigo = "1.02")
                                                CoeficienteFase = If(Datos.EsAnterior, fasePlaneamiento.CoeficienteAnterior, fasePlaneamiento.Coeficiente)

                                            Case Else
                                                ' Reached for OTROS, or any other type not listed,
                                                ' when no coefficient came from the modified value
                                                ' or the document type.
                                                Throw New Exception("No se ha especificado la fase")
                                        End Select

                                    End If

                                    ' PRECIO
                                    ' Módulo * Corrector medio * Cf * CL * Cap
                                    Dim Precio As Double = Modulo * CorrectorMedio * Math.Round(CoeficienteFase, 2, MidpointRounding.AwayFromZero) * Math.Round(CL, 2, MidpointRounding.AwayFromZero) * Math.Round(Cap, 2, MidpointRounding.AwayFromZero)
                                    ' Grado de reforma
                                    ' (GRADO_1_70%, GRADO_2_50%, GRADO_3_20%)
                                    ' P= (PRECIO)*(Ci)            Ci=70, 50, 20%

                                    Select Case primerdeluso.GradoReforma

                                        ' The product above rounds CoeficienteFase, CL and Cap but
                                        ' not the product itself. For example, 250.72 × 1.10 ×
                                        ' 0.70 × 1 × 1.28 = 247.11. If CoeficienteReformaG2 is
                                        ' 0.5, grade 2 gives 123.55. A missing coefficient for the
                                        ' chosen grade makes .Value throw.
                                        Case GradoReformaEnum.GRADO_1_REFORMA_GENERAL_70
                                            Precio = Math.Round(Precio * subgrupo.CoeficienteReformaG1.Value, 2, MidpointRounding.AwayFromZero)

                                        Case GradoReformaEnum.GRADO_2_REFORMA_PARCIAL_50
                                            Precio = Math.Round(Precio * subgrupo.CoeficienteReformaG2.Value, 2, MidpointRounding.AwayFromZero)

                                        Case GradoReformaEnum.GRADO_3_PEQUEÑA_REFORMA_20
                                            Precio = Math.Round(Precio * subgrupo.CoeficienteReformaG3.Value, 2, MidpointRounding.AwayFromZero)

                                    End Select

                                    '****************************************'
                                    '* TRABAJO REFORMADO RESPECTO A USO      *'
                                    '****************************************'

                                    Select Case Datos.GradoReformado

                                        Case GradoReformadoEnum.GRADO_1_PRACTICAMENTE_NUEVO_PROYECTO_70
                                            ' Graded reformados scale the price and never drop
                                            ' below the subgroup's PrecioMinimoReformado. For
                                            ' example, 123.55 × 0.5 = 61.78 is raised to a minimum
                                            ' of 100.
                                            Precio = Math.Round(Math.Max(Precio * subgrupo.CoeficienteReformadoG1.Value, subgrupo.PrecioMinimoReformado.Value), 2, MidpointRounding.AwayFromZero)

                                        Case GradoReformadoEnum.GRADO_2_MODIFICACIÓN_SUSTANCIAL_50
                                            Precio = Math.Round(Math.Max(Precio * subgrupo.CoeficienteReformadoG2.Value, subgrupo.PrecioMinimoReformado.Value), 2, MidpointRounding.AwayFromZero)

                                        Case GradoReformadoEnum.GRADO_3_MODIFICACIÓN_MEDIA_20
                                            Precio = Math.Round(Math.Max(Precio * subgrupo.CoeficienteReformadoG3.Value, subgrupo.PrecioMinimoReformado.Value), 2, MidpointRounding.AwayFromZero)


                                        Case GradoReformadoEnum.PRECIO_MÍNIMO_12
                                            Precio = Math.Round(Math.Max(Precio * subgrupo.CoeficienteReformadoG3.Value, 12), 2, MidpointRounding.AwayFromZero)


                                        Case GradoReformadoEnum.PRECIO_MÍNIMO_24
                                            Precio = Math.Round(Math.Max(Precio * subgrupo.CoeficienteReformadoG3.Value, 24), 2, MidpointRounding.AwayFromZero)


                                        Case GradoReformadoEnum.PRECIO_MÍNIMO_50
                                            Precio = Math.Round(Math.Max(Precio * subgrupo.CoeficienteReformadoG3.Value, 50), 2, MidpointRounding.AwayFromZero)

                                    End Select

                                    '*************************************************************************'
                                    '* SI SOLO SON RÓTULOS, PALAS, CEMENTERIOS, EXCAVACIONES...              *'
                                    '*************************************************************************'
                                    If Datos.Desglose.Count > 0 AndAlso Datos.Desglose.All(Function(x) x.PrecioReferencia IsNot Nothing AndAlso x.PrecioReferencia.Codigo.EndsWith("/CO03")) Then
                                        ' Precio mínimo de reforma del subgrupo
                                        PrecioMinimoImporte = If(subgrupo.PrecioMinimoReforma Is Nothing, 0, subgrupo.PrecioMinimoReforma)
                                        ' This applies when every desglose row has a reference
                                        ' code ending in "/CO03". The floor then comes from
                                        ' PrecioMinimoReforma (0 if absent), and that value is
                                        ' kept in PrecioMinimoImporte for the later floors.
                                        Precio = Math.Round(Math.Max(PrecioMinimoImporte, Precio), 2, MidpointRounding.AwayFromZero)
                                    Else
                                        ' CalculaDocumento always supplies the document type. The
                                        ' minimum is then chosen as in ObtienePrecioMinimo:
                                        ' reformado, then demolition, then ordinary or reform
                                        ' minimum.
                                        If TipoDocumento IsNot Nothing Then
                                            ' Controlamos si aplicar figura como precio mínimo
                                            ' el precio mínimo reformado, en el caso de ser reformado

                                            If TipoDocumento.EsReformado Then
                                                ' A reformado document type is floored by
                                                ' PrecioMinimoReformado regardless of work type.
                                                PrecioMinimoImporte = If(subgrupo.PrecioMinimoReformado Is Nothing, 0, subgrupo.PrecioMinimoReformado)
                                            Else


                                                If uso.First.TipoTrabajo = CalculoCostesVisado.TipoTrabajoEnum.DEMOLICION Then
                                                    ' Demolition groups use PrecioMinimoDemolicion. This
                                                    ' is checked per use group, so the last group
                                                    ' processed decides the value kept afterwards.
                                                    PrecioMinimoImporte = If(subgrupo.PrecioMinimoDemolicion.HasValue, subgrupo.PrecioMinimoDemolicion, 0)

                                                Else


                                                    ' A single desglose row without a reform grade makes
                                                    ' the ordinary PrecioMinimo apply. Only when all
                                                    ' rows are graded does PrecioMinimoReforma apply.
                                                    If Datos.Desglose.Count = 0 OrElse Datos.Desglose.Any(Function(x) x.GradoReforma = GradoReformaEnum.SIN_GRADO) Then
                                                        PrecioMinimoImporte = If(subgrupo.PrecioMinimo.HasValue, subgrupo.PrecioMinimo, 0)
                                                    Else
                                                        PrecioMinimoImporte = If(subgrupo.PrecioMinimoReforma.HasValue, subgrupo.PrecioMinimoReforma, 0)
                                                    End If

                                                End If

                                            End If


                                            ' The floor is applied per phase. For example, with a
                                            ' minimum of 100 and phase prices of 60 and 80,
                                            ' ControlDocumental receives 100 + 100 = 200.
                                            Precio = Math.Round(Math.Max(PrecioMinimoImporte, Precio), 2, MidpointRounding.AwayFromZero)


                                        Else
                                            ' CONTROL DOCUMENTAL
                                            '*******************
                                            ' El programa debe contemplar  el precio mínimo de los subgrupos.
                                            ' Calcula el precio visado por subgrupo y lo compara con el mínimo.

                                            ' Precio mínimo demolición
                                            If uso.First.TipoTrabajo = CalculoCostesVisado.TipoTrabajoEnum.DEMOLICION Then
                                                ' Without a document type the subgroup minimums
                                                ' floor the price directly. PrecioMinimoImporte is
                                                ' not assigned here, so later floors and
                                                ' PrecioVisado do not use them.
                                                If Datos.Subgrupo.PrecioMinimoDemolicion IsNot Nothing Then
                                                    Precio = Math.Round(Math.Max(subgrupo.PrecioMinimoDemolicion.Value, Precio), 2, MidpointRounding.AwayFromZero)
                                                End If
                                            Else
                                                If Datos.Subgrupo.PrecioMinimo IsNot Nothing Then
                                                    Precio = Math.Round(Math.Max(subgrupo.PrecioMinimo.Value, Precio), 2, MidpointRounding.AwayFromZero)
                                                End If
                                            End If

                                        End If

                                    End If

                                    ' CONTROL DOCUMENTAL
                                    Resultado.ControlDocumental += Precio

                                    ' Group-4 phases add to the total but produce no
                                    ' DesglosePrecios line.
                                    If CodigoSubGrupo <> "4" Then

                                        ' DESGLOSE DE LAS FASES
                                        Dim DesgloseFase As New DesgloseFase
                                        ' Records the factors of this phase, with the unrounded
                                        ' CL, Cap and coefficient, for display of how the price
                                        ' was formed.
                                        With DesgloseFase
                                            .Precio = Precio
                                            .Modulo = Modulo
                                            .CcMedio = CorrectorMedio
                                            .Cl = CL
                                            .Descripcion = If(Fase Is Nothing, "PARCELACIÓN", Fase.Descripcion)
                                            .Se = Se
                                            .Cap = Cap
                                            .Cf = CoeficienteFase
                                        End With
                                        Resultado.DesglosePrecios.Add(DesgloseFase)

                                    End If

                                Next
                            Next

                            ' Precio mínimo sobre el control documental
                            If Datos.Desglose.Any(Function(x) x.GradoReforma = GradoReformaEnum.SIN_GRADO) AndAlso Not Datos.Desglose.All(Function(x) x.PrecioReferencia IsNot Nothing AndAlso x.PrecioReferencia.Codigo.EndsWith("/CO03")) Then
                                ' ControlDocumental is raised to the minimum selected in the last
                                ' phase iteration.
                                Resultado.ControlDocumental = Math.Max(Resultado.ControlDocumental, PrecioMinimoImporte)
                            Else
                                Resultado.ControlDocumental = Math.Max(Resultado.ControlDocumental, PrecioMinimoImporte)
                            End If

                            ' Reports the localization and update coefficients that were applied.
                            Resultado.CLocalizacion = CL
                            Resultado.CoeficienteActualizacion = Cap

                            If CodigoSubGrupo = "4" Then
                                ' For group 4 the summed price becomes a 5 % fee, floored at the
                                ' minimum. For example, 3,000 gives 150, or 200 if the minimum is
                                ' 200.
                                Resultado.ControlDocumental = Math.Max(Resultado.ControlDocumental * 0.05, PrecioMinimoImporte)
                            Else
                                ' ESTUDIO DE SEGURIDAD Y SALUD
                                Select Case Datos.TipoESS
                                    ' CalculaDocumento always sets SIN_ESTUDIO, so this branch is
                                    ' not reached from there.
                                    Case TipoEESEnum.ESTUDIO_DE_SEGURIDAD_Y_SALUD
                                        Dim FaseESS = bd.fasescostesvisado.First(Function(x) x.Codigo = "1.04")
                                        Dim CfESS As Double = If(Datos.EsAnterior, FaseESS.CoeficienteAnterior, FaseESS.Coeficiente)
                                        Dim DiferenciaCf As Double = CoeficienteFase - CfESS
                                        ' The base removes the share of phase 1.04 from the last
                                        ' phase coefficient. For example, ControlDocumental 1,000,
                                        ' Cf 0.70 and CfESS 0.10 give a base of 857.14. Its 5 %
                                        ' (42.86) is then floored at the PrecioMinimo of subgroup
                                        ' 4.1.
                                        Dim BaseESS As Double = If(DiferenciaCf = 0, Resultado.ControlDocumental, Resultado.ControlDocumental * DiferenciaCf / CoeficienteFase)
                                        Resultado.PrecioEstudio = Math.Round(Math.Max(BaseESS * 0.05, bd.subgrupocostesvisado.First(Function(x) x.Codigo = "4.1").PrecioMinimo.Value), 2, MidpointRounding.AwayFromZero)

                                    Case TipoEESEnum.ESTUDIO_BÁSICO_DE_SEGURIDAD_Y_SALUD
                                        ' The basic study is a flat amount: the PrecioFijo of
                                        ' subgroup 4.2, which must not be Nothing.
                                        Resultado.PrecioEstudio = Math.Round(bd.subgrupocostesvisado.First(Function(x) x.Codigo = "4.2").PrecioFijo.Value, 2, MidpointRounding.AwayFromZero)

                                End Select
                            End If

                            If listafases.Count > 0 Then
                                ' Descriptions are joined one per line in collection order, and
                                ' duplicated phases are repeated.
                                Resultado.DescripcionFases = String.Join(vbCrLf, listafases.Select(Function(x) x.Descripcion.PrimeraLetraFraseMayusculasSinArticulos).ToArray)
                            End If

                    End Select

                End If

            End If


            With Resultado
                ' Rows with no metres are skipped. A Nothing Desglose on the fixed-price paths
                ' gives 0.
                .Cantidad = If(Datos.Desglose Is Nothing, 0, Datos.Desglose.Where(Function(x) x.Metros IsNot Nothing).Sum(Function(x) x.Metros.Value))

                Resultado.Modulo = Modulo

                Resultado.CoeficienteFase = CoeficienteFase
                Resultado.CoeficienteCorrector = CorrectorMedio
                ' Stored as a negative amount. For example, ControlDocumental 500 with
                ' DtoObraOficial 10 gives −50. Group-4 results get 0.
                Resultado.CosteObraOficial = CType(IIf(CodigoSubGrupo = "4", 0, Math.Round(Resultado.ControlDocumental * (-Datos.DtoObraOficial / 100), 2, MidpointRounding.AwayFromZero)), Double)
                ' Urgency is 10 % with a minimum of 20. For example, 150 gives 20 and 400 gives
                ' 40. CalculaDocumento passes Urgente = False, so there urgency is charged only in
                ' CalculaCosteTotal.
                Resultado.CosteUrgente = If(Datos.Urgente, Math.Max(20, Math.Round(Resultado.ControlDocumental * 0.1, 2, MidpointRounding.AwayFromZero)), 0)
                ' The minimum bounds the discounted amount and urgency is added on top. For
                ' example, ControlDocumental 500, discount −50 and minimum 600 give 600.
                Resultado.PrecioVisado = Math.Max(PrecioMinimoImporte, Resultado.ControlDocumental + Resultado.CosteObraOficial) + Resultado.CosteUrgente
                Resultado.DesgloseUsos = Datos.Desglose

                ' Precio de visado mínimo: precio mínimo más urgencia y descuento de obra oficial

                .PrecioMinimo = PrecioMinimoImporte
                ' The same surcharges are applied to the bare minimum. For example, a minimum of
                ' 300, urgent, with a 10 % discount gives 300 + 30 − 30 = 300.
                .PrecioVisadoMinimo = PrecioMinimoImporte + If(Datos.Urgente, Math.Max(20, Math.Round(PrecioMinimoImporte * 0.1, 2, MidpointRounding.AwayFromZero)), 0) + Math.Round(PrecioMinimoImporte * (-Datos.DtoObraOficial / 100), 2, MidpointRounding.AwayFromZero)

            End With
            Return Resultado

        Catch ex As Exception
            ' Keeps the message and nests the original exception, whose stack trace stays
            ' available as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Selects the minimum price for a document type from its raw use rows, with the same
    ''' precedence as CalculaCostesVisado: all "/CO03", then reformado, then demolition, then
    ''' ordinary or reform minimum. It returns 0 when the type has no subgroup. A missing subgroup
    ''' value also counts as 0.
    ''' </summary>
    Public Overloads Shared Function ObtienePrecioMinimo(TipoDocumento As tiposdocumentosSOLDEREL, usos As List(Of usosdesglosedocumentos)) As Double

        Try
            Dim subgrupo As subgrupocostesvisado = TipoDocumento.subgrupocostesvisado1
            If subgrupo Is Nothing Then Return 0
            ' GrupoTrabajo is stored numerically and read as a TipoTrabajoEnum.
            Dim GrupoTrabajo As TipoTrabajoEnum = CType(TipoDocumento.GrupoTrabajo, TipoTrabajoEnum)

            Dim PrecioMinimoImporte As Double

            ' An empty list never takes this branch, because All alone would be true for no rows.
            If usos.Count > 0 AndAlso usos.All(Function(x) x.preciosreferencia IsNot Nothing AndAlso x.preciosreferencia.Codigo.EndsWith("/CO03")) Then
                PrecioMinimoImporte = If(subgrupo.PrecioMinimoReforma Is Nothing, 0, subgrupo.PrecioMinimoReforma)
            Else


                If TipoDocumento.EsReformado Then
                    PrecioMinimoImporte = If(subgrupo.PrecioMinimoReformado.HasValue, subgrupo.PrecioMinimoReformado, 0)
                Else

                    If GrupoTrabajo = TipoTrabajoEnum.DEMOLICION Then
                        PrecioMinimoImporte = If(subgrupo.PrecioMinimoDemolicion.HasValue, subgrupo.PrecioMinimoDemolicion, 0)
                    Else

                        ' GradoVariacion = 0 plays the role of SIN_GRADO here. No rows, or any
                        ' ungraded row, selects the ordinary PrecioMinimo.
                        If usos.Count = 0 OrElse usos.Any(Function(x) x.GradoVariacion = 0) Then
                            PrecioMinimoImporte = If(subgrupo.PrecioMinimo.HasValue, subgrupo.PrecioMinimo, 0)
                        Else
                            PrecioMinimoImporte = If(subgrupo.PrecioMinimoReforma.HasValue, subgrupo.PrecioMinimoReforma, 0)
                        End If


                    End If

                End If

            End If


            Return PrecioMinimoImporte


        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try


    End Function

    ''' <summary>
    ''' Recomputes each cost calculation of a document, first every desglose row, then the header
    ''' total. The header reads the per-row results that this pass leaves in ResultadoCalculo_TMP. A
    ''' session whose Utilidades.idUsuario is 1 always forces the recalculation.
    ''' </summary>
    Public Overloads Shared Sub RecalculaCostes(bd As BRISATRAEntities, Doc As Documentos, Optional FuerzaRecalculo As Boolean = False)

        Try
            If Utilidades.idUsuario = 1 Then
                FuerzaRecalculo = True
            End If
            For Each item In Doc.calculoscostesvisado
                ' A calculation is redone when forced, when it is not official, when the document
                ' has no state, or when its state allows recalculation. The state is only
                ' dereferenced when idEstadoActual has a value, because OrElse stops early.
                If FuerzaRecalculo OrElse Not item.CalculoOficial OrElse Not Doc.idEstadoActual.HasValue OrElse Doc.estadoscolegio.PermiteRecalculo Then

                    For Each item_dlg In item.desglosedocumentos
                        ' Each row is recalculated before CalculaCosteTotal sums them.
                        CalculaDocumento(bd, item_dlg)
                    Next

                    CalculaCosteTotal(bd, item)
                End If

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the calculation input from one desglose row and its document type, runs
    ''' CalculaCostesVisado and writes the key figures back onto the row. A Nothing row is ignored.
    ''' </summary>
    Public Overloads Shared Sub CalculaDocumento(bd As BRISATRAEntities, dlg As desglosedocumentos)

        Try
            If dlg Is Nothing Then Exit Sub
            Dim Doc = dlg.calculoscostesvisado
            Dim TipoDoc = dlg.tiposdocumentosSOLDEREL
            Dim doc2 = dlg.calculoscostesvisado.Documentos
            Dim DatosCoste As New DatosCalculoCostes
            With DatosCoste
                ' AnnoExpediente is compared with a fixed year. Older work uses the older
                ' coefficient columns (CoeficienteAnterior, CoeficienteFase1) downstream.
                .EsAnterior = dlg.calculoscostesvisado.Documentos.Trabajos.AnnoExpediente < 2011
                .Subgrupo = TipoDoc.subgrupocostesvisado1
                ' Row values 11 to 13 make CalculaCostesVisado return the flat reformado amounts.
                .GradoReformado = CType(dlg.GradoVariacion, GradoReformadoEnum)
                If TipoDoc.subgrupocostesvisado1 IsNot Nothing AndAlso TipoDoc.subgrupocostesvisado1.Codigo = "1.4" Then
                    .GradoComplejidad = CType(dlg.GradoComplejidad, GradoComplejidadEnum)

                End If
                .Municipio = doc2.Trabajos.Municipios
                ' The study fee and urgency are not charged per row. Urgency is applied once on
                ' the header total in CalculaCosteTotal.
                .TipoESS = TipoEESEnum.SIN_ESTUDIO
                .DtoObraOficial = Doc.DtoObraOficial
                .Urgente = False
                If TipoDoc.subgrupocostesvisado1 IsNot Nothing Then
                    ' Subgroup 4.1 takes the phase and surface coefficients of the most recent 1.1
                    ' or 1.2 row of the same work. That row must belong to a document numbered up
                    ' to this one and is chosen by the highest idDesgloseDocumento. Without such a
                    ' row the coefficients fall back to this row's own type.
                    If TipoDoc.subgrupocostesvisado1.Codigo = "4.1" Then
                        Dim idt = dlg.calculoscostesvisado.Documentos.idTrabajo
                        Dim dd = bd.desglosedocumentos.Where(Function(x) x.calculoscostesvisado.Documentos.idTrabajo = idt AndAlso x.calculoscostesvisado.Documentos.Documento <= doc2.Documento AndAlso (x.tiposdocumentosSOLDEREL.subgrupocostesvisado1.Codigo = "1.1" OrElse x.tiposdocumentosSOLDEREL.subgrupocostesvisado1.Codigo = "1.2")).OrderByDescending(Function(x) x.idDesgloseDocumento).FirstOrDefault
                        If dd IsNot Nothing Then
                            .CoeficienteFase1 = dd.tiposdocumentosSOLDEREL.Coeficiente1
                            .CoeficienteFase2 = dd.tiposdocumentosSOLDEREL.Coeficiente2
                            .CoeficienteSE = dd.tiposdocumentosSOLDEREL.CoefSE
                        Else
                            .CoeficienteFase1 = TipoDoc.Coeficiente1
                            .CoeficienteFase2 = TipoDoc.Coeficiente2
                            .CoeficienteSE = TipoDoc.CoefSE
                        End If
                    Else

                        .CoeficienteFase1 = TipoDoc.Coeficiente1
                        .CoeficienteFase2 = TipoDoc.Coeficiente2
                        .CoeficienteSE = TipoDoc.CoefSE
                    End If

                Else
                    .CoeficienteFase1 = TipoDoc.Coeficiente1
                    .CoeficienteFase2 = TipoDoc.Coeficiente2
                    .CoeficienteSE = TipoDoc.CoefSE
                End If
                ' With a fixed price no use breakdown is built, and the calculation returns that
                ' price directly.
                .CosteFijo = TipoDoc.PrecioFijo
                If .CosteFijo Is Nothing Then
                    .Desglose = usosdesglosedocumentos.usosdesglosedocumentosADesgloseUsoCoste(dlg)
                End If
            End With

            Dim res = CalculaCostesVisado(bd, DatosCoste, dlg.tiposdocumentosSOLDEREL)
            With dlg
                ' The whole result is kept in ResultadoCalculo_TMP because CalculaCosteTotal reads
                ' its ControlDocumental.
                .ResultadoCalculo_TMP = res
                .Modulo = res.Modulo
                .CoeficienteMedio = res.CoeficienteCorrector
                .CoeficienteFase = res.CoeficienteFase
                ' The row's cost already includes its own minimum and obra oficial adjustment.
                .CosteVisado = res.PrecioVisado
                .ImportePresupuesto = res.PEM

                .SuperficieEquivalente = res.Se

                .Cantidad = res.Cantidad

                ' Observations and NLI are cleared on every recalculation.
                .Observaciones = ""
                .NLI = 0
            End With

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Aggregates the rows of a cost calculation into its header and deducts what earlier
    ''' referenced documents already accounted for. It then applies the document type's minimum, the
    ''' urgency and the obra oficial amount, and finally adds the percentage read from the
    ''' enumerations.
    ''' </summary>
    Public Overloads Shared Sub CalculaCosteTotal(bd As BRISATRAEntities, cc As calculoscostesvisado)

        Try

            Dim Documento = cc.Documentos

            ' The percentage is the third "¡"-separated field of the CAJA.IVAFEM enumeration
            ' description. CDbl parses it with the current culture.
            Dim PorcentajeTasaIVAFEM = CDbl(bd.Enumeraciones.First(Function(x) x.Codigo = "CAJA.IVAFEM").Descripcion.Split("¡"c)(2))
            ' The enumeration code is built from the current price year, and its value is stored
            ' in the header's Modulo.
            Dim PorcentajeTasaFEM As Double = CDbl(bd.Enumeraciones.First(Function(x) x.Codigo = "VIS.MODCOL" & preciosreferencia.AñoPrecioActual).Descripcion)
            cc.Modulo = PorcentajeTasaFEM
            ' Totals are reset because the loop below accumulates into them.
            cc.PrecioVisado = 0
            cc.PEMCalculado = 0
            cc.ControlDocumental = 0
            ' Control documental sin incluir aquellos subgrupos que son documentos
            ' Sólo incluye los cálculos sólo lectura
            Dim cd As Double = 0
            cc.CosteUrgente = 0
            cc.ImporteDtoObraOficial = 0
            For Each crc In cc.desglosedocumentos

                cc.PrecioVisado += crc.CosteVisado
                cc.PEMCalculado += crc.ImportePresupuesto

                ' The header ControlDocumental includes every row, group 4 too. Rows without a
                ' kept result add 0.
                cc.ControlDocumental += If(crc.ResultadoCalculo_TMP Is Nothing, 0, crc.ResultadoCalculo_TMP.ControlDocumental)

                ' Los documentos del subgrupo 4 no se incluyen en el control documental
                ' que se calcula en la cabecera del documento
                If crc.ResultadoCalculo_TMP IsNot Nothing AndAlso (crc.tiposdocumentosSOLDEREL.subgrupocostesvisado1 Is Nothing OrElse Not crc.tiposdocumentosSOLDEREL.subgrupocostesvisado1.Codigo.StartsWith("4")) Then
                    ' cd leaves out rows whose subgroup code starts with "4". It is the base for
                    ' urgency and the obra oficial discount.
                    cd += crc.ResultadoCalculo_TMP.ControlDocumental

                End If

            Next

            ' For example, cd 150 gives a surcharge of 20, while cd 300 gives 30.
            If cc.EsUrgente Then
                ' Gastos por tramitación urgente del 10% de la base imponible con un mínimo de 20 €
                cc.CosteUrgente = Math.Round(Math.Max((cd * 10 / 100), 20), 2, MidpointRounding.AwayFromZero)
            End If

            If cc.DtoObraOficial <> 0 Then
                ' Stored negative. For example, cd 1,000 with a 10 % discount gives −100.
                cc.ImporteDtoObraOficial = -Math.Round(cd * cc.DtoObraOficial / 100, 2, MidpointRounding.AwayFromZero)
            End If

            ' Descontamos el importe ya visado en los documentos anteriores
            Dim ImporteAnterior As Double = 0
            CalculaImporteAnterior(bd, Documento, ImporteAnterior)
            ' The earlier documents' official ControlDocumental is subtracted from this header's
            ' ControlDocumental.
            cc.ControlDocumental -= ImporteAnterior
            cc.PrecioVisado -= ImporteAnterior

            Dim usos As New List(Of usosdesglosedocumentos)
            ' Minimum selection uses the use rows of the desglose row whose type matches the
            ' document's own type. Without such a row the list stays empty.
            Dim dlg = cc.desglosedocumentos.FirstOrDefault(Function(x) x.idTipoDocumentoSOLDEREL = Documento.idTipoDocumentoSOLDEREL)
            If dlg IsNot Nothing Then usos = dlg.usosdesglosedocumentos.ToList

            ' For example, ControlDocumental 1,000 after deductions, discount −100, no urgency and
            ' a minimum of 1,200 give a PrecioVisado of 1,200.
            Dim PrecioMinimo As Double = ObtienePrecioMinimo(Documento.tiposdocumentosSOLDEREL, usos)

            'TASAS DE VISADO
            cc.PrecioVisado = Math.Max(PrecioMinimo, cc.ControlDocumental + cc.ImporteDtoObraOficial) + cc.CosteUrgente
            cc.PrecioVisadoCalculado = cc.PrecioVisado
            ' The percentage is added on top and rounded. For example, 1,200 at 10 gives 1,320.
            cc.ImporteTasas = Math.Round(cc.PrecioVisado + cc.PrecioVisado * PorcentajeTasaIVAFEM / 100, 2, MidpointRounding.AwayFromZero)

            ' The read-only fields of the header and of the document are refreshed after the
            ' totals change.
            cc.RefrescaCamposSoloLectura()
            Documento.RefrescaCamposSoloLectura()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the official calculation's ControlDocumental of each document reached through
    ''' idDocumentoRef1, following that chain recursively. idDocumentoRef2 is added one level only
    ''' and only when idDocumentoRef1 is set. Every referenced document must exist and have an
    ''' official calculation, otherwise First throws.
    ''' </summary>
    Public Shared Sub CalculaImporteAnterior(bd As BRISATRAEntities, Doc As Documentos, ByRef ImporteAcumulado As Double)

        If Doc.idDocumentoRef1.HasValue Then
            Dim DocAnterior As Documentos = bd.Documentos.First(Function(x) x.idDocumento = Doc.idDocumentoRef1)
            ImporteAcumulado += DocAnterior.calculoscostesvisado.First(Function(x) x.CalculoOficial).ControlDocumental
            CalculaImporteAnterior(bd, DocAnterior, ImporteAcumulado)

            If Doc.idDocumentoRef2.HasValue Then
                Dim DocAnterior2 As Documentos = bd.Documentos.First(Function(x) x.idDocumento = Doc.idDocumentoRef2)
                ImporteAcumulado += DocAnterior2.calculoscostesvisado.First(Function(x) x.CalculoOficial).ControlDocumental
            End If
        End If

    End Sub

End Class
