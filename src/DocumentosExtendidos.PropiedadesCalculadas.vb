' Adds display values to DocumentosExtendidos, derived from its stored fields: joined name lists,
' state labels, sort ranks, document-type descriptions and the pending amount. A constructor
' copies fields from a Documentos entity and its related Trabajos, Municipios, Personas, notes and
' files. Some getters cache their result in backing fields, and the shared _idEstadoPartec is held
' across all instances. Descriptions come from shared lists in BRISATRAEntities and
' estadoscolegio. Estado and Orden both switch on idEstado, while DocumentoParalizado and
' EstadoCOAS read idEstadoActual.
Imports tsl5.Extensiones.StringExtensions
Imports Newtonsoft.Json

Partial Public Class DocumentosExtendidos

    Public ReadOnly Property Colegiados As String
        Get
            ' Returns the cached string once it is non-empty. When ArqInter yields no entries, the
            ' cache stays empty and the list is walked again on every call.
            If _Colegiados <> "" Then Return _Colegiados
            For Each ai In ArqInter
                _Colegiados &= ", " & ai.ApellidosNombreNumeroColegiado
            Next
            If _Colegiados <> "" Then
                ' Every entry is prefixed with ", ", so dropping two characters turns ", A, B"
                ' into "A, B".
                _Colegiados = _Colegiados.Substring(2)
                Return _Colegiados
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DocumentoParalizado As Boolean
        Get
            ' A document counts as paralyzed only when its current state equals the PARTEC state
            ' id, which idEstadoPARTEC resolves.
            Return idEstadoActual IsNot Nothing AndAlso idEstadoActual.Value = idEstadoPARTEC
        End Get
    End Property

    Public Sub New()
    End Sub

    ''' <summary>
    ''' d.Trabajos and d.Trabajos.Municipios are read directly. Only Personas is checked, and it
    ''' yields an empty name when absent.
    ''' </summary>
    Public Sub New(d As Documentos)
        idTrabajo = d.idTrabajo
        idDocumento = d.idDocumento
        NRL = d.NRL
        NTL = d.Trabajos.NTL
        NumeroExpediente = d.Trabajos.NumeroExpediente
        NumeroExpedienteDocumento = d.NumeroExpedienteDocumento
        DescripcionTrabajo = d.Trabajos.DescripcionTrabajo
        ClaseTrabajo = d.Trabajos.ClaseTrabajo
        idTipoDocumento = d.idTipoDocumento
        DescripcionTipoDocumento = d.DescripcionTipoDocumento
        FechaVisado = d.FechaVisado
        Municipio = d.Trabajos.Municipios.Nombre
        idTipoActuacion = d.Trabajos.idTipoActuacion
        idEstado = d.idEstado
        idEstadoActual = d.idEstadoActual
        Domicilio = d.Trabajos.Domicilio
        PersonaAsignada = If(d.Trabajos.Personas Is Nothing, "", d.Trabajos.Personas.ApellidosNombre)
        ContieneNotasVisado = d.notasvisado.Any
        ' Takes the transfer date of the file with the highest NumeroFichero. With no files, the
        ' ?. operator leaves FechaEntrada as Nothing.
        FechaEntrada = d.FicherosColegiados.OrderByDescending(Function(x) x.NumeroFichero).FirstOrDefault?.FechaTraspasoAHP
    End Sub

    Public ReadOnly Property Promotores As String
        Get
            ' Uses the same caching and joining scheme as Colegiados, applied to Propiedades.
            If _Promotores <> "" Then Return _Promotores
            For Each ai In Propiedades
                _Promotores &= ", " & ai.RazonSocialCIF
            Next
            If _Promotores <> "" Then
                _Promotores = _Promotores.Substring(2)
                Return _Promotores
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property DescripcionTipoDocumentoExtendida As String
        Get
            ' Order of precedence: the SOLDEREL type description, then the general type. For types
            ' with PedirDescripcion, the document's own description wins unless it is blank. First
            ' throws when the id has no entry in the list.
            If idTipoDocumentoSOLDEREL IsNot Nothing Then
                Dim saux As tiposdocumentosSOLDEREL = BRISATRAEntities.ListaTiposDocumentosSOLDEREL.First(Function(x) x.idTipoDocumentosSOLDEREL = idTipoDocumentoSOLDEREL)
                Return saux.Descripcion
            ElseIf idTipoDocumento IsNot Nothing Then
                Dim otd As TiposDocumentos = BRISATRAEntities.ListaTiposDocumentos.First(Function(x) x.idTipoDocumento = idTipoDocumento)
                If otd.PedirDescripcion Then
                    If DescripcionTipoDocumento.NothingAVacio = "" Then
                        Return otd.Descripcion
                    Else
                        Return DescripcionTipoDocumento
                    End If
                Else
                    Return otd.Descripcion
                End If
            Else
                Return ""
            End If
        End Get
    End Property
    Public Property ImporteFacturas As Double
    Public Property ImporteCobrado As Double
    Public ReadOnly Property ImportePendiente As Double
        Get
            ' Rounded to two decimals with halves away from zero. The result is negative when more
            ' was collected than invoiced, e.g. 100 - 120.5 gives -20.5.
            Return Math.Round(ImporteFacturas - ImporteCobrado, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public Shared ReadOnly Property idEstadoPARTEC As Integer
        Get
            ' Zero means the id is not loaded yet. It is looked up once by the code "PARTEC", then
            ' reused by every instance.
            If _idEstadoPartec = 0 Then
                _idEstadoPartec = estadoscolegio.ListadoEstadosCOAS.First(Function(x) x.Codigo = "PARTEC").idEstadoColegio
            End If
            Return _idEstadoPartec
        End Get
    End Property

    Public ReadOnly Property EstadoCOAS As String
        Get
            If idEstadoActual IsNot Nothing Then
                ' Throws if no state in the list matches idEstadoActual.
                Return estadoscolegio.ListadoEstadosCOAS.First(Function(x) x.idEstadoColegio = idEstadoActual).Descripcion
            Else
                Return ""
            End If
        End Get
    End Property
    Public ReadOnly Property CodigoTipoDocumento As String
        Get
            ' idTipoDocumento must match an entry in the list, because First throws otherwise.
            ' Estado checks it for Nothing before calling this.
            Return BRISATRAEntities.ListaTiposDocumentos.First(Function(x) x.idTipoDocumento = idTipoDocumento).Codigo
        End Get
    End Property
    Public ReadOnly Property Orden As Integer
        Get
            ' State 7 ranks lowest (0), followed by 10 and 11. The other known states count down
            ' from 99, a missing state ranks like 0, and an unknown one gets 100.
            If idEstado Is Nothing Then Return 99
            Select Case idEstado.Value
                Case 0 : Return 99
                Case 1 : Return 98
                Case 2 : Return 97
                Case 3 : Return 96
                Case 4 : Return 95
                Case 5 : Return 94
                Case 6 : Return 93
                Case 7 : Return 0
                Case 8 : Return 92
                Case 9 : Return 91
                Case 12 : Return 90
                Case 10 : Return 1
                Case 11 : Return 2
                Case Else : Return 100
            End Select
        End Get
    End Property
    Public ReadOnly Property Estado As String
        Get
            Select Case idEstado
                Case 0 : Return "SIN ESTADO"
                Case 1 : Return "ANULADO"
                Case 2 : Return "EN PREPARACION"
                Case 3 : Return "FALTA ALGUNA FIRMA"
                Case 4 : Return "PENDIENTE ENVIO"
                Case 5 : Return "ENVIANDO O EN COLA"
                Case 6 : Return "ERROR EN ENVÍO"
                ' The visado wording applies only when idTipoActuacion is 1 and the document type
                ' is not "COMUN.ENCARGO PROF."; every other case uses the registro wording.
                ' AndAlso makes sure CodigoTipoDocumento is read only when idTipoDocumento is set.
                Case 7 : Return If(idTipoActuacion = 1 And Not (idTipoDocumento IsNot Nothing AndAlso Me.CodigoTipoDocumento = "COMUN.ENCARGO PROF."), "PENDIENTE VISADO", "PENDIENTE REGISTRO")
                Case 8 : Return "CAJA"
                Case 9 : Return If(idTipoActuacion = 1 And Not (idTipoDocumento IsNot Nothing AndAlso Me.CodigoTipoDocumento = "COMUN.ENCARGO PROF."), "VISADO", "REGISTRADO")
                Case 12 : Return If(idTipoActuacion = 1 And Not (idTipoDocumento IsNot Nothing AndAlso Me.CodigoTipoDocumento = "COMUN.ENCARGO PROF."), "VISADO (SIN FIC. FIRMADO)", "REGISTRADO (SIN FIC. FIRMADO)")
                Case 10 : Return "PENDIENTE POR NOTA VISADO"
                Case 11 : Return "FICHERO RECIBIDO CORRUPTO"
                Case Else : Return "* DESCONOCIDO *"
            End Select
        End Get
    End Property
    Public ReadOnly Property TipoActuacion As String
        Get
            If idTipoActuacion Is Nothing Then Return ""
            ' A value with no named enum member is returned as its number in text form.
            Dim ta As Trabajos.TipoActuacionEnum = CType(idTipoActuacion.Value, Trabajos.TipoActuacionEnum)
            Return ta.ToString
        End Get
    End Property

    Public Property idEstadoActual As Integer?
    Public Property idEstado As Integer?
    Public Property idTipoActuacion As Integer?
    Public Property CodigoMunicipio As String

    Public Property FechaLibre1 As Date?


End Class
