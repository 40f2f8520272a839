' Works out a member's invoice figures for one document. Every figure is recomputed on each read
' from Documento.facturasemitidas and rounded to two decimals away from zero.
Imports tsl5.Extensiones

Public Class DocumentoColegiado

    Property Documento As Documentos
    Property Colegiado As Colegiados

    Public Sub New(Doc As Documentos, Col As Colegiados)
        Me.Documento = Doc
        Me.Colegiado = Col
    End Sub

    Public ReadOnly Property TotalPendiente As Double
        Get
            ' Takes the pending amount of the invoices whose NIF equals the member's own.
            Dim Res = Math.Round(Documento.facturasemitidas.Where(Function(x) x.NIF = Colegiado.NIF).Sum(Function(x) x.ImportePendiente), 2, MidpointRounding.AwayFromZero)
            ' Collects the NIFs of associated companies that have no Baja value.
            Dim lstID = Colegiado.Asociados.Where(Function(x) Not x.Sociedades.Baja.HasValue).Select(Function(x) x.Sociedades.NIF).ToList
            If lstID.Count > 0 Then
                ' The company part is rounded on its own before it is added, so the two roundings
                ' apply separately.
                Res += Math.Round(Documento.facturasemitidas.Where(Function(x) lstID.Contains(x.NIF)).Sum(Function(x) x.ImportePendiente), 2, MidpointRounding.AwayFromZero)
            End If
            Return Res
        End Get
    End Property
    Public ReadOnly Property TotalFacturas As Double
        Get
            Return Math.Round(Documento.facturasemitidas.Where(Function(x) x.NIF = Colegiado.NIF).Sum(Function(x) x.TotalFactura), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    Public ReadOnly Property PorcentajeFacturacion As Double
        Get
            ' TotalFacturas counts only the member's own invoices, while TotalPendiente also
            ' counts companies, so the result can pass 100; pending 50 over 200 gives 25. When the
            ' total is zero, the Double division gives Infinity or NaN.
            Return Math.Round(TotalPendiente * 100 / TotalFacturas, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
End Class
