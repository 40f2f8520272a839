' Declares two enums nested in tipossuscripciones, numbering subscription classes and subscription
' categories from zero.
Imports Microsoft.VisualBasic

Public Class tipossuscripciones

        Enum ClasesSuscripcionesEnum
            PUBLICACIÓN_ÚNICA = 0
            PUBLICACIÓN_CONJUNTA = 1
            PUBLICACIÓN_ESPECIAL = 2
        End Enum
        Enum CategoriaSuscripcion
            NINGUNO = 0
            COLEGIADOS = 1
            TODOS = 2
        End Enum
    End Class
