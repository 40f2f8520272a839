' Notification entity extended with its type and state codes, a way to record a procedure's state
' change, and display texts. GeneraNotificacionTramite opens its own context, finds the procedure,
' and either reuses a pending notification or creates one. It then replaces that notification's
' recipients with one per communicant and saves once. The display properties instead query the
' context returned by ObtieneContexto, using idAplicacion as a document or procedure id depending
' on Tipo.
Imports tsl5.Extensiones

Partial Public Class notificaciones
    ''' <summary>
    ''' Stored in Tipo. For the two document types idAplicacion holds a document id, and for
    ''' CAMBIO_ESTADO_TRAMITE it holds a procedure id.
    ''' </summary>
    Public Enum TipoNotificacionEnum
        CAMBIO_ESTADO_DOCUMENTO_VISADO = 1
        CAMBIO_ESTADO_DOCUMENTO_REGISTRO = 2
        CAMBIO_ESTADO_TRAMITE = 3
        OTROS = 99
    End Enum

    Public Enum EstadoNotificacionEnum
        SIN_ESTADO = 0
        'DOCUMENTOS
        DOCUMENTO_ANULADO = 1
        DOCUMENTO_PENDIENTE_VISADO = 7
        ''' <summary>
        ''' Unnumbered members continue from the previous value, so these are 8, 9 and 10; inserting
        ''' a member here shifts the codes already stored in EstadoNuevo.
        ''' </summary>
        DOCUMENTO_EN_CAJA
        DOCUMENTO_VISADO_O_REGISTRADO
        DOCUMENTO_PENDIENTE_POR_NOTA_VISADO
        'TRAMITES
        TRÁMITE_PENDIENTE_REVISIÓN_SOLDEREL = 101
        ''' <summary>
        ''' Values run on from 101, so these become 102 through 111 in order; adding or reordering
        ''' members changes stored codes.
        ''' </summary>
        TRÁMITE_PENDIENTE_REVISIÓN_INTERESADO
        TRÁMITE_CERRADO_POR_PLAZOS_CADUCADO
        TRÁMITE_CERRADO
        TRÁMITE_PENDIENTE_ABONO
        TRÁMITE_FINALIZADO_SIN_ÉXITO
        TRÁMITE_PENDIENTE_DE_CONSULTA
        TRÁMITE_FINALIZADO
        TRÁMITE_FINALIZADO_DENEGACIÓN
        TRÁMITE_PENDIENTE_DE_PLAZOS
        TRÁMITE_REVISADO_EN_PROCESO
    End Enum

    ''' <summary>
    ''' Returns how many communicants were skipped for having an empty identity document. If the
    ''' procedure id is not found it returns 0 and saves nothing.
    ''' </summary>
    Public Shared Function GeneraNotificacionTramite(ByVal idTramite As Integer, ByVal NuevoEstado As Integer) As Integer
        Try
            ' The method uses its own context, disposed on leaving the Using block, so its changes
            ' are independent of any caller's context.
            Using NuevaConexion As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
            Dim ElTramite = NuevaConexion.tramites.FirstOrDefault(Function(x) x.idTramite = idTramite)
            Dim contadorsinnotificar As Integer = 0
            If ElTramite IsNot Nothing Then
                ' A procedure notification is reused while any of its recipients has not yet viewed
                ' it; once all have, a new one is created.
                Dim LaNotificacion = NuevaConexion.notificaciones.
                                    FirstOrDefault(Function(x) x.idAplicacion = ElTramite.idTramite _
                                                               AndAlso x.Tipo = notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE _
                                                               AndAlso
                                                               x.destinatariosnotificaciones.Any(Function(y) Not y.FechaVisualizacion.HasValue))
                If LaNotificacion Is Nothing Then 'si no existe la notificación de este estado la creamos
                    LaNotificacion = New notificaciones
                    NuevaConexion.notificaciones.AddObject(LaNotificacion)
                Else
                    'borramos los destinatarios existentes
                    For i As Integer = LaNotificacion.destinatariosnotificaciones.Count - 1 To 0 Step -1
                        NuevaConexion.DeleteObject(LaNotificacion.destinatariosnotificaciones(i))
                    Next
                End If

                With LaNotificacion
                    .idAplicacion = ElTramite.idTramite
                    .Tipo = notificaciones.TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE
                    ' The creation date is reset even when an existing notification is reused, so
                    ' a reused notification looks new.
                    .FechaCreacion = Now
                    .Descripcion = ""
                    ' Only the listed procedure states have a notification state. Any other value
                    ' throws before SaveChanges, so neither the new notification nor the recipient
                    ' deletions are persisted.
                    Select Case CType(NuevoEstado, tramites.EstadoTramiteEnum)
                        Case tramites.EstadoTramiteEnum.CERRADO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_CERRADO
                        Case tramites.EstadoTramiteEnum.CERRADO_POR_PLAZOS_CADUCADO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_CERRADO_POR_PLAZOS_CADUCADO
                        Case tramites.EstadoTramiteEnum.PENDIENTE_REVISION_SOLDEREL
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_PENDIENTE_REVISIÓN_SOLDEREL
                        Case tramites.EstadoTramiteEnum.PENDIENTE_REVISION_INTERESADO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_PENDIENTE_REVISIÓN_INTERESADO
                        Case tramites.EstadoTramiteEnum.FINALIZADO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_FINALIZADO
                        Case tramites.EstadoTramiteEnum.FINALIZADO_DENEGACIÓN
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_FINALIZADO_DENEGACIÓN
                        Case tramites.EstadoTramiteEnum.FINALIZADO_SIN_ÉXITO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_FINALIZADO_SIN_ÉXITO
                        Case tramites.EstadoTramiteEnum.PENDIENTE_ABONO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_PENDIENTE_ABONO
                        Case tramites.EstadoTramiteEnum.PENDIENTE_DE_CONSULTA
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_PENDIENTE_DE_CONSULTA
                        Case tramites.EstadoTramiteEnum.REVISADO_EN_PROCESO
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_REVISADO_EN_PROCESO
                        Case tramites.EstadoTramiteEnum.PENDIENTE_DE_PLAZOS
                            .EstadoNuevo = notificaciones.EstadoNotificacionEnum.TRÁMITE_PENDIENTE_DE_PLAZOS
                        Case Else
                            Throw New Exception("Estado del trámite no esperado " & CType(NuevoEstado, tramites.EstadoTramiteEnum).ToString)
                    End Select
                End With

                ElTramite.RellenaComunicantes(NuevaConexion)
                For Each cc As String In ElTramite.ListaCIFSComunicantes
                    ' Empty entries get no recipient and are counted instead. The list is not
                    ' deduplicated, so a repeated document gets one recipient per occurrence.
                    If cc.NothingAVacio() <> "" Then
                        ' The recipient is never added to a set directly; assigning its
                        ' notificaciones navigation ties it to LaNotificacion, and that link is
                        ' how it reaches SaveChanges.
                        Dim nd As New destinatariosnotificaciones With {
                            .notificaciones = LaNotificacion,
                            .DocumentoIdentidad = cc
                        }
                    Else
                        contadorsinnotificar += 1
                    End If
                Next
                ' A single save commits the new or reused notification, the deleted recipients and
                ' the new ones together.
                NuevaConexion.SaveChanges()
            End If
            ' For example, three communicants with one empty entry give two recipients and a
            ' return value of 1.
            Return contadorsinnotificar
            End Using
        Catch ex As Exception
            ' The message is kept and the original exception becomes the inner exception.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds a multi-line text from the record that idAplicacion points to, chosen by Tipo; any
    ''' unexpected failure yields "** ERROR **" instead of throwing.
    ''' </summary>
    Public ReadOnly Property DescripcionExtendida() As String
        Get
            Try
                Dim salida As String = ""
                Select Case CType(Me.Tipo, TipoNotificacionEnum)
                    Case TipoNotificacionEnum.CAMBIO_ESTADO_DOCUMENTO_VISADO, TipoNotificacionEnum.CAMBIO_ESTADO_DOCUMENTO_REGISTRO
                        Dim ElDocumento = CType(Me.ObtieneContexto, BRISATRAEntities).Documentos.FirstOrDefault(Function(x) x.idDocumento = Me.idAplicacion)
                        If ElDocumento IsNot Nothing Then
                            salida &= "Nº Doc.: " & ElDocumento.NumeroExpedienteDocumento & vbNewLine
                            salida &= ElDocumento.Trabajos.DescripcionTrabajo & vbNewLine
                            ' If municipality or province data is missing, the lines already
                            ' appended are kept and only the rest is dropped. For example, the
                            ' address line may remain while the municipality line is lost.
                            Try
                                salida &= ElDocumento.Trabajos.TipoDomicilio & " " & ElDocumento.Trabajos.Domicilio & vbNewLine
                                Dim mun = ElDocumento.Trabajos.Municipios.Nombre
                                Dim pro = ElDocumento.Trabajos.Municipios.Provincias.Nombre
                                ' The province is added in parentheses only when its name differs
                                ' from the municipality's. A municipality and province with the
                                ' same name therefore show that name once.
                                salida &= ElDocumento.Trabajos.Municipios.Nombre _
                                                & If(pro = mun, "", " (" & ElDocumento.Trabajos.Municipios.Provincias.Nombre & ")") & vbNewLine
                            Catch
                                'Evitar errores de falta de municipio, dato no obligatorio
                            End Try
                        Else
                            salida = "** DOCUMENTO NO ENCONTRADO **"
                        End If
                    Case TipoNotificacionEnum.CAMBIO_ESTADO_TRAMITE
                        Dim ElTramite = CType(Me.ObtieneContexto, BRISATRAEntities).tramites.FirstOrDefault(Function(x) x.idTramite = Me.idAplicacion)
                        If ElTramite IsNot Nothing Then
                            salida = ElTramite.Descripcion
                            ' Only the first RegistroSalida entry's content is appended, after a
                            ' space.
                            If ElTramite.RegistroSalida.Any Then
                                salida &= " " & ElTramite.RegistroSalida.First.Contenido
                            End If
                        Else
                            salida = "** TRÁMITE NO ENCONTRADO **"
                        End If
                    Case Else
                        ' GeneraNotificacionTramite stores an empty Descripcion, so procedure
                        ' notifications take their text from the procedure instead.
                        salida = Descripcion
                End Select

                Return salida
            Catch ex As Exception
                Return "** ERROR **"
            End Try
        End Get
    End Property

    Public ReadOnly Property DescripcionEstado() As String
        Get
            ' Otherwise the enum name is shown with underscores as spaces, e.g.
            ' TRÁMITE_PENDIENTE_ABONO gives "TRÁMITE PENDIENTE ABONO". A code with no matching
            ' member shows as its number.
            If Me.EstadoNuevo = EstadoNotificacionEnum.SIN_ESTADO Then Return ""
            Return CType(Me.EstadoNuevo, EstadoNotificacionEnum).ToString.Replace("_", " ")
        End Get
    End Property
    Public ReadOnly Property DescripcionTipo() As String
        Get
            ' Unlike DescripcionEstado there is no empty case, e.g. CAMBIO_ESTADO_TRAMITE gives
            ' "CAMBIO ESTADO TRAMITE".
            Return CType(Me.Tipo, TipoNotificacionEnum).ToString.Replace("_", " ")
        End Get
    End Property
End Class
