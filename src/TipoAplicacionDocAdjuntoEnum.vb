''' <summary>
''' Numeric codes for the kind of record an attachment belongs to.
''' </summary>
Public Enum TipoAplicacionDocAdjuntoEnum
    DOCUMENTO = 1
    ASIENTO = 2
    FACTURA_RECIBIDA = 3
End Enum
