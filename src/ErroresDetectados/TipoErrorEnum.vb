' Numbered codes, one for each kind of detected error.
Namespace ErroresDetectados
Public Enum TipoErrorEnum
    HE_DOCUMENTO_NO_ENCONTRADO_EN_BD = 1
    HE_FICHERO_FIRMADO_NO_ENCONTRADO = 2
    HE_NO_COINCIDE_HASH_FICHERO = 3
    HE_NO_COINCIDE_HASH_FICHERO_ANTERIOR = 4
    HE_NO_EXISTE_NUMEROSERIE_ANTERIOR = 5
    HE_NO_COINCIDE_NOMBRE_FICHERO_ANTERIOR = 6
    HE_FICHERO_FIRMADO_ANTERIOR_NO_ENCONTRADO = 7
    ''' <summary>
    ''' Set at 99, apart from the 1 to 7 range, for errors that fit no other code.
    ''' </summary>
    HE_DESCONOCIDO = 99
End Enum
End Namespace
