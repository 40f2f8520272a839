' Holds the outcome of a cost calculation and builds the label and value lines that describe it.
' Detalles and Precios are rebuilt on every read from the stored amounts and from DatosCalculo.
' DatosCalculo must therefore be set before either is read, and DesgloseUsos must hold at least
' one row before Precios is read. All amounts are formatted with the current culture's currency
' format.
Imports tsl5.Extensiones.StringExtensions

Public Class ResultadoCalculoCostes
    Public Property CLocalizacion As Double
    Public Property CoeficienteActualizacion As Double
    Public Property DesgloseUsos As List(Of DesgloseUsoCoste)
    Public Property ControlDocumental As Double
    Public Property PrecioVisado As Double
    Public Property PrecioMinimo As Double
    Public Property PrecioVisadoMinimo As Double
    Public Property PrecioEstudio As Double
    Public Property CosteObraOficial As Double
    Public Property CosteUrgente As Double
    Public Property Modulo As String
    Public Property Se As String
    Public Property CoeficienteFase As String
    Public Property CoeficienteCorrector As String
    Public Property DatosCalculo As DatosCalculoCostes
    Public Property PEM As Double
    Public ReadOnly Property Detalles As List(Of ConceptoCalculo)
        Get
            Dim l As New List(Of ConceptoCalculo)
            ' AndAlso stops at an empty DescripcionFases, so Subgrupo and its group are only
            ' dereferenced when there is phase text. They must be set in that case. Group code "4"
            ' never gets a phases line.
            If NothingAVacio(DescripcionFases) <> "" AndAlso DatosCalculo.Subgrupo.gruposcostesvisado.Codigo <> "4" Then
                Dim c As New ConceptoCalculo
                c.Descripcion = "Fase(s):"
                c.Valor = DescripcionFases
                l.Add(c)
            End If
            ' A TipoESS of zero adds no line. Any other member is shown by its name, with
            ' underscores as spaces, lowercased before formatting.
            If DatosCalculo.TipoESS <> 0 Then
                Dim c2 As New ConceptoCalculo
                c2.Descripcion = "Incluye:"
                c2.Valor = PrimeraLetraFraseMayusculasSinArticulos(DatosCalculo.TipoESS.ToString.Replace("_", " ").ToLower)
                l.Add(c2)
            End If
            If DatosCalculo.Municipio IsNot Nothing Then
                Dim c3 As New ConceptoCalculo
                c3.Descripcion = "Localización:"
                c3.Valor = PrimeraLetraFraseMayusculasSinArticulos(DatosCalculo.Municipio.Nombre.ToLower)
                l.Add(c3)
            End If
            ' Every grade except NO_ES_REFORMADO adds a line built the same way from the member
            ' name.
            If DatosCalculo.GradoReformado <> CalculoCostesVisado.GradoReformadoEnum.NO_ES_REFORMADO Then
                Dim c4 As New ConceptoCalculo
                c4.Descripcion = "Reformado del Proyecto:"
                c4.Valor = PrimeraLetraFraseMayusculasSinArticulos(DatosCalculo.GradoReformado.ToString.Replace("_", " ").ToLower)
                l.Add(c4)
            End If
            Return l
        End Get
    End Property

    Public ReadOnly Property ImporteTotal As String
        Get
            ' The total is PrecioVisado plus PrecioEstudio. For example, 120 plus 30 gives 150 in
            ' currency format.
            Return (PrecioVisado + PrecioEstudio).ToString("c2")
        End Get
    End Property
    Public ReadOnly Property Precios As List(Of ConceptoCalculo)
        Get
            Dim l As New List(Of ConceptoCalculo)
            ' Only the first row decides whether the accumulated line appears. First throws if
            ' DesgloseUsos is empty.
            If DesgloseUsos.First.Fase IsNot Nothing Then
                Dim c As New ConceptoCalculo
                c.Descripcion = "Importe Acumulado:"
                ' The accumulated amount takes the urgent and official-work amounts back out of
                ' PrecioVisado: 500 minus 40 minus 60 gives 400.
                c.Valor = (PrecioVisado - CosteObraOficial - CosteUrgente).ToString("c2")
                l.Add(c)
            End If
            ' Zero amounts are left out of the list, as is the official-work amount below.
            If CosteUrgente <> 0 Then
                Dim c As New ConceptoCalculo
                c.Descripcion = "Servicio de Visado Urgente:"
                c.Valor = CosteUrgente.ToString("c2")
                l.Add(c)
            End If
            If CosteObraOficial <> 0 Then
                Dim c As New ConceptoCalculo
                c.Descripcion = "Reducción por Obra Oficial:"
                c.Valor = CosteObraOficial.ToString("c2")
                l.Add(c)
            End If
            ' This reuses the TipoESS test from Detalles, so the study price is listed exactly
            ' when the "Incluye:" detail line is.
            If DatosCalculo.TipoESS <> 0 Then
                Dim c As New ConceptoCalculo
                c.Descripcion = PrimeraLetraFraseMayusculas(DatosCalculo.TipoESS.ToString.Replace("_", " ").ToLower) & ":"
                c.Valor = PrecioEstudio.ToString("c2")
                l.Add(c)
            End If
            Return l
        End Get
    End Property

    Public Property DescripcionFases As String
    ''' <summary>
    ''' This starts as an empty list, so callers can add to it without creating it first.
    ''' </summary>
    Public Property DesglosePrecios As New List(Of DesgloseFase)
    Public Property Cantidad As Double
End Class
''' <summary>
''' One label and value pair from Detalles or Precios, where Valor is already formatted text.
''' </summary>
Public Class ConceptoCalculo
    Public Property Descripcion As String
    Public Property Valor As String
End Class
''' <summary>
''' Each figure is nullable, so a phase row can hold Nothing in any column instead of zero.
''' </summary>
Public Class DesgloseFase
    Public Property Descripcion As String
    Public Property Modulo As Double?
    Public Property CcMedio As Double?
    Public Property Cf As Double?
    Public Property Cl As Double?
    Public Property Se As Double?
    Public Property Cap As Double?
    Public Property Precio As Double?
End Class
