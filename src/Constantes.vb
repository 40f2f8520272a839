''' <summary>
''' Gives explicit integer codes for payment method, payment origin and application type, so
''' renumbering a member changes the value it carries.
''' </summary>
Public Enum TipoPagoEnum
    TARJETA = 0
    TRANSFERENCIA = 1
End Enum
Public Enum OrigenPagoEnum
    PAGO_GENERICO = 0
    PAGO_DOCUMENTO_VISADO = 1
    PREPAGO_REGISTRO = 2 'muestra en opciones cero vehiculos
    PAGO_CERTIFICADO_HABILITACION = 3
End Enum
Public Enum TipoAplicacionEnum
    DOCUMENTOS = 1
    SERVICIOSCOAS = 2
    OTROS = 99
End Enum
