''' <summary>
''' Holds only nested enums, referenced as Estados.Name, that fix the integer codes for publication
''' layout, ordering, storage folders, document, file and sending states, agenda entries, access
''' modes and public-field flags.
''' </summary>
Public Class Estados
    Enum TipoPublicacionesEnum

        HTML = 0
        FICHERO = 1
        URL = 2

    End Enum

    ''' <summary>
    ''' The implicit values 0 to 8 run row by row, so row = value \ 3 and column = value Mod 3;
    ''' CENTRO_DERECHA is 5, which gives row 1, column 2.
    ''' </summary>
    Enum PosicionTituloEnum
        ARRIBA_IZQUIERDA
        ARRIBA_CENTRO
        ARRIBA_DERECHA
        CENTRO_IZQUIERDA
        CENTRO_CENTRO
        CENTRO_DERECHA
        ABAJO_IZQUIERDA
        ABAJO_CENTRO
        ABAJO_DERECHA
    End Enum

    ''' <summary>
    ''' Each value equals the count in its name, from 1 to 12.
    ''' </summary>
    Enum TamañoPublicacionesEnum
        UNOdeDOCE = 1
        DOSdeDOCE = 2
        TRESdeDOCE = 3
        CUATROdeDOCE = 4
        CINCOdeDOCE = 5
        SEISdeDOCE = 6
        SIETEdeDOCE = 7
        OCHOdeDOCE = 8
        NUEVEdeDOCE = 9
        DIEZdeDOCE = 10
        ONCEdeDOCE = 11
        DOCEdeDOCE = 12
    End Enum

    Enum AlturaPublicacionesEnum
        PEQUEÑO_25X100 = 25
        MEDIANO_50X100 = 50
        GRANDE_75X100 = 75
        MUY_GRANDE_100X100 = 100
    End Enum

    Enum FormaOrdenacionEnum
        ORDEN
        PRIORIDAD_DESCENDIENTE_FECHA_PUBLICACION_DESCENDIENTE
    End Enum

    Enum DirectorioEnum
        PDF_VISADOS
        PDF_RECIBIDOS
        FACTURAS
        NOTAS_VISADO
    End Enum

    ''' <summary>
    ''' The implicit values run 0 to 3 with the lower corners first, an order unlike
    ''' PosicionTituloEnum.
    ''' </summary>
    Enum Esquinas
        INFERIOR_IZQUIERDA
        INFERIOR_DERECHA
        SUPERIOR_IZQUIERDA
        SUPERIOR_DERECHA
    End Enum


    Enum TipoAccionSiguienteEstadoSOLDEREL
        AUTOMÁTICA = 1
        MANUAL = 2
    End Enum

    Enum TipoEstadoSOLDEREL
        ESTADO = 1
        ACCIÓN = 2
    End Enum

    ''' <summary>
    ''' No member has the value 7, so a stored 7 converts without error but matches no name.
    ''' </summary>
    Enum EstadoEnvio
        FALTA_FICHERO_ORIGINAL = 0
        PENDIENTE_ENVIO = 1
        PENDIENTE_CONFIRMACION_ENVIO = 2
        CREANDO_FICHERO_FIRMADO = 3
        CREANDO_FICHERO_ENCRIPTADO = 4
        ENVIANDO = 5
        ENVIADO = 6
        ERROR_EN_EL_ENVÍO = 8
    End Enum

    Enum TiposFicherosEnvios
        FICHERO_PARA_VISADO_O_REGISTRO = 1
        FICHERO_PARA_FIRMA_REMOTA = 2
    End Enum


    Enum TipoCompulsa
        COTEJADA = 1
        COPIA_EXACTA = 2
    End Enum

    ''' <summary>
    ''' The values are distinct powers of two, so fields combine with Or and are tested with And;
    ''' TELEFONO1 Or EMAIL is 33, and all seven together total 127, which fits in a Byte.
    ''' </summary>
    Enum CamposPublicosEnum As Byte
        TELEFONO1 = 1
        TELEFONO2 = 2
        MOVIL = 4
        FAX1 = 8
        FAX2 = 16
        EMAIL = 32
        DOMICILIO = 64
    End Enum

    Enum TipoAgenda
        CITA_COLEGIADO = 1
        RESERVADO_POR_EL_DEPARTAMENTO = 2
        DIA_FESTIVO = 3
    End Enum
    ''' <summary>
    ''' USUARIO_CONTRASEÑA is 0 and CERTIFICADO_DIGITAL is 1 implicitly, and the third member jumps
    ''' to 10.
    ''' </summary>
    Enum TiposAccesoWebSolderelEnum
        USUARIO_CONTRASEÑA
        CERTIFICADO_DIGITAL
        CONTRASEÑA_MAESTRA = 10
    End Enum
    Enum EstadosDocumento
        ANULADO = 1
        EN_PREPARACION = 2
        FALTA_ALGUNA_FIRMA = 3
        PENDIENTE_ENVIO = 4
        ENVIANDO_O_EN_COLA = 5
        ERROR_EN_ENVÍO = 6
        PENDIENTE_VISADO = 7
        CAJA = 8
        VISADO = 9
        PENDIENTE_POR_NOTA_VISADO = 10
        ERROR_FICHERO_RECIBIDO_CORRUPTO = 11
        VISADO_SIN_FICHERO_FIRMADO = 12
    End Enum

    ''' <summary>
    ''' Numeric order differs from declaration order; ENVIADO is 52, below ENCOLADO_O_ENVIANDOSE at
    ''' 61.
    ''' </summary>
    Enum EstadosFicheros
        PENDIENTE_FIRMA = 47
        FIRMADO_FALTA_ALGUNA_FIRMA = 62
        FIRMADO_PENDIENTE_CONF_ENVIO = 50
        ENCOLADO_O_ENVIANDOSE = 61
        ENVIADO = 52
    End Enum


End Class
