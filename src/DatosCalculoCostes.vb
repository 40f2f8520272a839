' Holds the inputs of one cost calculation. ResultadoCalculoCostes keeps it in DatosCalculo and
' reads its TipoESS, Municipio, GradoReformado and Subgrupo values to build its detail lines.
Imports tsl5.Extensiones.StringExtensions

Public Class DatosCalculoCostes
    Public Property EsAnterior As Boolean
    Public Property Subgrupo As subgrupocostesvisado
    Public Property GradoReformado As CalculoCostesVisado.GradoReformadoEnum
    Public Property GradoComplejidad As CalculoCostesVisado.GradoComplejidadEnum
    Public Property Municipio As Municipios
    Public Property TipoESS As CalculoCostesVisado.TipoEESEnum
    Public Property DtoObraOficial As Double
    Public Property Urgente As Boolean
    Public Property Desglose As List(Of DesgloseUsoCoste)
    ''' <summary>
    ''' These four values are nullable, so an unset coefficient or fixed cost stays Nothing and can
    ''' be told apart from zero.
    ''' </summary>
    Public Property CoeficienteSE As Double?
    Public Property CoeficienteFase1 As Double?
    Public Property CoeficienteFase2 As Double?
    Public Property CosteFijo As Double?

End Class
