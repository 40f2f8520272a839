Imports System.ComponentModel.DataAnnotations
Imports System.Web
Imports System.Web.Configuration
Imports Newtonsoft.Json
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class tramites
    Inherits EntityObject

    '------------------------------------------
    '= = NO MAPEADO EN BASE DE DATOS 
    Public Enum TipoTramiteEnum   'Sustituye campo de la tabla TIPO
        ''' <summary>
        ''' Values are explicit and not contiguous: integers 4 to 9 and 11 to 99 convert to this
        ''' type without error but match no member.
        ''' </summary>
        [INSTANCIA_GENERAL] = 0
        [QUEJAS_O_RECLAMACIONES] = 1
        [CONSULTAS_A_ARCHIVO] = 2
        [SOLICITUD_LICENCIAS] = 3
        [CERTIFICADO] = 10
        [OTROS] = 100
    End Enum
    '= = NO MAPEADO EN BASE DE DATOS 
    Public Enum EstadoTramiteEnum 'Sustituye campo de la tabla ESTADO
        [BORRADOR] = 0                              'Borrador, aún no presentado
        ''' <summary>
        ''' Numbers are spaced by group as in the note below; 8 and 9 have no member.
        ''' </summary>
        [PENDIENTE_REVISION_SOLDEREL] = 1               'Estado Inicial, Solicitud entrada desde indetornet
        [REVISADO_EN_PROCESO] = 2                   'En curso
        [PENDIENTE_REVISION_INTERESADO] = 3         'Pendiente
        [PENDIENTE_ABONO] = 4                       'Pendiente
        [FINALIZADO_SIN_ÉXITO] = 5                  ' A reguardar, Archivado. Sin exito
        [PENDIENTE_DE_CONSULTA] = 6                 ' A regularizar, Archivado, pendiente de consultar
        [PENDIENTE_DE_PLAZOS] = 7                   ' A regularizar, pendiente de plazos
        [PENDIENTE_COBRO] = 10                       ' En curso. habilitado para cobro
        [COBRADO] = 11                              ' Finalizado. Cobrado
        ''' <summary>
        ''' 100 and above is the closed group; a new open state must stay below 100 to keep that
        ''' split.
        ''' </summary>
        [CERRADO_POR_PLAZOS_CADUCADO] = 100         ' A regularizar, caducado
        [CERRADO] = 101                             ' A regularizar, cerrado. Ya no hay posibilidad de reabrir.
        [FINALIZADO] = 102                          ' PROCESO COMPLETADO = FINALIZADO Y COBRADO. FINALIZADO
        [FINALIZADO_DENEGACIÓN] = 103               ' PROCESO NO COMPLETADO. NO COBRADO. FINALIZADO.
        'NOTA #1: SE HAN REORGANIZADO LOS ESTADOS EN GRUPOS
        ' - ENTRADA: 1,2,3,4,5
        ' - REGULARIZAR: 6,7,8,9
        ' - COBRAR: 10,11
        ' - CERRARADO: 100,101,102,103

    End Enum

End Class
