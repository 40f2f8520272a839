' Extends the tramites entity with read-only views for display. The main one merges attachments
' from entry registers, exit registers and internal communications into a single list of
' ArchivoAdjuntoES items, each tagged with its origin. That list is built on first read and
' cached. Callers that change the related registers must call ReiniciaArchivosAdjuntosES so the
' list is rebuilt and bound views are notified. The other members turn enum values, the first
' licence situation and the communicant list into display text.
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

Partial Public Class tramites
    Inherits EntityObject

    ''' <summary>
    ''' Cache for ArchivosAdjuntosESC; Nothing means it has not been built yet, while an empty list
    ''' stays cached as a valid result.
    ''' </summary>
    Private _ArchivosAdjuntosESC As List(Of ArchivoAdjuntoES)

    Public ReadOnly Property ArchivosAdjuntosESC As List(Of ArchivoAdjuntoES)
        Get
            Try
                'Parte de entrada
                If _ArchivosAdjuntosESC Is Nothing Then
                    _ArchivosAdjuntosESC = New List(Of ArchivoAdjuntoES)

                    For Each registroEnt As RegistroEntrada In RegistroEntrada
                        ' Version is nullable, so a null Version makes this test false and goes to
                        ' the Else branch. Above version 1, each attached file becomes one item;
                        ' otherwise the register itself is one item.
                        If registroEnt.Version > 1 Then
                            For Each archivo As archivosadjuntosre In registroEnt.archivosadjuntosre
                                Dim doc As New ArchivoAdjuntoES With
                                {
                                    .id = archivo.idArchivo,
                                    .Descripcion = archivo.Descripcion,
                                    .TipoArchivo = archivo.Tipo,
                                    .NombreArchivo = archivo.NombreArchivo,
                                    .TipoES = "ENTRADA",
                                    .Fecha = registroEnt.FechaEntrada,
                                    .Version = If(registroEnt.Version, 0),
                                    .idRegistro = registroEnt.idRegistroEntrada,
                                    .NumeroRegistro = registroEnt.NumeroRegistro 'VA AÑADIDO
                                }
                                _ArchivosAdjuntosESC.Add(doc)
                            Next
                        Else
                            ' Registers with version 1 or less, or no version, are listed only
                            ' when FechaRegistro is set. Inside this branch the If below always
                            ' picks NumeroRegistro, so a register numbered 15 gives "15.pdf".
                            If registroEnt.FechaRegistro IsNot Nothing Then   'Entradas creadas por interfaz registro o desde api
                                Dim doc As New ArchivoAdjuntoES With
                                {
                                    .id = registroEnt.idRegistroEntrada,
                                    .Descripcion = registroEnt.Contenido,
                                    .TipoArchivo = "",
                                    .NombreArchivo = If(registroEnt.FechaRegistro IsNot Nothing, registroEnt.NumeroRegistro & ".pdf", registroEnt.idRegistroEntrada.ToString & ".pdf"),
                                    .TipoES = "ENTRADA",
                                    .Fecha = registroEnt.FechaEntrada,
                                    .Version = If(registroEnt.Version, 0),
                                    .idRegistro = registroEnt.idRegistroEntrada,
                                    .NumeroRegistro = registroEnt.NumeroRegistro 'VA AÑADIDO
                               }
                                _ArchivosAdjuntosESC.Add(doc)
                            End If
                        End If
                    Next

                    ' Every exit register yields exactly one item. The name comes from
                    ' NumeroRegistro when FechaRegistro is set, otherwise from the id, e.g. id 42
                    ' gives "42.pdf". The date comes from FechaCreacion, not an entry date.
                    For Each registroSal As RegistroSalida In RegistroSalida
                        Dim doc As New ArchivoAdjuntoES With
                            {
                                .id = registroSal.idRegistroSalida,
                                .Descripcion = registroSal.Contenido,
                                .TipoArchivo = "",
                                .NombreArchivo = If(registroSal.FechaRegistro IsNot Nothing, registroSal.NumeroRegistro & ".pdf", registroSal.idRegistroSalida.ToString & ".pdf"),
                                .TipoES = "SALIDA",
                                .Fecha = registroSal.FechaCreacion,
                                .idRegistro = registroSal.idRegistroSalida,
                                .NumeroRegistro = registroSal.NumeroRegistro,
                                .Version = 0 'VA AÑADIDO
                               }
                        _ArchivosAdjuntosESC.Add(doc)
                    Next


                    ' One item per file of each internal communication. The communication id
                    ' serves as both idRegistro and NumeroRegistro text, and TipoArchivo is left
                    ' unset.
                    For Each ci As comunicacionesinternas In Me.comunicacionesinternas
                        For Each archivo As archivosadjuntosci In ci.archivosadjuntosci
                            Dim doc As New ArchivoAdjuntoES With
                                {
                                    .id = archivo.idArchivo,
                                    .Descripcion = archivo.Descripcion,
                                    .NombreArchivo = archivo.NombreArchivo,
                                    .TipoES = "COMUNICACIÓN INTERNA",
                                    .Fecha = ci.Fecha,
                                    .idRegistro = ci.idComunicacion,
                                    .NumeroRegistro = ci.idComunicacion.ToString,
                                    .Version = 0 'VA AÑADIDO
                               }
                            _ArchivosAdjuntosESC.Add(doc)
                        Next
                    Next
                End If

                Return _ArchivosAdjuntosESC

            Catch ex As Exception
                ' Rethrows with the same message, keeping the original exception as
                ' InnerException.
                Throw New Exception(ex.Message, ex)
            End Try
        End Get
    End Property

    Public Sub RefrescaCamposSoloLectura()
        ' Raises the change notification for NumeroTramite so bound views read its current value
        ' again.
        OnPropertyChanged("NumeroTramite")
    End Sub

    ''' <summary>
    ''' Dropping the cache makes the next read of ArchivosAdjuntosESC rebuild it from the current
    ''' related collections. The notification below triggers that read in bound views.
    ''' </summary>
    Public Sub ReiniciaArchivosAdjuntosES()
        _ArchivosAdjuntosESC = Nothing
        OnPropertyChanged("ArchivosAdjuntosESC")
    End Sub


    Public ReadOnly Property DescripcionEstado As String
        Get
            ' Estado is cast to EstadoTramiteEnum and the member name is used as text, so a name
            ' such as A_B is shown as "A B".
            Dim desc As String = CType(Estado, EstadoTramiteEnum).ToString
            Return desc.Replace("_", " ")
        End Get

    End Property

    Public ReadOnly Property DescripcionSituacion As String
        Get
            ' Only the first related tramitacioneslicencias is used; an empty string is returned
            ' when there is none.
            Dim situacion As tramitacioneslicencias = tramitacioneslicencias.FirstOrDefault
            If situacion IsNot Nothing Then
                Return situacion.DescripcionSituacionTramite
            Else
                Return ""
            End If
        End Get

    End Property

    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Same conversion as DescripcionEstado, applied to Tipo through TipoTramiteEnum.
            Dim desc As String = CType(Tipo, TipoTramiteEnum).ToString
            Return desc.Replace("_", " ")
        End Get

    End Property

    Public ReadOnly Property ComunicantesTMP As String
        Get
            ' Joins names with "; ", so {"A","B"} gives "A; B". ListaComunicantes must be assigned
            ' first, since String.Join rejects a null list.
            Return String.Join("; ", ListaComunicantes)
        End Get
    End Property

    ''' <summary>
    ''' Plain auto-properties that nothing here fills; ComunicantesTMP reads the first one.
    ''' </summary>
    Public Property ListaComunicantes As List(Of String)
    Public Property ListaCIFSComunicantes As List(Of String)
End Class
