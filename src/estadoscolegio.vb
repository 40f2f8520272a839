' Maps one row of the model's estadoscolegio entity set onto an Entity Framework EntityObject and
' adds presentation helpers for WPF. Scalar setters report each write to the change tracker, and
' only the key setter skips unchanged values. Navigation members reach documents, estadosap rows,
' permissions, history rows and other rows of this same set through the RelationshipManager, each
' naming one relationship and role. A shared, lazily loaded list caches every row of the set for
' the process. Color is turned into a WPF Brush through ObtieneColorEstado and ColorEstadoEnum.
Imports tsWPF
Imports System.Windows.Media
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="estadoscolegio")>
<DataContract(IsReference:=True)>
Public Class estadoscolegio
    Inherits EntityObject

    Private _idEstadoColegio As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _Tipo As Integer
    ''' <summary>
    ''' These five nullable fields are not set by the factory, so a new entity holds Nothing in
    ''' each.
    ''' </summary>
    Private _idAccionSiguiente As Nullable(Of Integer)
    Private _TipoAccionSiguiente As Nullable(Of Integer)
    Private _NumeroDias As Nullable(Of Integer)
    Private _idPermiso As Nullable(Of Integer)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _MinutosEsperaAccionSigueinte As Integer
    Private _PermiteRecalculo As Boolean
    ''' <summary>
    ''' Read by ColorEstado and mapped to a brush by ObtieneColorEstado; any value outside 0 to 5
    ''' renders black.
    ''' </summary>
    Private _Color As Integer
    ''' <summary>
    ''' Stored as a plain Integer, and nothing in this class converts it to EstiloEnum, so values
    ''' outside that enum are kept as given.
    ''' </summary>
    Private _Estilo As Integer
    ''' <summary>
    ''' Backing store for ListadoEstadosCOAS. It is Friend, so code in the same assembly can set it
    ''' to Nothing and force the next read to reload.
    ''' </summary>
    Friend Shared _ListadoEstadosCOAS As List(Of estadoscolegio)

    ''' <summary>
    ''' Builds a detached entity with every non-nullable column set. Nothing for codigo or
    ''' descripcion makes the matching setter throw before the entity is returned.
    ''' </summary>
    Public Shared Function Createestadoscolegio(idEstadoColegio As Integer, codigo As String, descripcion As String, tipo As Integer, minutosEsperaAccionSigueinte As Integer, permiteRecalculo As Boolean, color As Integer, estilo As Integer) As estadoscolegio
        Dim entidad As estadoscolegio = New estadoscolegio()
        entidad.idEstadoColegio = idEstadoColegio
        entidad.Codigo = codigo
        entidad.Descripcion = descripcion
        entidad.Tipo = tipo
        entidad.MinutosEsperaAccionSigueinte = minutosEsperaAccionSigueinte
        entidad.PermiteRecalculo = permiteRecalculo
        entidad.Color = color
        entidad.Estilo = estilo
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idEstadoColegio() As Integer
        Get
            Return _idEstadoColegio
        End Get
        Set(value As Integer)
            ' Skipping an unchanged key avoids reporting a key change to the tracker when the same
            ' id is assigned again.
            If (_idEstadoColegio <> value) Then
                ReportPropertyChanging("idEstadoColegio")
                _idEstadoColegio = StructuralObject.SetValidValue(value, "idEstadoColegio")
                ReportPropertyChanged("idEstadoColegio")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' False marks the column non-nullable, so SetValidValue throws a ConstraintException
            ' for Nothing. That happens after PropertyChanging has been raised, and the old string
            ' stays in place.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ' From here on, setters report on every assignment, even when the value matches the
            ' current one.
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAccionSiguiente() As Nullable(Of Integer)
        Get
            Return _idAccionSiguiente
        End Get
        Set(value As Nullable(Of Integer))
            ' Nothing is a valid value for this nullable column and is stored as is.
            ReportPropertyChanging("idAccionSiguiente")
            _idAccionSiguiente = StructuralObject.SetValidValue(value, "idAccionSiguiente")
            ReportPropertyChanged("idAccionSiguiente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipoAccionSiguiente() As Nullable(Of Integer)
        Get
            Return _TipoAccionSiguiente
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("TipoAccionSiguiente")
            _TipoAccionSiguiente = StructuralObject.SetValidValue(value, "TipoAccionSiguiente")
            ReportPropertyChanged("TipoAccionSiguiente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroDias() As Nullable(Of Integer)
        Get
            Return _NumeroDias
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumeroDias")
            _NumeroDias = StructuralObject.SetValidValue(value, "NumeroDias")
            ReportPropertyChanged("NumeroDias")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property MinutosEsperaAccionSigueinte() As Integer
        Get
            Return _MinutosEsperaAccionSigueinte
        End Get
        Set(value As Integer)
            ReportPropertyChanging("MinutosEsperaAccionSigueinte")
            _MinutosEsperaAccionSigueinte = StructuralObject.SetValidValue(value, "MinutosEsperaAccionSigueinte")
            ReportPropertyChanged("MinutosEsperaAccionSigueinte")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermiteRecalculo() As Boolean
        Get
            Return _PermiteRecalculo
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PermiteRecalculo")
            _PermiteRecalculo = StructuralObject.SetValidValue(value, "PermiteRecalculo")
            ReportPropertyChanged("PermiteRecalculo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Color() As Integer
        Get
            Return _Color
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Color")
            _Color = StructuralObject.SetValidValue(value, "Color")
            ReportPropertyChanged("Color")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Estilo() As Integer
        Get
            Return _Estilo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Estilo")
            _Estilo = StructuralObject.SetValidValue(value, "Estilo")
            ReportPropertyChanged("Estilo")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore drop every navigation member of this class from XML and SOAP
    ''' output. DataMember keeps them in data contracts, where IsReference lets the many cycles
    ''' between these entities serialize each object once.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Documentos_estadoscolegio", "Documentos")>
    Public Property Documentos() As EntityCollection(Of Documentos)
        Get
            ' The getter never returns Nothing: it hands back the collection the
            ' RelationshipManager owns for this relationship, creating it on first use.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_estadoscolegio", "Documentos")
        End Get
        Set(value As EntityCollection(Of Documentos))
            ' Nothing is ignored; a non-Nothing collection, such as one rebuilt during
            ' deserialization, is handed to InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_estadoscolegio", "Documentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estadosap_estadoscolegio", "estadosap")>
    Public Property estadosap() As EntityCollection(Of estadosap)
        Get
            ' Opposite end of the estadosap.estadoscolegio reference, so setting that reference
            ' adds the estadosap row to this collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadosap)("BRISATRAModel.FK_estadosap_estadoscolegio", "estadosap")
        End Get
        Set(value As EntityCollection(Of estadosap))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadosap)("BRISATRAModel.FK_estadosap_estadoscolegio", "estadosap", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The self-relationship has two ends on this type: this collection plays role estadoscolegio1,
    ''' and estadoscolegio2 plays role estadoscolegio. Setting a.estadoscolegio2 to b therefore puts
    ''' a into b.estadoscolegio1.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estadoscolegio_estadoscolegio", "estadoscolegio1")>
    Public Property estadoscolegio1() As EntityCollection(Of estadoscolegio)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_estadoscolegio", "estadoscolegio1")
        End Get
        Set(value As EntityCollection(Of estadoscolegio))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_estadoscolegio", "estadoscolegio1", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estadoscolegio_estadoscolegio", "estadoscolegio")>
    Public Property estadoscolegio2() As estadoscolegio
        Get
            ' Reads the end named estadoscolegio, not estadoscolegio2; the role string must match
            ' the model, not the property name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_estadoscolegio", "estadoscolegio").Value
        End Get
        Set(value As estadoscolegio)
            ' Assigning Nothing clears the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_estadoscolegio", "estadoscolegio").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property estadoscolegio2Reference() As EntityReference(Of estadoscolegio)
        Get
            ' This is the same reference object whose Value the estadoscolegio2 getter reads, and
            ' it can also be used to load the related row explicitly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_estadoscolegio", "estadoscolegio")
        End Get
        Set(value As EntityReference(Of estadoscolegio))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_estadoscolegio", "estadoscolegio", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_estadoscolegio_Permisos", "permisos")>
    Public Property permisos() As permisos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.FK_estadoscolegio_Permisos", "permisos").Value
        End Get
        Set(value As permisos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.FK_estadoscolegio_Permisos", "permisos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("BRISATRAModel.FK_estadoscolegio_Permisos", "permisos")
        End Get
        Set(value As EntityReference(Of permisos))
            ' As with the other Reference setters, Nothing is ignored; assign permisos = Nothing
            ' to clear the link.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("BRISATRAModel.FK_estadoscolegio_Permisos", "permisos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two relationships link historicosestados to this type with the same role name:
    ''' FK_historicosestados_accionsiguiente here and FK_historicosestados_estados below. Only the
    ''' relationship name tells the two collections apart, and a history row can appear in either,
    ''' both or neither.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_historicosestados_accionsiguiente", "historicosestados")>
    Public Property historicosestados() As EntityCollection(Of historicosestados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historicosestados)("BRISATRAModel.FK_historicosestados_accionsiguiente", "historicosestados")
        End Get
        Set(value As EntityCollection(Of historicosestados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicosestados)("BRISATRAModel.FK_historicosestados_accionsiguiente", "historicosestados", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_historicosestados_estados", "historicosestados")>
    Public Property historicosestados1() As EntityCollection(Of historicosestados)
        Get
            ' Collects the history rows linked through FK_historicosestados_estados, which is
            ' separate from the accionsiguiente link above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historicosestados)("BRISATRAModel.FK_historicosestados_estados", "historicosestados")
        End Get
        Set(value As EntityCollection(Of historicosestados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicosestados)("BRISATRAModel.FK_historicosestados_estados", "historicosestados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Loads every estadoscolegio row on first read and caches the list for the rest of the
    ''' process. Later reads return the same list, so rows added or changed in the database are not
    ''' seen until _ListadoEstadosCOAS is reset to Nothing. An empty table yields an empty cached
    ''' list, which is not Nothing and so is not reloaded.
    ''' </summary>
    Public Shared ReadOnly Property ListadoEstadosCOAS As List(Of estadoscolegio)
        Get
            If _ListadoEstadosCOAS Is Nothing Then
                Dim Conexión As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' ToList runs the query at once, so the whole set is read in this call rather than
                ' on later enumeration.
                _ListadoEstadosCOAS = Conexión.estadoscolegio.ToList
            End If
            Return _ListadoEstadosCOAS
        End Get
    End Property
    ''' <summary>
    ''' Computed from Color on every read rather than stored.
    ''' </summary>
    Public ReadOnly Property ColorEstado As Brush
        Get
            Return ObtieneColorEstado(Color)
        End Get
    End Property
    ''' <summary>
    ''' Casts the integer to ColorEstadoEnum without validation, since a VB enum conversion accepts
    ''' any Integer. For example, 3 becomes COLOR_VERDE and returns Brushes.Green, while 9 or -1
    ''' match no case and fall to Case Else, returning black like NEGRO.
    ''' </summary>
    Public Shared Function ObtieneColorEstado(Color As Integer) As Brush
        Select Case CType(Color, ColorEstadoEnum)
            Case ColorEstadoEnum.NEGRO
                ' The Brushes members are frozen, shared WPF brushes, so callers cannot modify the
                ' returned object; a modifiable copy needs Clone.
                Return Brushes.Black
            Case ColorEstadoEnum.COLOR_ROJO
                Return Brushes.Red
            Case ColorEstadoEnum.COLOR_AZUL
                Return Brushes.Blue
            Case ColorEstadoEnum.COLOR_VERDE
                Return Brushes.Green
            Case ColorEstadoEnum.COLOR_MAGENTA
                Return Brushes.Magenta
            Case ColorEstadoEnum.COLOR_NARANJA
                Return Brushes.Orange
            Case Else
                Return Brushes.Black
        End Select
    End Function
    ''' <summary>
    ''' Values run 0 to 5 without gaps and must stay in step with the cases in ObtieneColorEstado; a
    ''' new member without a case there renders black.
    ''' </summary>
    Public Enum ColorEstadoEnum
        NEGRO = 0
        COLOR_ROJO = 1
        COLOR_AZUL = 2
        COLOR_VERDE = 3
        COLOR_MAGENTA = 4
        COLOR_NARANJA = 5
    End Enum
    ''' <summary>
    ''' The members are not contiguous, so code testing an Estilo value must compare against each
    ''' member rather than a range.
    ''' </summary>
    Public Enum EstiloEnum
        SEMINEGRITA = &H32
        NEGRITA = &H33
        TACHADO = &H64
        SUBRAYADO = &H65
    End Enum
End Class
