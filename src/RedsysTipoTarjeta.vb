''' <summary>
''' Card type for Redsys payments, with 0 when none is given.
''' </summary>
Public Enum RedsysTipoTarjeta
    NO_PROPORCIONADO = 0
    CREDITO = 1
    DEBITO = 2
End Enum
