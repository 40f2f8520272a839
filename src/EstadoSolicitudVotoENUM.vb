''' <summary>
''' Voting request states: 0 means no electronic request, and codes from 10 upward mark rejected or
''' duplicate requests.
''' </summary>
Public Enum EstadoSolicitudVotoENUM
    SIN_SOLICITUD_ELECTRONICA = 0
    CORRECTO_VALIDADO_AUTOMATICAMENTE = 1
    PENDIENTE_VALIDACION_MANUAL = 2
    CORRECTO_VALIDADO_MANUALMENTE = 3
    NO_CORRECTO = 10
    NO_CORRECTO_COLEGIADO_DESCONOCIDO = 11
    SOLICITUD_DUPLICADA = 12
End Enum
