' Flattens a tramite's entry records, exit records, related exit records and internal
' communications into one list of RegistroES rows, each with its attached files, and also builds a
' flat list of ArchivoAdjuntoES. RegistrosESC builds its list on the first read, caches it in
' _RegistrosESC and returns the same list on later reads. ReiniciaRegistrosESC clears that cache,
' so the next read rebuilds it from the current navigation collections. Read and viewed flags are
' worked out by checking each recipient's department against idDepartamentos. ArchivosAdjuntosES
' builds its own cache in _ArchivosAdjuntosES, separate from the one above.
Imports System.Data.Entity
Imports System.Linq
Imports PKICOAS
Imports tsl5.Extensiones.StringExtensions
Imports tsl5.Extensiones.ObjectExtensions
Imports System.Runtime.CompilerServices
Imports System.Collections.Generic
Imports Newtonsoft.Json

Partial Public Class tramites
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Cache for RegistrosESC. Nothing means the list has not been built yet, or was dropped by
    ''' ReiniciaRegistrosESC.
    ''' </summary>
    Private _RegistrosESC As List(Of tramites.RegistroES)
    ''' <summary>
    ''' Returns every entry, exit, related exit and internal communication as a RegistroES, sorted
    ''' by FechaRegistro. Attachments are already attached to each row. The list is built once per
    ''' cache lifetime, but the viewed-state pass at the end runs on every read.
    ''' </summary>
    Public ReadOnly Property RegistrosESC As List(Of tramites.RegistroES)
        Get
            ' Everything inside this block runs only when the cache is empty. Data changed
            ' afterwards is not seen until ReiniciaRegistrosESC is called.
            If _RegistrosESC Is Nothing Then
                _RegistrosESC = New List(Of tramites.RegistroES)

                ' Entry records. Each produces one row whose visibility and "seen" state depend on
                ' the user's departments.
                For Each itemRegEnt As RegistroEntrada In RegistroEntrada
                    Dim registroES As New tramites.RegistroES
                    With registroES
                        ' Unregistered entries get a placeholder built from their id. For example,
                        ' an empty NumeroRegistro with id 57 gives "( Pend.Reg. id: 57)".
                        .NumeroRegistro = If(itemRegEnt.NumeroRegistro.NothingAVacio = "",
                                         "( Pend.Reg. id: " & itemRegEnt.idRegistroEntrada.ToString & ")",
                                        itemRegEnt.NumeroRegistro)

                        .Contenido = itemRegEnt.Contenido
                        .FechaCreacion = itemRegEnt.FechaEntrada
                        .FechaRegistro = itemRegEnt.FechaRegistro
                        .idRegistro = itemRegEnt.idRegistroEntrada
                        ' True when at least one recipient's department is in idDepartamentos.
                        ' Recipients with no department are skipped rather than compared.
                        .PerteneceAlUsuario = itemRegEnt.DestinatariosRegEnt.Where(Function(x) If(x.idDepartamento Is Nothing, False, idDepartamentos.Contains(x.idDepartamento))).Any
                        ' For a row belonging to the user, this is True only when none of the
                        ' user's department recipients lacks FechaVistoDepartamento. Example: two
                        ' matching recipients with one seen gives False. For a row not belonging
                        ' to the user, Nothing is assigned.
                        .Visualizado = If(itemRegEnt.DestinatariosRegEnt.Where(Function(x) If(x.idDepartamento Is Nothing, False, idDepartamentos.Contains(x.idDepartamento))).Any,
                                          Not itemRegEnt.DestinatariosRegEnt.Where(Function(x) x.FechaVistoDepartamento Is Nothing AndAlso If(x.idDepartamento Is Nothing, False, idDepartamentos.Contains(x.idDepartamento))).Any,
                                          Nothing)

                        ' Counts over all recipients, including those without a department. Three
                        ' recipients with two seen gives "2 de 3".
                        .VistoPor = itemRegEnt.DestinatariosRegEnt.Where(Function(x) Not x.FechaVistoDepartamento Is Nothing).Count.ToString & " de " &
                            itemRegEnt.DestinatariosRegEnt.Count.ToString
                        ' Collects only the recipients that have a department, joined with a bare
                        ' comma such as "A,B". With no such recipients, the field is an empty
                        ' string.
                        Dim dst = itemRegEnt.DestinatariosRegEnt.Where(Function(x) Not x.idDepartamento Is Nothing).Select(Function(x) x.Departamentos.Nombre).ToList
                        If dst.Count > 0 Then
                            .Departamentos = String.Join(",", dst)
                        Else
                            .Departamentos = ""
                        End If


                        ' Marks the row as an entry so later code can tell the four sources apart.
                        .idTipo = RegistroES.TipoRegistroESEnum.ENTRADA

                        ' Starts empty so the attachment step below can add to it.
                        .ArchivosAdjuntos = New List(Of ArchivoAdjuntoES)
                    End With

                    'INCORPORA ARCHIVOS ADJUNTOS
                    'SOLO LOS NUEVOS ARCHIVOS ADJUNTOS CON CADA VERSIÓN
                    If itemRegEnt.Version > 1 Then
                        ' Only reached when Version is greater than 1. A Nothing Version fails
                        ' that comparison and falls to the Else branch. Here every stored file of
                        ' the entry is copied with its own id, description and name.
                        For Each itemArchivo In itemRegEnt.archivosadjuntosre
                            Dim archivoAdjuntoES As New ArchivoAdjuntoES
                            With archivoAdjuntoES
                                .id = itemArchivo.idArchivo
                                .Descripcion = itemArchivo.Descripcion
                                ' The stored Tipo is converted to the attachment-type enumeration.
                                ' The other branches write an empty string here instead.
                                .TipoArchivo = CType(itemArchivo.Tipo, tsWPF.CAS.FilesAnexos.TipoArchivoAdjuntoRegEnt)
                                .NombreArchivo = itemArchivo.NombreArchivo
                                .TipoES = "ENTRADA"
                                .Fecha = itemRegEnt.FechaEntrada
                                ' Version is known to be set in this branch, so the fallback 0
                                ' only unwraps the value.
                                .Version = If(itemRegEnt.Version, 0)
                                .idRegistro = itemRegEnt.idRegistroEntrada
                                .NumeroRegistro = itemRegEnt.NumeroRegistro
                            End With
                            registroES.ArchivosAdjuntos.Add(archivoAdjuntoES)
                        Next
                    Else
                        ' For version 1 or no version, the entry itself is represented by a single
                        ' pseudo-attachment named after its number. Entries not yet registered (no
                        ' FechaRegistro) get no attachment at all.
                        If Not itemRegEnt.FechaRegistro Is Nothing Then
                            Dim archivoAdjuntoES As New ArchivoAdjuntoES
                            With archivoAdjuntoES
                                .id = itemRegEnt.idRegistroEntrada
                                .Descripcion = itemRegEnt.Contenido
                                .TipoArchivo = ""
                                If Not itemRegEnt.FechaRegistro Is Nothing Then
                                    .NombreArchivo = itemRegEnt.NumeroRegistro & ".pdf"
                                Else
                                    .NombreArchivo = itemRegEnt.idRegistroEntrada.ToString & ".pdf"
                                End If
                                .TipoES = "ENTRADA"
                                .Fecha = itemRegEnt.FechaEntrada
                                .Version = If(itemRegEnt.Version, 0)
                                .idRegistro = itemRegEnt.idRegistroEntrada
                                .NumeroRegistro = itemRegEnt.NumeroRegistro
                            End With
                            registroES.ArchivosAdjuntos.Add(archivoAdjuntoES)
                        End If
                    End If

                    ' Rows are added in source order. Final ordering is applied after all four
                    ' sources are processed.
                    _RegistrosESC.Add(registroES)
                Next 'next regentrada

                ' Exit records. They are never marked as the user's or as viewed, VistoPor stays
                ' unset, and each gets exactly one pseudo-attachment.
                For Each itemRegSal In RegistroSalida
                    Dim registroES As New tramites.RegistroES
                    With registroES
                        .NumeroRegistro = If(itemRegSal.NumeroRegistro.NothingAVacio = "",
                                         "( Pend.Reg. id: " & itemRegSal.idRegistroSalida.ToString & ")",
                                        itemRegSal.NumeroRegistro)

                        .Contenido = itemRegSal.Contenido
                        .FechaCreacion = itemRegSal.FechaCreacion
                        .FechaRegistro = itemRegSal.FechaRegistro
                        .idRegistro = itemRegSal.idRegistroSalida
                        .PerteneceAlUsuario = False
                        .Visualizado = False
                        .idTipo = RegistroES.TipoRegistroESEnum.SALIDA


                        .ArchivosAdjuntos = New List(Of ArchivoAdjuntoES)
                        ' An exit with no assigned department shows the literal "* SIN ASIGNAR *"
                        ' instead of a name.
                        .Departamentos = If(itemRegSal.Departamentos Is Nothing, "* SIN ASIGNAR *",
                                            itemRegSal.Departamentos.Nombre)
                    End With

                    ' Unlike entries, exits always get their pseudo-attachment, whether registered
                    ' or not.
                    Dim archivoAdjuntoES As New ArchivoAdjuntoES
                    With archivoAdjuntoES
                        .id = itemRegSal.idRegistroSalida
                        .Descripcion = itemRegSal.Contenido
                        .TipoArchivo = ""
                        ' A registered exit is named after its number, such as NumeroRegistro "X"
                        ' giving "X.pdf". An unregistered one uses its id, so 42 gives "42.pdf".
                        If Not itemRegSal.FechaRegistro Is Nothing Then
                            .NombreArchivo = itemRegSal.NumeroRegistro & ".pdf"
                        Else
                            .NombreArchivo = itemRegSal.idRegistroSalida.ToString & ".pdf"
                        End If
                        .TipoES = "SALIDA"
                        ' Exits use their creation date and a fixed Version 0, because they are
                        ' not versioned here.
                        .Fecha = itemRegSal.FechaCreacion
                        .idRegistro = itemRegSal.idRegistroSalida
                        .NumeroRegistro = itemRegSal.NumeroRegistro
                        .Version = 0
                    End With
                    registroES.ArchivosAdjuntos.Add(archivoAdjuntoES)

                    _RegistrosESC.Add(registroES)
                Next 'next regsal

                'registros salida relacionados

                For Each itemRalacionado In registrossalidarelacionados
                    ' Each related link is followed to its exit record and mapped exactly like a
                    ' direct exit. Only idTipo differs. An exit that is in both RegistroSalida and
                    ' the related collection appears twice.
                    Dim itemRegSal = itemRalacionado.RegistroSalida
                    Dim registroES As New tramites.RegistroES
                    With registroES
                        .NumeroRegistro = If(itemRegSal.NumeroRegistro.NothingAVacio = "",
                                         "( Pend.Reg. id: " & itemRegSal.idRegistroSalida.ToString & ")",
                                        itemRegSal.NumeroRegistro)

                        .Contenido = itemRegSal.Contenido
                        .FechaCreacion = itemRegSal.FechaCreacion
                        .FechaRegistro = itemRegSal.FechaRegistro
                        .idRegistro = itemRegSal.idRegistroSalida
                        .PerteneceAlUsuario = False
                        .Visualizado = False
                        ' The row type marks it as related, but the attachment below still carries
                        ' TipoES "SALIDA".
                        .idTipo = RegistroES.TipoRegistroESEnum.SALIDAD_RELACIONADO


                        .ArchivosAdjuntos = New List(Of ArchivoAdjuntoES)
                        .Departamentos = If(itemRegSal.Departamentos Is Nothing, "* SIN ASIGNAR *",
                                            itemRegSal.Departamentos.Nombre)
                    End With

                    Dim archivoAdjuntoES As New ArchivoAdjuntoES
                    With archivoAdjuntoES
                        .id = itemRegSal.idRegistroSalida
                        .Descripcion = itemRegSal.Contenido
                        .TipoArchivo = ""
                        If Not itemRegSal.FechaRegistro Is Nothing Then
                            .NombreArchivo = itemRegSal.NumeroRegistro & ".pdf"
                        Else
                            .NombreArchivo = itemRegSal.idRegistroSalida.ToString & ".pdf"
                        End If
                        .TipoES = "SALIDA"
                        .Fecha = itemRegSal.FechaCreacion
                        .idRegistro = itemRegSal.idRegistroSalida
                        .NumeroRegistro = itemRegSal.NumeroRegistro

                        .Version = 0
                    End With
                    registroES.ArchivosAdjuntos.Add(archivoAdjuntoES)

                    _RegistrosESC.Add(registroES)
                Next 'next regsal relacionado



                'COMUNICACIONES INTERNAS

                For Each ci In comunicacionesinternas
                    ' Internal communications have no registry number. The id text stands in for
                    ' it, and both dates come from the single Fecha, so they never show the
                    ' pending placeholder.
                    Dim registroES As New tramites.RegistroES
                    With registroES
                        .NumeroRegistro = ci.idComunicacion.ToString
                        .Contenido = ci.Descripcion
                        .FechaCreacion = ci.Fecha
                        .FechaRegistro = ci.Fecha
                        .idRegistro = ci.idComunicacion
                        ' Uses the same ownership and viewed rules as entries, applied to the
                        ' communication's recipients.
                        .PerteneceAlUsuario = ci.destinatarioscomunicacioninterna.Where(Function(x) If(x.idDepartamento Is Nothing, False, idDepartamentos.Contains(x.idDepartamento))).Any
                        .Visualizado = If(ci.destinatarioscomunicacioninterna.Where(Function(x) If(x.idDepartamento Is Nothing, False, idDepartamentos.Contains(x.idDepartamento))).Any,
                                          Not ci.destinatarioscomunicacioninterna.Where(Function(x) x.FechaVistoDepartamento Is Nothing AndAlso If(x.idDepartamento Is Nothing, False, idDepartamentos.Contains(x.idDepartamento))).Any,
                                          Nothing)

                        ' Same "seen of total" text as for entries, counting recipients without a
                        ' department too.
                        .VistoPor = ci.destinatarioscomunicacioninterna.Where(Function(x) Not x.FechaVistoDepartamento Is Nothing).Count.ToString & " de " &
                            ci.destinatarioscomunicacioninterna.Count.ToString
                        Dim dst = ci.destinatarioscomunicacioninterna.Where(Function(x) Not x.idDepartamento Is Nothing).Select(Function(x) x.Departamentos.Nombre).ToList
                        If dst.Count > 0 Then
                            .Departamentos = String.Join(",", dst)
                        Else
                            .Departamentos = ""
                        End If
                        .idTipo = RegistroES.TipoRegistroESEnum.COMUNICACIÓN_INTERNA

                        .ArchivosAdjuntos = New List(Of ArchivoAdjuntoES)
                    End With
                    ' Every attachment of the communication is included, with no version filter,
                    ' and TipoArchivo is left unset.
                    For Each itemArchivo In ci.archivosadjuntosci
                        Dim archivoAdjuntoES As New ArchivoAdjuntoES
                        With archivoAdjuntoES
                            .id = itemArchivo.idArchivo
                            .Descripcion = itemArchivo.Descripcion
                            .NombreArchivo = itemArchivo.NombreArchivo
                            .TipoES = "COMUNICACIÓN INTERNA"
                            .Fecha = ci.Fecha
                            .idRegistro = ci.idComunicacion
                            .NumeroRegistro = ci.idComunicacion.ToString
                            .Version = 0
                        End With
                        registroES.ArchivosAdjuntos.Add(archivoAdjuntoES)
                    Next
                    _RegistrosESC.Add(registroES)
                Next
                ' Rows with no FechaRegistro sort first. OrderBy is stable, so equal dates keep
                ' the insertion order: entries, exits, related exits, then communications.
                _RegistrosESC = _RegistrosESC.OrderBy(Function(x) x.FechaRegistro).ToList
            End If
            ' Runs on every read, including cached ones. It receives the cached list itself, so
            ' changes it makes to the rows carry over to later reads.
            RegistroES.ReestableceEstadoVisualizado(_RegistrosESC)
            Return _RegistrosESC

        End Get
    End Property
    ''' <summary>
    ''' Drops the cache so the next RegistrosESC read rebuilds and re-sorts from the current entity
    ''' data. Call it after records, recipients or attachments change.
    ''' </summary>
    Public Sub ReiniciaRegistrosESC()
        _RegistrosESC = Nothing
    End Sub

    ''' <summary>
    ''' Flat attachment list built with the same rules as RegistrosESC, but only from entries and
    ''' direct exits. It leaves out related exits and internal communications, and it is not sorted:
    ''' entry files come first, then exit files.
    ''' </summary>
    Public ReadOnly Property ArchivosAdjuntosES As List(Of ArchivoAdjuntoES)
        Get
            Try
                ' Built once and then returned from the cache. Nothing in this class clears
                ' _ArchivosAdjuntosES, so later data changes are not reflected.
                If _ArchivosAdjuntosES Is Nothing Then
                    _ArchivosAdjuntosES = New List(Of ArchivoAdjuntoES)
                    For Each itemRegEnt As RegistroEntrada In RegistroEntrada

                        'INCORPORA ARCHIVOS ADJUNTOS
                        'SOLO LOS NUEVOS ARCHIVOS ADJUNTOS CON CADA VERSIÓN
                        If itemRegEnt.Version > 1 Then
                            ' Versioned entries contribute each stored file, as in RegistrosESC.
                            For Each itemArchivo In itemRegEnt.archivosadjuntosre
                                Dim archivoAdjuntoES As New ArchivoAdjuntoES
                                With archivoAdjuntoES
                                    .id = itemArchivo.idArchivo
                                    .Descripcion = itemArchivo.Descripcion
                                    .TipoArchivo = CType(itemArchivo.Tipo, tsWPF.CAS.FilesAnexos.TipoArchivoAdjuntoRegEnt)
                                    .NombreArchivo = itemArchivo.NombreArchivo
                                    .TipoES = "ENTRADA"
                                    .Fecha = itemRegEnt.FechaEntrada
                                    .Version = If(itemRegEnt.Version, 0)
                                    .idRegistro = itemRegEnt.idRegistroEntrada
                                    .NumeroRegistro = itemRegEnt.NumeroRegistro
                                End With
                                _ArchivosAdjuntosES.Add(archivoAdjuntoES)
                            Next
                        Else
                            ' Unversioned entries contribute one pseudo-attachment, and only when
                            ' registered.
                            If Not itemRegEnt.FechaRegistro Is Nothing Then
                                Dim archivoAdjuntoES As New ArchivoAdjuntoES
                                With archivoAdjuntoES
                                    .id = itemRegEnt.idRegistroEntrada
                                    .Descripcion = itemRegEnt.Contenido
                                    .TipoArchivo = ""

                                    If Not itemRegEnt.FechaRegistro Is Nothing Then
                                        .NombreArchivo = itemRegEnt.NumeroRegistro & ".pdf"
                                    Else
                                        .NombreArchivo = itemRegEnt.idRegistroEntrada.ToString & ".pdf"
                                    End If

                                    .TipoES = "ENTRADA"
                                    .Fecha = itemRegEnt.FechaEntrada
                                    .Version = If(itemRegEnt.Version, 0)
                                    .idRegistro = itemRegEnt.idRegistroEntrada
                                    .NumeroRegistro = itemRegEnt.NumeroRegistro
                                End With
                                _ArchivosAdjuntosES.Add(archivoAdjuntoES)
                            End If
                        End If

                    Next
                    ' Every exit contributes exactly one pseudo-attachment, named by number once
                    ' registered and by id before that.
                    For Each itemRegSal In RegistroSalida
                        Dim archivoAdjuntoES As New ArchivoAdjuntoES
                        With archivoAdjuntoES
                            .id = itemRegSal.idRegistroSalida
                            .Descripcion = itemRegSal.Contenido
                            .TipoArchivo = ""
                            If Not itemRegSal.FechaRegistro Is Nothing Then
                                .NombreArchivo = itemRegSal.NumeroRegistro & ".pdf"
                            Else
                                .NombreArchivo = itemRegSal.idRegistroSalida.ToString & ".pdf"
                            End If
                            .TipoES = "SALIDA"
                            .Fecha = itemRegSal.FechaCreacion
                            .idRegistro = itemRegSal.idRegistroSalida
                            .NumeroRegistro = itemRegSal.NumeroRegistro
                            .Version = 0
                        End With
                        _ArchivosAdjuntosES.Add(archivoAdjuntoES)
                    Next
                End If

                'RETURN
                Return _ArchivosAdjuntosES
            Catch ex As Exception
                ' The exception is rewrapped as a plain Exception with the same message and the
                ' original as InnerException. Callers that catch by specific type must inspect
                ' InnerException.
                Throw New Exception(ex.Message, ex)
            End Try
        End Get
    End Property

End Class
