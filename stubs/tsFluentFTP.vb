' Stand-in for tsFluentFTP, the maker's FTP library, which no registry serves. Written from the
' calls that norviVan's files make to it: the settings of an FTP server (Utilidades.ConfiguraFTP*).

Namespace tsFluentFTP

    ''' <summary>How the connection is secured.</summary>
    Public Enum SeguridadFTP
        Ninguno
        ImplicitoSSL
        ExplicitoSSL
        ExplicitoSoloControl
        ExplicitoControlOpcional
    End Enum

    ''' <summary>An FTP server and how to reach it.</summary>
    Public Class ServidorFTP
        Public ReadOnly Property Servidor As String
        Public ReadOnly Property Puerto As Integer
        Public ReadOnly Property Usuario As String
        Public ReadOnly Property Password As String
        Public ReadOnly Property Seguridad As SeguridadFTP
        Public ReadOnly Property Pasivo As Boolean?
        ''' <summary>Milliseconds a connection is kept.</summary>
        Public ReadOnly Property TiempoVida As Integer
        Public ReadOnly Property Reintentos As Integer

        Public Sub New(Servidor As String, Puerto As Integer, Usuario As String, Password As String, Seguridad As SeguridadFTP, Pasivo As Boolean?, TiempoVida As Integer, Reintentos As Integer)
            Me.Servidor = Servidor
            Me.Puerto = Puerto
            Me.Usuario = Usuario
            Me.Password = Password
            Me.Seguridad = Seguridad
            Me.Pasivo = Pasivo
            Me.TiempoVida = TiempoVida
            Me.Reintentos = Reintentos
        End Sub
    End Class

End Namespace
