' Entity Framework entity for the tramites set of BRISATRAModel. Its scalar properties report each
' change to the object context, and its navigation collections come from the relationship manager.
' Read-only properties are derived from those collections. The archive-consultation lookup depends
' on Tipo and on RegistroEntrada, and Trabajo falls back from that consultation to the first
' tramitacioneslicencias. RegistrosES merges the entry and exit registers into one cached list of
' RegistroES, ordered by date and carrying their attachments. The related rows must be loaded or
' loadable when these derived properties are read.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="tramites")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class tramites
    Inherits EntityObject

    ''' <summary>
    ''' The three string lists start empty on every new instance, including the one built by
    ''' Createtramites, so callers can add to them without checking for Nothing.
    ''' </summary>
    Public Sub New()
        ListaComunicantes = New List(Of String)
        ListaCIFSComunicantes = New List(Of String)
        ListaDestinatarios = New List(Of String)
    End Sub
    ''' <summary>
    ''' Crear un nuevo objeto tramites.
    ''' </summary>
    ''' <param name="idTramite">Valor inicial de la propiedad idTramite.</param>
    ''' <param name="tipo">Valor inicial de la propiedad Tipo.</param>
    ''' <param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    ''' <param name="fechaApertura">Valor inicial de la propiedad FechaApertura.</param>
    ''' <param name="estado">Valor inicial de la propiedad Estado.</param>
    Public Shared Function Createtramites(idTramite As Integer, tipo As Integer, descripcion As String, fechaApertura As Date, estado As Integer) As tramites
        ' Sets only the non-nullable scalars. FechaCierre stays Nothing and Observaciones stays
        ' Nothing until assigned, and every navigation collection starts empty.
        Dim tramites As New tramites()
        tramites.idTramite = idTramite
        tramites.Tipo = tipo
        tramites.Descripcion = descripcion
        tramites.FechaApertura = fechaApertura
        tramites.Estado = estado
        Return tramites
    End Function

#Region "Propiedades de escalar"

    ''' <summary>
    ''' Entity key. Unlike the other scalars, its setter skips the change notifications when the
    ''' value is unchanged, so assigning the same id to a tracked entity does not mark the key as
    ''' modified.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTramite As Integer
        Get
            Return _idTramite
        End Get
        Set
            If _idTramite <> value Then
                ' The changing and changed calls bracket the field write so the context records
                ' the original and the new value for change tracking.
                ReportPropertyChanging("idTramite")
                _idTramite = StructuralObject.SetValidValue(value, "idTramite")
                ReportPropertyChanged("idTramite")
            End If
        End Set
    End Property
    Private _idTramite As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Tipo As Integer
        Get
            Return _Tipo
        End Get
        Set
            ' This setter reports a change even when the value is the same, so assigning any value
            ' to a tracked entity marks Tipo as modified.
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set
            ReportPropertyChanging("Descripcion")
            ' Passing False as the nullable flag makes SetValidValue reject Nothing, which matches
            ' IsNullable:=False on the attribute. A Nothing description raises an error instead of
            ' being stored.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaApertura As Date
        Get
            Return _FechaApertura
        End Get
        Set
            ReportPropertyChanging("FechaApertura")
            _FechaApertura = StructuralObject.SetValidValue(value, "FechaApertura")
            ReportPropertyChanged("FechaApertura")
        End Set
    End Property
    Private _FechaApertura As Date

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCierre As Nullable(Of Date)
        Get
            Return _FechaCierre
        End Get
        Set
            ReportPropertyChanging("FechaCierre")
            ' Nothing is accepted here and is the normal value until the tramite is closed.
            _FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property
    Private _FechaCierre As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Estado As Integer
        Get
            Return _Estado
        End Get
        Set
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set
            ReportPropertyChanging("Observaciones")
            ' Passing True allows Nothing, unlike Descripcion, in line with IsNullable:=True on
            ' the attribute.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

#End Region

#Region "Propiedades de exploración"

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_comunicacionesinternas_tramites", "comunicacionesinternas")>
    Public Property comunicacionesinternas As EntityCollection(Of comunicacionesinternas)
        Get
            ' Reads the collection through the relationship manager, using the relationship name
            ' qualified by the model namespace and the target role name. The same collection
            ' object backs later reads, so items added here become related to this tramite.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of comunicacionesinternas)("BRISATRAModel.FK_comunicacionesinternas_tramites", "comunicacionesinternas")
        End Get
        Set
            ' A Nothing assignment is ignored, so the existing collection is kept rather than
            ' cleared. The same guard appears on every navigation setter below.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of comunicacionesinternas)("BRISATRAModel.FK_comunicacionesinternas_tramites", "comunicacionesinternas", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionestramites_tramites", "gestionestramites")>
    Public Property gestionestramites As EntityCollection(Of gestionestramites)
        Get
            ' Same pattern as comunicacionesinternas, for the gestionestramites relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_tramites", "gestionestramites")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_tramites", "gestionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_historicoestadostramites_tramites", "historicoestadostramites")>
    Public Property historicoestadostramites As EntityCollection(Of historicoestadostramites)
        Get
            ' Same pattern, for the historicoestadostramites relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_tramites", "historicoestadostramites")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_tramites", "historicoestadostramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroEntrada_tramites", "RegistroEntrada")>
    Public Property RegistroEntrada As EntityCollection(Of RegistroEntrada)
        Get
            ' RegistroEntradaConsultaArchivo and RegistrosES both read this collection. Each
            ' access goes through the relationship manager rather than a cached field.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_tramites", "RegistroEntrada")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_tramites", "RegistroEntrada", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_tramites", "RegistroSalida")>
    Public Property RegistroSalida As EntityCollection(Of RegistroSalida)
        Get
            ' RegistrosES reads this collection for the exit side of the merged list.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_tramites", "RegistroSalida")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_tramites", "RegistroSalida", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_registrossalidarelacionados_tramites", "registrossalidarelacionados")>
    Public Property registrossalidarelacionados As EntityCollection(Of registrossalidarelacionados)
        Get
            ' Same pattern, for the registrossalidarelacionados relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrossalidarelacionados)("BRISATRAModel.FK_registrossalidarelacionados_tramites", "registrossalidarelacionados")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrossalidarelacionados)("BRISATRAModel.FK_registrossalidarelacionados_tramites", "registrossalidarelacionados", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_tramitacioneslicencias_Tramites", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias As EntityCollection(Of tramitacioneslicencias)
        Get
            ' TramitacionLicencia and Trabajo take the first item of this collection. Because it
            ' carries no ordering, "first" is whatever order the collection holds.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Tramites", "tramitacioneslicencias")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_Tramites", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

#End Region

#Region "propiedades calculadas"
    ''' <summary>
    ''' Si el registro entrada tiene una consulta a archivo asociada la retornamos
    ''' </summary>
    Public ReadOnly Property RegistroEntradaConsultaArchivo As RegistroEntrada
        Get
            ' Only a tramite whose own Tipo is 2 is searched. The result is the first related
            ' entry whose nullable Tipo is also 2, and entries with no Tipo are skipped. Example:
            ' a tramite with Tipo 1 returns Nothing without touching the collection.
            If Tipo = 2 Then
                Return RegistroEntrada.FirstOrDefault(Function(x) x.Tipo.HasValue AndAlso x.Tipo.Value = 2)
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property ConsultaAArchivo As consultasaarchivo
        Get
            ' Evaluates RegistroEntradaConsultaArchivo, which repeats the Tipo check and the
            ' search on each read. It then returns the first consultasaarchivo of that entry, or
            ' Nothing if the entry has none.
            If RegistroEntradaConsultaArchivo IsNot Nothing Then
                Return RegistroEntradaConsultaArchivo.consultasaarchivo.FirstOrDefault
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    ''' Buscamos la primera entrada de tramitaciones de la licencia sobre este tramite
    ''' </summary>
    Public ReadOnly Property TramitacionLicencia As tramitacioneslicencias
        Get
            ' Any before First avoids the exception First would raise on an empty collection.
            If tramitacioneslicencias.Any Then
                Return tramitacioneslicencias.First
            End If
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property Trabajo As Trabajos
        Get
            ' Priority order: the Trabajos of the archive consultation wins. Only when there is no
            ' consultation does the first tramitacioneslicencias supply it. Nothing is returned
            ' when neither exists.
            If ConsultaAArchivo IsNot Nothing Then
                Return ConsultaAArchivo.Trabajos
            End If
            If tramitacioneslicencias.Any Then
                Return tramitacioneslicencias.First.Trabajos
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property NumeroTramite As String
        Get
            ' An idTramite of 0 is shown as the placeholder text instead of "0". Any other id is
            ' shown as plain digits, for example 157 gives "157".
            If idTramite = 0 Then
                Return "« AUTOMÁTICO »"
            Else
                Return idTramite.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Cache for RegistrosES. Once built it is reused, so entries or exits added to the navigation
    ''' collections afterwards are not reflected by that getter.
    ''' </summary>
    Private _RegistrosES As List(Of tramites.RegistroES)
    ''' <summary>
    ''' Obtenemos una lista de objetos unificados de las colas RegistroEntrada y Registro de Salida
    ''' </summary>
    Public ReadOnly Property RegistrosES As List(Of tramites.RegistroES)
        Get
            ' Built only on first read. All entry registers are added first, then all exit
            ' registers, and the whole list is then ordered by FechaRegistro. Registers without
            ' FechaRegistro (Nothing) sort before dated ones. Because the ordering is stable,
            ' equal dates keep entries ahead of exits.
            If _RegistrosES Is Nothing Then
                _RegistrosES = New List(Of tramites.RegistroES)

                'CARGAMOS LA COLA DE ENTRADA
                For Each registroentrada As RegistroEntrada In Me.RegistroEntrada
                    Dim elem As New RegistroES
                    With elem
                        ' When NothingAVacio of the register number gives an empty string, a label
                        ' with the database id is shown instead. For example, id 45 gives "(
                        ' Pend.Reg. id: 45)".
                        .NumeroRegistro = If(registroentrada.NumeroRegistro.NothingAVacio = "", "( Pend.Reg. id: " & registroentrada.idRegistroEntrada.ToString & ")", registroentrada.NumeroRegistro)
                        .Contenido = registroentrada.Contenido
                        .FechaCreacion = registroentrada.FechaEntrada
                        .FechaRegistro = registroentrada.FechaRegistro
                        .idRegistro = registroentrada.idRegistroEntrada
                        ' With no department list in Utilidades, the entry counts as neither
                        ' belonging to the user nor seen, and VistoPor stays empty.
                        If Utilidades.idDepartamentos Is Nothing Then
                            .PerteneceAlUsuario = False
                            .Visualizado = False
                            .VistoPor = ""
                        Else
                            ' Belongs to the user when any recipient has a department contained in
                            ' Utilidades.idDepartamentos. Recipients with no department are
                            ' excluded.
                            .PerteneceAlUsuario = registroentrada.DestinatariosRegEnt.Where(Function(x) x.idDepartamento IsNot Nothing AndAlso Utilidades.idDepartamentos.Contains(x.idDepartamento)).Any
                            ' Seen unless some recipient in the user's departments still lacks
                            ' FechaVistoDepartamento. When none of the recipients are in those
                            ' departments, this evaluates to True.
                            .Visualizado = Not registroentrada.DestinatariosRegEnt.Where(Function(x) x.FechaVistoDepartamento Is Nothing AndAlso x.idDepartamento IsNot Nothing AndAlso Utilidades.idDepartamentos.Contains(x.idDepartamento)).Any
                            ' Counts every recipient, regardless of department. For example, 2 of
                            ' 3 recipients with a seen date give "2 de 3".
                            .VistoPor = registroentrada.DestinatariosRegEnt.Where(Function(x) x.FechaVistoDepartamento IsNot Nothing).Count.ToString & " de " & registroentrada.DestinatariosRegEnt.Count.ToString
                        End If

                        ' Reads the Departamentos navigation of each recipient that has a
                        ' department, so those rows must be available. Names are joined with
                        ' commas and no spaces, for example "Obras,Urbanismo". No qualifying
                        ' recipient gives an empty string.
                        Dim deps As List(Of String) = registroentrada.DestinatariosRegEnt.Where(Function(x) x.idDepartamento IsNot Nothing).Select(Function(x) x.Departamentos.Nombre).ToList
                        If deps.Count > 0 Then
                            .Departamentos = String.Join(",", deps)
                        Else
                            .Departamentos = ""
                        End If

                        .idTipo = RegistroES.TipoRegistroESEnum.ENTRADA
                        .ArchivosAdjuntos = New List(Of ArchivoAdjuntoES)

                        ' The NIF of Colegiados takes precedence, then the CIF of Entidades, and
                        ' otherwise an empty string.
                        .CIF = If(registroentrada.Colegiados IsNot Nothing, registroentrada.Colegiados.NIF, If(registroentrada.Entidades IsNot Nothing, registroentrada.Entidades.CIF, ""))

                        ' The representative CIF comes from the first tramitacioneslicencias of
                        ' the entry's own related tramite, reached through its navigation
                        ' property. Without a tramite or a licence row, it is empty.
                        If registroentrada.tramites IsNot Nothing AndAlso registroentrada.tramites.tramitacioneslicencias.Count > 0 Then
                            .CIFRepresentante = registroentrada.tramites.tramitacioneslicencias.First.CIFRepresentante
                        Else
                            .CIFRepresentante = ""
                        End If

                    End With

                    '15-20-2023
                    'No lanzamos uno por cada version
                    If registroentrada.Version > 1 Then
                        ' Reached only when Version has a value above 1. A Nothing Version makes
                        ' the comparison Nothing, which If treats as False, so it falls to the
                        ' other branch. Here each real attached file becomes one ArchivoAdjuntoES
                        ' carrying the entry's number, date and version.
                        For Each ar In registroentrada.archivosadjuntosre
                            Dim arel As New ArchivoAdjuntoES
                            With arel
                                .id = ar.idArchivo
                                .Descripcion = ar.Descripcion
                                .TipoArchivo = ar.Tipo
                                .NombreArchivo = ar.NombreArchivo
                                .TipoES = "ENTRADA"
                                .Fecha = registroentrada.FechaEntrada
                                .Version = If(registroentrada.Version.HasValue, registroentrada.Version.Value, 0)
                                .idRegistro = registroentrada.idRegistroEntrada
                                .NumeroRegistro = registroentrada.NumeroRegistro
                            End With
                            elem.ArchivosAdjuntos.Add(arel)
                        Next
                    Else
                        ' For version 1, 0 or Nothing, the entry gets one synthetic attachment
                        ' standing for the register document itself, and only once it has a
                        ' FechaRegistro. An unregistered entry of this kind therefore has an empty
                        ' attachment list.
                        If registroentrada.FechaRegistro IsNot Nothing Then

                            Dim arel As New ArchivoAdjuntoES
                            With arel
                                ' The attachment id is the register id, not a file id. Consumers
                                ' tell the two apart by TipoES and Version.
                                .id = registroentrada.idRegistroEntrada
                                .Descripcion = registroentrada.Contenido
                                .TipoArchivo = ""
                                If registroentrada.FechaRegistro IsNot Nothing Then
                                    ' File name built from the register number, for example
                                    ' "2023-E-0012" gives "2023-E-0012.pdf".
                                    .NombreArchivo = registroentrada.NumeroRegistro & ".pdf"
                                Else
                                    .NombreArchivo = registroentrada.idRegistroEntrada.ToString & ".pdf"
                                End If
                                .TipoES = "ENTRADA"
                                .Fecha = registroentrada.FechaEntrada
                                .Version = If(registroentrada.Version.HasValue, registroentrada.Version.Value, 0)
                                .idRegistro = registroentrada.idRegistroEntrada
                                .NumeroRegistro = registroentrada.NumeroRegistro
                            End With
                            elem.ArchivosAdjuntos.Add(arel)
                        End If

                    End If
                    ' Each entry register yields exactly one RegistroES, whatever its number of
                    ' attachments.
                    _RegistrosES.Add(elem)
                Next
                ' Exit registers never belong to the user and are never marked seen here, and
                ' VistoPor and Departamentos are not set for them.
                For Each registrosalida As RegistroSalida In Me.RegistroSalida
                    Dim elem As New RegistroES
                    With elem
                        .NumeroRegistro = If(registrosalida.NumeroRegistro.NothingAVacio = "", "( Pend.Reg. id: " & registrosalida.idRegistroSalida.ToString & ")", registrosalida.NumeroRegistro)
                        .Contenido = registrosalida.Contenido
                        .FechaCreacion = registrosalida.FechaCreacion
                        .FechaRegistro = registrosalida.FechaRegistro
                        .idRegistro = registrosalida.idRegistroSalida
                        .PerteneceAlUsuario = False
                        .Visualizado = False
                        .idTipo = RegistroES.TipoRegistroESEnum.SALIDA
                        .ArchivosAdjuntos = New List(Of ArchivoAdjuntoES)

                        ' Same precedence as for entries: colegiado NIF, then entity CIF, then
                        ' empty.
                        .CIF = If(registrosalida.Colegiados IsNot Nothing, registrosalida.Colegiados.NIF, If(registrosalida.Entidades IsNot Nothing, registrosalida.Entidades.CIF, ""))
                        If registrosalida.tramites IsNot Nothing AndAlso registrosalida.tramites.tramitacioneslicencias.Count > 0 Then
                            .CIFRepresentante = registrosalida.tramites.tramitacioneslicencias.First.CIFRepresentante
                        Else
                            .CIFRepresentante = ""
                        End If
                    End With
                    ' Every exit register gets exactly one synthetic attachment, registered or
                    ' not, with Version fixed at 0.
                    Dim arel As New ArchivoAdjuntoES
                    With arel
                        .id = registrosalida.idRegistroSalida
                        .Descripcion = registrosalida.Contenido
                        .TipoArchivo = ""
                        If registrosalida.FechaRegistro IsNot Nothing Then
                            ' A registered exit is named by its register number. An unregistered
                            ' one is named by its id, for example id 88 gives "88.pdf".
                            .NombreArchivo = registrosalida.NumeroRegistro & ".pdf"
                        Else
                            .NombreArchivo = registrosalida.idRegistroSalida.ToString & ".pdf"
                        End If
                        .TipoES = "SALIDA"
                        .Fecha = registrosalida.FechaCreacion
                        .idRegistro = registrosalida.idRegistroSalida
                        .NumeroRegistro = registrosalida.NumeroRegistro
                        .Version = 0
                    End With
                    elem.ArchivosAdjuntos.Add(arel)
                    _RegistrosES.Add(elem)
                Next

                'Ordenamos por fecha de registro
                _RegistrosES = _RegistrosES.OrderBy(Function(x) x.FechaRegistro).ToList
            End If

            ' Runs on every read, including reads served from the cache, so the visualised state
            ' is reapplied to the cached items each time rather than only when the list is built.
            RegistroES.ReestableceEstadoVisualizado(_RegistrosES)

            Return _RegistrosES
        End Get
    End Property

    Private _ArchivosAdjuntosES As List(Of ArchivoAdjuntoES)

#End Region
End Class
