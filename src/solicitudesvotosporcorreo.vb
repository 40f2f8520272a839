' Adds a factory and display properties to the mail-vote request entity. Colegiado looks up the
' member whose NIF matches the PDF signer's tax ID and caches the result, even when nothing is
' found. NombreColegiado goes through Colegiado. Numerocolegiado reads the cached field directly,
' so it returns an empty string until Colegiado has been read.
Imports System.ComponentModel.DataAnnotations
Imports tsl5
Imports tsl5.General
Imports tsl5.Extensiones

Partial Public Class solicitudesvotosporcorreo

    Public Shared Function Createsolicitudesvotosporcorreo(idSolicitud As Integer, firmaCorrecta As Boolean, estado As Integer, idUsuario As Integer, textoOCSP As String, solicitaRecogidaDocumentacionPresencial As Boolean, solicitudPresencial As Boolean) As solicitudesvotosporcorreo
        Dim solicitudesvotosporcorreo As New solicitudesvotosporcorreo() With {.idSolicitud = idSolicitud, .FirmaCorrecta = firmaCorrecta, .Estado = estado, .idUsuario = idUsuario, .TextoOCSP = textoOCSP, .SolicitaRecogidaDocumentacionPresencial = solicitaRecogidaDocumentacionPresencial, .SolicitudPresencial = solicitudPresencial}
        Return solicitudesvotosporcorreo
    End Function

    ReadOnly Property NombreColegiado() As String
        Get
            If Colegiado IsNot Nothing Then
                ' A member matched by NIF but absent from the election's participants is still
                ' shown, prefixed to mark that they have no right to vote.
                If elecciones.participanteselecciones.Any(Function(x) x.idColegiado = _Colegiado.idColegiado) Then
                    Return _Colegiado.RazonSocial
                Else
                    Return "** SIN DERECHO A VOTO ** " & _Colegiado.RazonSocial
                End If
            Else
                Return "** DESCONOCIDO **"
            End If
        End Get
    End Property


    Private _Colegiado As Colegiados
    Private _ColegiadoEstablecido As Boolean = False
    ReadOnly Property Colegiado() As Colegiados
        Get
            ' A separate flag, rather than a Nothing check, keeps a failed lookup from querying
            ' the context again.
            If Not _ColegiadoEstablecido Then
                Dim contexto As BRISATRAEntities = Me.ObtieneContexto()
                ' For example, "00123X" also matches a stored NIF of "123X".
                Dim NIFSinCeros As String = CIFFirmantePDF.TrimStart("0")
                _Colegiado = contexto.Colegiados.FirstOrDefault(Function(x) x.NIF = CIFFirmantePDF Or x.NIF = NIFSinCeros)
                _ColegiadoEstablecido = True
            End If

            Return _Colegiado
        End Get
    End Property


    ReadOnly Property Numerocolegiado() As String
        Get
            If _Colegiado IsNot Nothing Then
                Return _Colegiado.NumeroColegiado
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property DescripcionEstadoSolicitudVotoDigital() As String
        Get
            ' An enum member named A_B is shown as "A B".
            Return CType(Estado, EstadoSolicitudVotoENUM).ToString().Replace("_", " ")
        End Get
    End Property


End Class
