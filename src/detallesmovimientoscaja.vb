Partial Class detallesmovimientoscaja
    ''' <summary>
    ''' Número de factura en la identificación
    ''' </summary>
    ''' <remarks>Si el concepto no es factura, devolverá cadena vacía</remarks>
    Public ReadOnly Property NumeroFacturaEnIdentificacion As String
        Get
            If Me.clavescaja.Codigo = "FT" Then
                ' Takes the text before the first space, e.g. "A123 pago" gives "A123"; without a
                ' space, the whole identification.
                Return Me.Identificacion.Split(" "c)(0)
            Else
                Return ""
            End If
        End Get


    End Property

End Class
