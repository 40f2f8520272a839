' Holds one row of a cost breakdown: a phase with its reform grade, work type, surface and
' computed amounts. Two read-only properties turn these values into display text that is rebuilt
' on each read.
Imports tsl5.Extensiones.StringExtensions

Public Class DesgloseUsoCoste

    Public Property GradoReforma As CalculoCostesVisado.GradoReformaEnum
    Public Property DtoRefPEM As Double?
    Public Property ImporteDtoRefPEM As Double
    Public Property TipoTrabajo As CalculoCostesVisado.TipoTrabajoEnum
    Public Property Fase As fasescostesvisado
    Public ReadOnly Property DescripcionFase As String
        Get
            ' With no phase the description is an empty string, whatever the grade.
            If Fase Is Nothing Then
                Return ""
            Else
                If GradoReforma = CalculoCostesVisado.GradoReformaEnum.SIN_GRADO Then Return Fase.Descripcion
                ' With a grade, the phase text is followed by the grade's member name in
                ' parentheses, with underscores turned into spaces before
                ' PrimeraLetraFraseMayusculas formats it.
                Return Fase.Descripcion & " (" & PrimeraLetraFraseMayusculas(GradoReforma.ToString.Replace("_", " ")) & ")"
            End If
        End Get
    End Property
    Public Property Metros As Double?
    Public Property Modulo As Double
    Public Property Se As Double
    Public Property CcMedio As Double
    Public Property PrecioReferencia As preciosreferencia
    Public Property Descripcion As String
    Public Property Superficie As Double
    Public ReadOnly Property DescripcionSuperficie As String
        Get
            ' Zero or negative surface gives an empty string. Otherwise it uses two decimals and
            ' the current culture's separators, in m3 for DEMOLICION and m2 for all other work
            ' types: 1234.5 under en-US gives "1,234.50 m2".
            If Superficie > 0 Then Return Superficie.ToString("N2") & " " & If(TipoTrabajo = CalculoCostesVisado.TipoTrabajoEnum.DEMOLICION, "m3", "m2") Else Return ""
        End Get
    End Property
    Public Property Presupuesto As Double
    Public Property Uso As usosdesglosedocumentos
    Public Property CoeficienteFaseModificado As Double?

End Class
