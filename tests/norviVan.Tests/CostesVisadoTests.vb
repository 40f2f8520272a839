Imports G = norviVan.CalculoCostesVisado

''' <summary>Job J7: visado costs (CalculoCostesVisado and its helpers).</summary>
Public Class CostesVisadoTests

    Private Shared Function Precio(Codigo As String, Coeficiente As Double, Importe As Double) As preciosreferencia
        Return preciosreferencia.Createpreciosreferencia(0, Codigo, Codigo, Date.Today, Coeficiente, Importe, False)
    End Function

    Private Shared Function Uso(Tipo As G.TipoTrabajoEnum, Grado As G.GradoReformaEnum, Metros As Double, Pr As preciosreferencia) As DesgloseUsoCoste
        Return New DesgloseUsoCoste With {.TipoTrabajo = Tipo, .GradoReforma = Grado, .Metros = Metros, .PrecioReferencia = Pr}
    End Function

    <Fact>
    Public Sub Formula_VariosGruposDeUsos_ModuloDeCadaGrupo_DescuentoObraOficial()
        BaseDatos.CulturaEspañola()
        Dim sg As New subgrupocostesvisado With {.Codigo = "1.1", .PrecioMinimo = 100, .CoeficienteReformaG2 = 0.5}
        Dim Datos As New DatosCalculoCostes With {.Subgrupo = sg, .CoeficienteFase1 = 0.9, .CoeficienteFase2 = 0.5, .DtoObraOficial = 10,
            .Desglose = New List(Of DesgloseUsoCoste) From {
                Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.SIN_GRADO, 80, Precio("24/1.1", 1.2, 500)),
                Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.GRADO_2_REFORMA_PARCIAL_50, 300, Precio("24/1.3", 1, 600)),
                Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.SIN_GRADO, 20, Precio("24/1.2", 0.9, 400))}}

        Dim r = G.CalculaCostesVisado(Nothing, Datos)

        ' Group 1: Se 100, module 210.07, corrector 1.14, Cf 0.5, Cap 1.28 -> 153.27.
        ' Group 2: Se 300, module 372.22, Cf 0.5, Cap 1.28, reform grade 2 x 0.5 -> 119.11.
        Assert.Equal(272.38, r.ControlDocumental, 2)
        Assert.Equal(228000, r.PEM, 2)
        Assert.Equal({210.07, 372.22, 210.07}, r.DesgloseUsos.Select(Function(x) x.Modulo).ToArray)
        Assert.Equal(-27.24, r.CosteObraOficial, 2)
        Assert.Equal(245.14, r.PrecioVisado, 2)
    End Sub

    <Theory>
    <InlineData(G.GradoReformadoEnum.PRECIO_MÍNIMO_50, 50)>
    <InlineData(G.GradoReformadoEnum.PRECIO_MÍNIMO_24, 24)>
    <InlineData(G.GradoReformadoEnum.PRECIO_MÍNIMO_12, 12)>
    Public Sub Reformado_PrecioFijo(Grado As G.GradoReformadoEnum, Esperado As Double)
        BaseDatos.CulturaEspañola()
        Dim r = G.CalculaCostesVisado(Nothing, New DatosCalculoCostes With {.Subgrupo = New subgrupocostesvisado, .GradoReformado = Grado})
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
        Dim sg As New subgrupocostesvisado With {.Codigo = "1.1", .PrecioMinimo = 150, .PrecioMinimoReforma = 90}
        Dim Datos As New DatosCalculoCostes With {.Subgrupo = sg, .CoeficienteFase2 = 0.5, .Urgente = True,
            .Desglose = New List(Of DesgloseUsoCoste) From {Uso(G.TipoTrabajoEnum.EDIFICACION, G.GradoReformaEnum.SIN_GRADO, 10, Precio("24/1.1", 1, 500))}}

        Dim r = G.CalculaCostesVisado(Nothing, Datos, New tiposdocumentosSOLDEREL)

        Assert.Equal(150, r.ControlDocumental)
        Assert.Equal(150, r.PrecioMinimo)
        Assert.Equal(20, r.CosteUrgente)
        Assert.Equal(170, r.PrecioVisado)
        Assert.Equal(170, r.PrecioVisadoMinimo)
    End Sub

End Class
