' Numeric identifiers for the application area that a detected error belongs to.
Namespace ErroresDetectados
Public Enum AplicacionErroresEnum
    HISTORICOENCADENAMIENTO = 1
End Enum
End Namespace
