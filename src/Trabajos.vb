' Extends the Trabajos entity with read-only text built from its related records, and with helpers
' that number expedients and documents. The display properties follow navigation properties such
' as Documentos, Municipios and the Enumeraciones lookups, and return empty text when a link is
' absent. Promotores and Arquitectos also return empty text on any exception.
' DocumentosTramitacionGUMA matches the job's documents with their ENVIO_A_GUMA records in
' gestionesdocumentos, using a context obtained through ObtieneContexto, and produces one row per
' document or per named file. ObtieneNumeroExpedienteRegistro opens its own connection, while
' ObtieneNumeroSiguienteDocumento and AnnoExpediente parse the string formats those numbers use.
Imports tsl5.Extensiones
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.Objects
Imports System.Xml.Serialization
Imports System.Linq.Expressions
Imports System.Linq.Dynamic
Imports System.ComponentModel

Partial Public Class Trabajos

    ''' <summary>
    ''' Values stored in idTipoActuacion. Only these two have names, so TipoActuacion shows any
    ''' other stored value as its number.
    ''' </summary>
    Public Enum TipoActuacionEnum As Integer
        VISADO = 1
        REGISTRO = 3
    End Enum

    ''' <summary>
    ''' Four lines separated by CR+LF: the work class, the address, the town name with any
    ''' postal-code detail, and the promoter list. The last line has no trailing break.
    ''' </summary>
    Public ReadOnly Property ResumenTrabajo As String
        Get
            ResumenTrabajo = Me.ClaseTrabajo & vbCrLf
            ResumenTrabajo &= Me.Domicilio & vbCrLf
            ResumenTrabajo &= Me.NombrePoblacion & vbCrLf
            ResumenTrabajo &= Me.Promotores
        End Get
    End Property

    ''' <summary>
    ''' Business names of the Propiedades entries of the last document in Documentos, joined with ";
    ''' ". With no documents, or if any lookup throws, the result is an empty string.
    ''' </summary>
    Public ReadOnly Property Promotores As String
        Get
            Try
                Promotores = ""
                With Me.Documentos
                    If .Count > 0 Then
                        For Each Entidad In .Last.Propiedades
                            Promotores &= Entidad.Entidades.RazonSocial & "; "
                        Next
                        ' Trim drops the final space and TrimEnd the final semicolon, so "A; B; "
                        ' becomes "A; B".
                        Promotores = Promotores.Trim().TrimEnd(";")
                    Else
                        Return ""
                    End If
                End With
            Catch ex As Exception
                Promotores = ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Joins the same way as Promotores, but over the ArqInter entries of the last document, using
    ''' their Colegiados business names.
    ''' </summary>
    Public ReadOnly Property Arquitectos As String
        Get
            Try
                Arquitectos = ""
                With Me.Documentos
                    If .Count > 0 Then
                        For Each Entidad In .Last.ArqInter
                            Arquitectos &= Entidad.Colegiados.RazonSocial & "; "
                        Next
                        Arquitectos = Arquitectos.Trim().TrimEnd(";")
                    Else
                        Return ""
                    End If
                End With
            Catch ex As Exception
                Arquitectos = ""
            End Try
        End Get
    End Property

    Public ReadOnly Property Localizacion As String
        Get
            Return (Me.TipoDomicilio & " " & Me.Domicilio).Trim()
        End Get
    End Property

    Public ReadOnly Property LocalizacionConMunicipio As String
        Get
            ' The province is appended in parentheses unless it is empty or equals SEVILLA in any
            ' letter case. VB string equality also treats Nothing as empty here. So a street "C/ X
            ' 1" in town "T" of province "P" gives "C/ X 1 T (P)".
            Return (Me.TipoDomicilio & " " & Me.Domicilio).Trim() & " " & Me.NombrePoblacion & If(Me.NombreProvincia = "" OrElse Me.NombreProvincia.ToUpper = "SEVILLA", "", " (" & Me.NombreProvincia & ")")
        End Get
    End Property
    Public ReadOnly Property LocalizacionCompleta As String
        Get
            ' The cadastral reference label is appended even when the reference itself is empty.
            Return Me.LocalizacionConMunicipio & " -- Ref. Catastral: " & Me.ReferenciaCatastral
        End Get
    End Property


    ''' <summary>
    ''' The description comes from Enumeraciones3 and is read only when idTipoDomicilio is set;
    ''' otherwise the result is empty text.
    ''' </summary>
    Public ReadOnly Property TipoDomicilio As String
        Get
            If Me.idTipoDomicilio.HasValue Then
                Return Me.Enumeraciones3.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property NombrePoblacion As String
        Get
            If Me.Municipios Is Nothing Then Return ""
            With Me.Municipios
                ' Looks for the job's postal code among the municipality's codes and uses only the
                ' first match. Its extra description is added in parentheses, so name "N" with
                ' extra "Z" gives "N (Z)". Without a match or an extra description, the plain
                ' municipality name is returned.
                If .CodigosPostales.Any(Function(x) x.CodigoPostal = Me.CodigoPostal) Then
                    Dim codpostal = .CodigosPostales.First(Function(x) x.CodigoPostal = Me.CodigoPostal)
                    If codpostal.DescripcionAdicional IsNot Nothing Then
                        Return .Nombre & " (" & codpostal.DescripcionAdicional & ")"
                    Else
                        Return .Nombre
                    End If
                Else
                    Return .Nombre
                End If
            End With

        End Get
    End Property

    ''' <summary>
    ''' Empty when the job has no municipality; otherwise the name of that municipality's province.
    ''' </summary>
    Public ReadOnly Property NombreProvincia As String
        Get
            If Me.Municipios Is Nothing Then Return ""
            With Me.Municipios
                Return .Provincias.Nombre
            End With

        End Get
    End Property



    Public ReadOnly Property TipoActuacion As String
        Get
            If Me.idTipoActuacion.HasValue Then
                ' Casting to the enum yields "VISADO" for 1 and "REGISTRO" for 3. Any other number
                ' has no name, so ToString returns its digits; for example, 2 gives "2".
                Return CType(Me.idTipoActuacion.Value, TipoActuacionEnum).ToString
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds the tramitation rows for GUMA. The list stays empty unless at least one typed
    ''' document of this job has type code "AD.GUMA". When one does, every typed document
    ''' contributes rows.
    ''' </summary>
    Public ReadOnly Property DocumentosTramitacionGUMA As List(Of DocumentoTramitacionGUMA)
        Get
            Dim listadocumentosGUMA As New List(Of DocumentoTramitacionGUMA)
            Dim tipoGestionGUMA As Integer = gestionesdocumentos.TiposGestionesENUM.ENVIO_A_GUMA

            ' Only documents that belong to this job and carry a document type id are considered.
            Dim listadocumentos = Me.Documentos.Where(Function(x) x.idTrabajo = Me.idTrabajo And x.idTipoDocumento.HasValue).ToList

            If listadocumentos.Any(Function(x) x.TiposDocumentos.Codigo = "AD.GUMA") Then

                ' One context serves every gestionesdocumentos lookup in the loop below.
                Dim contexto As BRISATRAEntities = Me.ObtieneContexto()
                For Each documento In listadocumentos
                    Try
                        If documento.TiposDocumentos.Codigo = "AD.GUMA" Then

                            If documento.FicherosDelDocumento IsNot Nothing Then

                                ' An AD.GUMA document yields one row per attached file with a
                                ' non-blank name, so a document with three such files gives three
                                ' rows.
                                For Each fichdoc In documento.FicherosDelDocumento.Where(Function(x) x.NombreFichero IsNot Nothing AndAlso x.NombreFichero.Trim <> "")
                                    Try
                                        Dim nuevo As New DocumentoTramitacionGUMA
                                        With nuevo
                                            Dim gestdoc As gestionesdocumentos
                                            ' The matching record is found by structure id when
                                            ' the file has one above zero, and otherwise by
                                            ' section (Apartado). A file with neither gets no
                                            ' record, and so no tramitation date or file names.
                                            If fichdoc.idEstructura > 0 Then
                                                gestdoc = contexto.gestionesdocumentos.FirstOrDefault(Function(x) x.idDocumento = documento.idDocumento And
                                                x.TipoGestion = tipoGestionGUMA And x.idEstructura = fichdoc.idEstructura)
                                            Else
                                                If fichdoc.Apartado IsNot Nothing Then
                                                    gestdoc = contexto.gestionesdocumentos.FirstOrDefault(Function(x) x.idDocumento = documento.idDocumento And x.TipoGestion = tipoGestionGUMA And x.Apartado = fichdoc.Apartado)
                                                Else
                                                    gestdoc = Nothing
                                                End If
                                            End If

                                            .GestionDocumento = gestdoc
                                            .Apartado = fichdoc.Apartado
                                            .DescripcionDocumento = fichdoc.Descripcion

                                            If Not gestdoc Is Nothing Then
                                                .FechaTramitacion = gestdoc.FechaRealizacion
                                                ' idFicheroAcredito pairs with Ficheros1 and
                                                ' idFichero with Ficheros. When an id is missing,
                                                ' that name is left empty.
                                                .FicheroAcredito = If(gestdoc.idFicheroAcredito.HasValue, gestdoc.Ficheros1.NombreFichero, "")
                                                .FicheroJustificante = If(gestdoc.idFichero.HasValue, gestdoc.Ficheros.NombreFichero, "")
                                            End If

                                            .idDocumento = documento.idDocumento
                                            .idEstructura = fichdoc.idEstructura
                                            .NRL = documento.NRL
                                            .NumeroExpedienteDocumento = documento.NumeroExpedienteDocumento
                                            .FechaVisado = documento.FechaVisado
                                            .FechaEstado = documento.FechaEstado
                                            .Estado = documento.Estado
                                            .idEstado = documento.idEstado
                                            .RequiereGestionGUMA = documento.TiposDocumentos.RequiereGestionGMU

                                            ' Rows for AD.GUMA files are marked ROJO unless the
                                            ' document is in state 9 or 12. In those two states
                                            ' ColorEstado is left unset; it is never VERDE.
                                            Dim esentregadodeshogar = (documento.idEstado = 9)
                                            Dim esretirado = (documento.idEstado = 12)
                                            If esentregadodeshogar OrElse esretirado Then
                                            Else
                                                'ROJO
                                                .ColorEstado = "ROJO"
                                            End If
                                        End With
                                        listadocumentosGUMA.Add(nuevo)

                                    Catch ex2 As Exception
                                        ' Rethrown inside a new exception with the same message,
                                        ' keeping the original as the inner exception.
                                        Throw New Exception(ex2.Message, ex2)
                                    End Try
                                Next
                            End If
                        Else
                            ' Any other document type gives a single row: no section, structure 0,
                            ' the type's description as its text, and the document's first
                            ' ENVIO_A_GUMA record, if there is one.
                            Dim nuev As New DocumentoTramitacionGUMA
                            With nuev
                                Dim definitiva = contexto.gestionesdocumentos.FirstOrDefault(Function(x) x.idDocumento = documento.idDocumento And x.TipoGestion = tipoGestionGUMA)
                                .GestionDocumento = definitiva
                                If Not definitiva Is Nothing Then
                                    .FechaTramitacion = definitiva.FechaRealizacion
                                    .FicheroAcredito = If(definitiva.idFicheroAcredito.HasValue, definitiva.Ficheros1.NombreFichero, "")
                                    .FicheroJustificante = If(definitiva.idFichero.HasValue, definitiva.Ficheros.NombreFichero, "")
                                End If

                                .Apartado = ""
                                .DescripcionDocumento = documento.TiposDocumentos.Descripcion

                                .idDocumento = documento.idDocumento
                                .idEstructura = 0
                                .NRL = documento.NRL
                                .NumeroExpedienteDocumento = documento.NumeroExpedienteDocumento
                                .FechaVisado = documento.FechaVisado
                                .FechaEstado = documento.FechaEstado
                                .Estado = documento.Estado
                                .idEstado = documento.idEstado
                                .RequiereGestionGUMA = documento.TiposDocumentos.RequiereGestionGMU

                                Dim esentregadodeshogar = (documento.idEstado = 9)
                                Dim esretirado = (documento.idEstado = 12)
                                ' In states 9 and 12 the row is VERDE only when the type does not
                                ' require GUMA handling; if it does, the colour is left unset.
                                ' Every other state gives ROJO.
                                If esentregadodeshogar OrElse esretirado Then
                                    'VERDE
                                    If Not .RequiereGestionGUMA Then
                                        .ColorEstado = "VERDE"
                                    End If
                                Else
                                    'ROJO
                                    .ColorEstado = "ROJO"
                                End If
                            End With
                            listadocumentosGUMA.Add(nuev)
                        End If
                    Catch ex As Exception
                        Throw New Exception(ex.Message, ex)
                    End Try
                Next
            End If

            ' Empty when no AD.GUMA document exists.
            Return listadocumentosGUMA
        End Get
    End Property

    ''' <summary>
    ''' Description of the linked Enumeraciones1 entry, or empty when none is linked. TipoAprobacion
    ''' and PresentadoPara do the same with Enumeraciones2 and Enumeraciones4.
    ''' </summary>
    Public ReadOnly Property AcuerdoDe As String
        Get
            If Me.Enumeraciones1 IsNot Nothing Then Return Me.Enumeraciones1.Descripcion
            Return ""
        End Get
    End Property

    Public ReadOnly Property TipoAprobacion As String
        Get
            If Me.Enumeraciones2 IsNot Nothing Then Return Me.Enumeraciones2.Descripcion
            Return ""
        End Get
    End Property

    Public ReadOnly Property PresentadoPara As String
        Get
            If Me.Enumeraciones4 IsNot Nothing Then Return Me.Enumeraciones4.Descripcion
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Returns the next record expedient number in the form "R", then the two-digit year, then "/",
    ''' then five digits. It is based on the highest existing REGISTRO number that carries the
    ''' current year's prefix.
    ''' </summary>
    Public Shared Function ObtieneNumeroExpedienteRegistro() As String
        Dim resuelto As String
        Using contexto As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
        ' Year Mod 100 is not zero-padded, so the prefix has a single digit for years ending in 00
        ' to 09.
        Dim inicioregistro = String.Concat("R", Today.Year Mod 100, "/")
        ' Ordering is by string, which matches numeric order as long as the counters share the
        ' five-digit padding.
        Dim registroactual = contexto.Trabajos.Where(Function(x) x.NumeroExpediente IsNot Nothing AndAlso x.idTipoActuacion = TipoActuacionEnum.REGISTRO AndAlso x.NumeroExpediente.StartsWith(inicioregistro)).OrderByDescending(Function(x) x.NumeroExpediente).FirstOrDefault
        If registroactual Is Nothing Then
            resuelto = String.Concat(inicioregistro, "00001")
        Else
            ' The part after "/" is parsed and incremented, so "R24/00041" gives "R24/00042". When
            ' no number matches, the counter starts at 00001.
            resuelto = String.Concat(inicioregistro, (CInt(registroactual.NumeroExpediente.Split("/")(1)) + 1).ToString.PadLeft(5, "0"))
        End If
        End Using

        Return resuelto
    End Function

    ''' <summary>
    ''' Returns the next document number for this job: the expedient number, "-", and a three-digit
    ''' counter one above the highest existing document number, compared as strings. It is "-001"
    ''' when none exists, and a highest number of "X-007" gives NumeroExpediente &amp; "-008".
    ''' </summary>
    Public Function ObtieneNumeroSiguienteDocumento() As String

        Dim documentoactual = Me.Documentos.Where(Function(x) x.NumeroExpedienteDocumento IsNot Nothing).OrderByDescending(Function(x) x.NumeroExpedienteDocumento).FirstOrDefault
        If documentoactual Is Nothing Then
            ObtieneNumeroSiguienteDocumento = Me.NumeroExpediente & "-001"
        Else
            ' Only the piece after the first "-" is parsed, so that piece must be numeric.
            ObtieneNumeroSiguienteDocumento = Me.NumeroExpediente & "-" & (CInt(documentoactual.NumeroExpedienteDocumento.Split("-")(1)) + 1).ToString.PadLeft(3, "0")
        End If

    End Function

    ''' <summary>
    ''' Year of the expedient. With no expedient number, or with an NTL and a creation date, the
    ''' creation year is used, or 0 when there is no creation date.
    ''' </summary>
    Public ReadOnly Property AnnoExpediente As Integer
        Get
            If Me.NumeroExpediente.NothingAVacio = "" OrElse (Me.NTL.NothingAVacio <> "" AndAlso FechaCreacion.HasValue) Then
                If FechaCreacion.HasValue Then
                    Return Me.FechaCreacion.Value.Year
                Else
                    Return 0
                End If
            Else
                ' Expedient numbers starting with "A" are dated 1980.
                If (Me.NumeroExpediente.StartsWith("A")) Then
                    Return 1980
                Else
                    ' Otherwise the part before "/", with "R" removed, is read as a two-digit
                    ' year: above 80 means 19xx, and anything else means 20xx. So "R05/00012"
                    ' gives 2005 and "95/00003" gives 1995.
                    Dim Valor = CInt(Me.NumeroExpediente.Split("/")(0).Replace("R", ""))
                    If Valor > 80 Then
                        Return 1900 + Valor
                    Else
                        Return 2000 + Valor
                    End If
                End If
            End If
        End Get
    End Property
End Class
