Partial Public Class notificacionesaplicaciones
    'Códigos para identificar cada aplicación que dispara notificaciones
    '- en el caso de BRISATRA coincide con el código del número de versión de la aplicación Ficheros de Colegiados
    '- para el resto de aplicaciones se crean códigos independientes
    Public Enum AplicacionesEnum
        FICHEROS_COLEGIADOS = 1
    End Enum

    Public Enum TipoNotificacionApEnum
        AVISO = 1
        ''' <summary>
        ''' Brackets are needed because Error is a reserved word in Visual Basic.
        ''' </summary>
        [ERROR] = 2
    End Enum
End Class
