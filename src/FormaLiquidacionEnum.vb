''' <summary>
''' Settlement methods, with 0 kept for an unknown method.
''' </summary>
Public Enum FormaLiquidacionEnum
    DESCONOCIDA = 0
    TALON = 1
End Enum
