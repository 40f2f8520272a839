' Gathers one year's amounts for a single tax identifier from three sources: issued invoices,
' received invoices and settlement detail lines. Each source is loaded once into memory, summed
' for the whole year and compared with a threshold read from the enumeration table. Only when the
' year total passes its threshold are that source's total and its four quarterly sums filled in;
' otherwise those five properties stay Nothing. Issued and received invoices share one threshold,
' while settlement lines use their own.
Imports System.Data.Entity
Namespace Contabilidad
Public Class Mod347
    ''' <summary>
    ''' Each group has a year total plus T1–T4 quarterly sums, and the five are either all set or
    ''' all Nothing.
    ''' </summary>
    Public Property FacturasEmitidas As Double?
    Public Property FacturasEmitidasT1 As Double?
    Public Property FacturasEmitidasT2 As Double?
    Public Property FacturasEmitidasT3 As Double?
    Public Property FacturasEmitidasT4 As Double?
    Public Property FacturasRecibidas As Double?
    Public Property FacturasRecibidasT1 As Double?
    Public Property FacturasRecibidasT2 As Double?
    Public Property FacturasRecibidasT3 As Double?
    Public Property FacturasRecibidasT4 As Double?
    Public Property PagosPorMediacion As Double?
    Public Property PagosPorMediacionT1 As Double?
    Public Property PagosPorMediacionT2 As Double?
    Public Property PagosPorMediacionT3 As Double?
    Public Property PagosPorMediacionT4 As Double?

    ''' <summary>
    ''' All filtering and summing after each ToList runs in memory. The method therefore needs only
    ''' three queries, plus the enumeration lookups.
    ''' </summary>
    Public Shared Function Obtiene347(ByVal bd As BRISATRAEntities, ByVal Año As Integer, ByVal CIF As String) As Mod347
        ' First throws if no enumeration row has this code, so both thresholds must exist before
        ' the method can run.
        Dim L347 = bd.Enumeraciones.First(Function(x) x.Codigo = "M347.LF").ValorNumerico1
        Dim L347PM = bd.Enumeraciones.First(Function(x) x.Codigo = "M347.LPM").ValorNumerico1
        ' These two concept ids let settlement lines of those concepts count even when their
        ' amount is zero or negative.
        Dim idHonorarios = bd.Enumeraciones.FirstOrDefault(Function(x) x.Codigo = "CLQ.HONBRU").idEnumeracion
        Dim idIVA = bd.Enumeraciones.FirstOrDefault(Function(x) x.Codigo = "CLQ.IVAHON").idEnumeracion

        ' Quarter bounds are compared inclusively at both ends; each quarter ends at the last instant
        ' of its last day, so an invoice with a time on that day still falls in it.
        Dim M_T1Ini As Date = New Date(Año, 1, 1)
        Dim M_T1Fin As Date = New Date(Año, 4, 1).AddTicks(-1)
        Dim M_T2Ini As Date = New Date(Año, 4, 1)
        Dim M_T2Fin As Date = New Date(Año, 7, 1).AddTicks(-1)
        Dim M_T3Ini As Date = New Date(Año, 7, 1)
        Dim M_T3Fin As Date = New Date(Año, 10, 1).AddTicks(-1)
        Dim M_T4Ini As Date = New Date(Año, 10, 1)
        ' Q4 ends one tick before 1 January of the next year, so it covers the whole of 31
        ' December.
        Dim M_T4Fin As Date = New Date(Año + 1, 1, 1).AddTicks(-1)

        ' Every property starts as Nothing; a group below its threshold is simply never assigned.
        Dim d As New Mod347


        'FacturasEmitidas
        Dim FactE = bd.facturasemitidas.Where(Function(x) x.NIF = CIF And x.FechaFactura.HasValue And x.FechaFactura.Value.Year = Año And x.seriesfacturas.EsPrefactura = False).ToList()

        ' Issued invoices with no date, or whose series is flagged as a pre-invoice, were already
        ' excluded from FactE. The year total is rounded to cents, half away from zero.
        Dim totalFacturasEmitidas As Double = Math.Round(FactE.Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
        ' The comparison is strict: with a threshold of 3000, a total of exactly 3000.00 leaves
        ' all five issued-invoice properties as Nothing.
        If (totalFacturasEmitidas > L347) Then
            d.FacturasEmitidas = totalFacturasEmitidas

            ' Each quarter is rounded on its own, so the four quarters may differ from the rounded
            ' total by a cent.
            d.FacturasEmitidasT1 = Math.Round(FactE.Where(Function(x) x.FechaFactura >= M_T1Ini And x.FechaFactura <= M_T1Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
            d.FacturasEmitidasT2 = Math.Round(FactE.Where(Function(x) x.FechaFactura >= M_T2Ini And x.FechaFactura <= M_T2Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
            d.FacturasEmitidasT3 = Math.Round(FactE.Where(Function(x) x.FechaFactura >= M_T3Ini And x.FechaFactura <= M_T3Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
            d.FacturasEmitidasT4 = Math.Round(FactE.Where(Function(x) x.FechaFactura >= M_T4Ini And x.FechaFactura <= M_T4Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)

        End If

        'FacturasRecibidas
        Dim FactR = bd.FacturasRecibidas.Where(Function(x) x.CIF = CIF And x.FechaFactura.Year = Año).ToList()

        ' Received invoices are matched on their CIF column, and their FechaFactura is read
        ' without a HasValue check.
        Dim totalFacturasRecibidas As Double = Math.Round(FactR.Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
        If (totalFacturasRecibidas > L347) Then
            d.FacturasRecibidas = totalFacturasRecibidas

            d.FacturasRecibidasT1 = Math.Round(FactR.Where(Function(x) x.FechaFactura >= M_T1Ini And x.FechaFactura <= M_T1Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
            d.FacturasRecibidasT2 = Math.Round(FactR.Where(Function(x) x.FechaFactura >= M_T2Ini And x.FechaFactura <= M_T2Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
            d.FacturasRecibidasT3 = Math.Round(FactR.Where(Function(x) x.FechaFactura >= M_T3Ini And x.FechaFactura <= M_T3Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
            d.FacturasRecibidasT4 = Math.Round(FactR.Where(Function(x) x.FechaFactura >= M_T4Ini And x.FechaFactura <= M_T4Fin).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)

        End If

        'Liquidaciones Pagos por mediacion
        Dim LiqMed = bd.detallesliquidaciones.Include("liquidaciones").Where(Function(x) x.liquidaciones.minutas.CIF = CIF And x.liquidaciones.FechaLiquidacion >= M_T1Ini And x.liquidaciones.FechaLiquidacion <= M_T4Fin And x.Importe.HasValue And (x.Importe.Value > 0 Or (x.idConcepto = idHonorarios Or x.idConcepto = idIVA))).ToList()

        ' LiqMed keeps lines in the year whose amount is positive, plus lines of the two concepts
        ' above with any amount. A 100 fee line and a −20 line of either of those concepts give
        ' 80, while a −20 line of another concept is left out.
        Dim totalLiqMed As Double = Math.Round(LiqMed.Sum(Function(x) x.Importe.Value), 2, MidpointRounding.AwayFromZero)
        If (totalLiqMed > L347PM) Then
            d.PagosPorMediacion = totalLiqMed

            ' Quarters here use the settlement date, not an invoice date.
            d.PagosPorMediacionT1 = Math.Round(LiqMed.Where(Function(x) x.liquidaciones.FechaLiquidacion >= M_T1Ini And x.liquidaciones.FechaLiquidacion <= M_T1Fin).Sum(Function(x) x.Importe.Value), 2, MidpointRounding.AwayFromZero)
            d.PagosPorMediacionT2 = Math.Round(LiqMed.Where(Function(x) x.liquidaciones.FechaLiquidacion >= M_T2Ini And x.liquidaciones.FechaLiquidacion <= M_T2Fin).Sum(Function(x) x.Importe.Value), 2, MidpointRounding.AwayFromZero)
            d.PagosPorMediacionT3 = Math.Round(LiqMed.Where(Function(x) x.liquidaciones.FechaLiquidacion >= M_T3Ini And x.liquidaciones.FechaLiquidacion <= M_T3Fin).Sum(Function(x) x.Importe.Value), 2, MidpointRounding.AwayFromZero)
            d.PagosPorMediacionT4 = Math.Round(LiqMed.Where(Function(x) x.liquidaciones.FechaLiquidacion >= M_T4Ini And x.liquidaciones.FechaLiquidacion <= M_T4Fin).Sum(Function(x) x.Importe.Value), 2, MidpointRounding.AwayFromZero)
        End If

        ' The result is never Nothing; callers tell "below threshold" apart from a real total by
        ' the properties being Nothing.
        Return d
    End Function

End Class
End Namespace
