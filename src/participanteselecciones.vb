' Adds read-only computed values to an election participant entity: "Ver" link labels, a
' postal-vote code, and the state of the participant's mail-vote request. The state comes from
' matching the member's NIF against the election's list of requests.
' SolicitudVotoPorCorreoCorrecta and SolicitaEnvioDocumentacionADomicilio are built from that
' state and from the in-person flags. Nothing caches these values, so RefrescaExtensiones raises
' change notifications to make bound views read them again.
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class participanteselecciones
    Inherits EntityObject

    ''' <summary>
    ''' Returns "Ver" only when a receipt id exists, and an empty string otherwise, so the link text
    ''' is blank.
    ''' </summary>
    Public ReadOnly Property VerResguardoVotoPorCorreoRecibido() As String
        Get
            If idResguardoRecepcionVoto.HasValue Then Return "Ver"
            Return ""
        End Get
    End Property

    Public ReadOnly Property VerSolicitudVotoPorCorreo() As String
        Get
            If idSolicitudElectronica.HasValue Then Return "Ver"
            Return ""
        End Get
    End Property

    Public ReadOnly Property VerRespuestaOCSP As String
        Get
            If idSolicitudElectronica.HasValue Then
                Return "Ver"
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property VotoPorCorreoRecibido() As Boolean
        Get
            Return FechaHoraRecepcionSobre.HasValue
        End Get
    End Property
    Public ReadOnly Property CodigoVotoPorCorreo() As String
        Get
            ' Gives NIF/ten hash characters from offset five/member number/full name, and the
            ' result is the same for each NIF and election pair. Substring throws if the hash
            ' string is shorter than fifteen characters.
            Return Colegiados.NIF & "/" & tsl5.crypt.SHA256(Colegiados.NIF & "/" & idEleccion.ToString & "SALT_PLACEHOLDER").Substring(5, 10) & "/" & Colegiados.NumeroColegiado & "/" & Colegiados.Nombre & " " & Colegiados.Apellidos
        End Get
    End Property

    Public ReadOnly Property SolicitaVotoDigitalmente As Boolean
        Get
            Return idSolicitudElectronica.HasValue
        End Get
    End Property

    Public ReadOnly Property DescripcionEstadoSolicitudVotoDigital() As String
        Get
            ' Turns underscores into spaces, for example CORRECTO_VALIDADO_MANUALMENTE becomes
            ' "CORRECTO VALIDADO MANUALMENTE".
            Return EstadoSolicitudVotoDigital.ToString.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property EstadoSolicitudVotoDigital As EstadoSolicitudVotoENUM
        Get
            Dim Nif As String = Colegiados.NIF
            If Nif = "00000000T" Then Debug.WriteLine("aqui")
            ' Left-pads to nine characters with zeros, so an eight-character "1234567A" also
            ' matches as "01234567A".
            Dim NifSinLetras = Nif.PadLeft(9, "0"c)
            ' A validated request wins over any other request for the same NIF, even a newer one.
            Dim st As solicitudesvotosporcorreo = elecciones.solicitudesvotosporcorreo.FirstOrDefault(Function(X) (X.CIFFirmantePDF = Nif Or X.CIFFirmantePDF = NifSinLetras) And (X.Estado = EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_AUTOMATICAMENTE Or X.Estado = EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_MANUALMENTE))
            If st IsNot Nothing Then
                Return CType(st.Estado, EstadoSolicitudVotoENUM)
            End If
            ' If no request is validated, the one with the highest idSolicitud is used.
            st = elecciones.solicitudesvotosporcorreo.OrderByDescending(Function(X) X.idSolicitud).FirstOrDefault(Function(X) X.CIFFirmantePDF = Nif Or X.CIFFirmantePDF = NifSinLetras)
            If st IsNot Nothing Then
                Return CType(st.Estado, EstadoSolicitudVotoENUM)
            End If
            ' An in-person request with no electronic one counts as manually validated.
            If SolicitudVotoPresencial Then Return EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_MANUALMENTE
            Return EstadoSolicitudVotoENUM.SIN_SOLICITUD_ELECTRONICA
        End Get
    End Property

    Public ReadOnly Property SolicitudVotoPorCorreoCorrecta As Boolean
        Get
            ' Each read of EstadoSolicitudVotoDigital runs the lookup again.
            Return EstadoSolicitudVotoDigital = EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_MANUALMENTE Or EstadoSolicitudVotoDigital = EstadoSolicitudVotoENUM.CORRECTO_VALIDADO_AUTOMATICAMENTE Or SolicitudVotoPresencial
        End Get
    End Property

    Public ReadOnly Property SolicitaEnvioDocumentacionADomicilio As Boolean
        Get
            Return (SolicitaVotoDigitalmente OrElse SolicitudVotoPresencial) And Not SolicitaRecogidaDocumentacionPresencial
        End Get
    End Property

    ''' <summary>
    ''' Call this after related requests or flags change, so bound views refresh these computed
    ''' values.
    ''' </summary>
    Public Sub RefrescaExtensiones()
        OnPropertyChanged("EstadoSolicitudVotoDigital")
        OnPropertyChanged("DescripcionEstadoSolicitudVotoDigital")
        OnPropertyChanged("SolicitudVotoPorCorreoCorrecta")
        OnPropertyChanged("SolicitaEnvioDocumentacionADomicilio")
    End Sub
End Class
