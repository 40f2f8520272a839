' Adds to the partial TiposDocumentos class a read-only brush that chooses a row's text colour
' from its Clase value.
Imports System.Windows.Media

Partial Public Class TiposDocumentos
    ''' <summary>
    ''' The numbers are explicit and skip from 2 to 10, so the cases below match on these stored
    ''' values.
    ''' </summary>
    Public Enum ClaseTipoDocumentoEnum As Integer
        DOCUMENTO_CON_ESTRUCTURA = 0
        COMUNICACION_ENCARGO = 1
        SOLICITUD_DE_REGISTRO = 2
        ADHESION_GUMA = 10
        CFO = 11
        ANEJO_1 = 12
    End Enum

    ''' <summary>
    ''' Builds a new brush on every read rather than reusing one.
    ''' </summary>
    Public ReadOnly Property ColorFuenteFila() As SolidColorBrush
        Get
            Select Case Me.Clase
                Case ClaseTipoDocumentoEnum.COMUNICACION_ENCARGO, ClaseTipoDocumentoEnum.SOLICITUD_DE_REGISTRO
                    Return New SolidColorBrush(Colors.Red)
                Case ClaseTipoDocumentoEnum.ADHESION_GUMA
                    Return New SolidColorBrush(Colors.Magenta)
                Case ClaseTipoDocumentoEnum.CFO, ClaseTipoDocumentoEnum.ANEJO_1
                    Return New SolidColorBrush(Colors.Blue)
                ' Falls back to black for DOCUMENTO_CON_ESTRUCTURA and for any number outside the
                ' enum.
                Case Else
                    Return New SolidColorBrush(Colors.Black)
            End Select
        End Get
    End Property

End Class
