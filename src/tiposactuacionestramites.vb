' Entity Framework EntityObject for one tipo de actuación de trámite in BRISATRAModel. Each scalar
' property keeps a private backing field and wraps every write in ReportPropertyChanging and
' ReportPropertyChanged, so the context's change tracker and bound controls see the edit.
' Navigation properties hold no state of their own; they go through the RelationshipManager, keyed
' by the association names in their attributes. Createtiposactuacionestramites fills all scalars
' in one call. AplicacionesEnum names integer values, while Aplicacion itself stays a plain
' Integer, and CodigoDescripcion builds display text from two scalars.
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="tiposactuacionestramites")>
<DataContract(IsReference:=True)>
Partial Public Class tiposactuacionestramites
    Inherits EntityObject

    ''' <summary>
    ''' Within this class the backing fields are written only through the setters, so change
    ''' reporting is not bypassed.
    ''' </summary>
    Private _idTipoActuacion As Integer
    Private _idTipoGestion As Integer
    Private _Aplicacion As Integer
    Private _SoloAutomatica As Boolean
    Private _Descripcion As String
    Private _Codigo As String
    Private _EstadoTramite As Integer
    Private _idSituacionTramite As Integer

    ''' <summary>
    ''' Builds a detached entity with every non-nullable scalar set through its setter, so Nothing
    ''' for descripcion or codigo throws at once; navigation properties stay empty, and the result
    ''' must be added to a context to be saved.
    ''' </summary>
    Public Shared Function Createtiposactuacionestramites(idTipoActuacion As Integer, idTipoGestion As Integer, aplicacion As Integer, soloAutomatica As Boolean, descripcion As String, codigo As String, estadoTramite As Integer, idSituacionTramite As Integer) As tiposactuacionestramites
        Dim nuevo As tiposactuacionestramites = New tiposactuacionestramites()
        nuevo.idTipoActuacion = idTipoActuacion
        nuevo.idTipoGestion = idTipoGestion
        nuevo.Aplicacion = aplicacion
        nuevo.SoloAutomatica = soloAutomatica
        nuevo.Descripcion = descripcion
        nuevo.Codigo = codigo
        nuevo.EstadoTramite = estadoTramite
        nuevo.idSituacionTramite = idSituacionTramite
        Return nuevo
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoActuacion() As Integer
        Get
            Return _idTipoActuacion
        End Get
        Set(value As Integer)
            ' Only the key setter skips reporting when the value is unchanged, so re-assigning the
            ' same key raises no notification.
            If (_idTipoActuacion <> value) Then
                ReportPropertyChanging("idTipoActuacion")
                _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
                ReportPropertyChanged("idTipoActuacion")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoGestion() As Integer
        Get
            Return _idTipoGestion
        End Get
        Set(value As Integer)
            ' Unlike the key, this setter reports even when the value is equal, so assigning the
            ' same number still raises PropertyChanged.
            ReportPropertyChanging("idTipoGestion")
            ' For an Integer, SetValidValue passes the value through with no range check.
            _idTipoGestion = StructuralObject.SetValidValue(value, "idTipoGestion")
            ReportPropertyChanged("idTipoGestion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Aplicacion() As Integer
        Get
            Return _Aplicacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property SoloAutomatica() As Boolean
        Get
            Return _SoloAutomatica
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SoloAutomatica")
            _SoloAutomatica = StructuralObject.SetValidValue(value, "SoloAutomatica")
            ReportPropertyChanged("SoloAutomatica")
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
            ' False marks the column non-nullable: SetValidValue throws a ConstraintException for
            ' Nothing but accepts an empty string, which only the editor's Validar rejects.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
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
            ' Same non-null rule as Descripcion; nothing here checks that the code is unique.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property EstadoTramite() As Integer
        Get
            Return _EstadoTramite
        End Get
        Set(value As Integer)
            ReportPropertyChanging("EstadoTramite")
            _EstadoTramite = StructuralObject.SetValidValue(value, "EstadoTramite")
            ReportPropertyChanged("EstadoTramite")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idSituacionTramite() As Integer
        Get
            Return _idSituacionTramite
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idSituacionTramite")
            _idSituacionTramite = StructuralObject.SetValidValue(value, "idSituacionTramite")
            ReportPropertyChanged("idSituacionTramite")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_gestionestramites_tiposactuacionestramites", "gestionestramites")>
    Public Property gestionestramites() As EntityCollection(Of gestionestramites)
        Get
            ' Returns the live collection the RelationshipManager keeps for this association, so
            ' adding or removing items changes the relationship itself.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_tiposactuacionestramites", "gestionestramites")
        End Get
        Set(value As EntityCollection(Of gestionestramites))
            ' A Nothing value is ignored, so assignment cannot clear the collection; use its own
            ' Remove or Clear.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_tiposactuacionestramites", "gestionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_plantillastiposactuacionestramites_tiposactuacionestramites", "plantillastiposactuacionestramites")>
    Public Property plantillastiposactuacionestramites() As EntityCollection(Of plantillastiposactuacionestramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillastiposactuacionestramites)("BRISATRAModel.FK_plantillastiposactuacionestramites_tiposactuacionestramites", "plantillastiposactuacionestramites")
        End Get
        Set(value As EntityCollection(Of plantillastiposactuacionestramites))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillastiposactuacionestramites)("BRISATRAModel.FK_plantillastiposactuacionestramites_tiposactuacionestramites", "plantillastiposactuacionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_tiposactuacionestramites_estadostramites", "situacionestramites")>
    Public Property situacionestramites() As situacionestramites
        Get
            ' Value is Nothing while the related row is unset or not loaded; the editor's
            ' cargardatasource loads it with Include.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "situacionestramites").Value
        End Get
        Set(value As situacionestramites)
            ' Assigning Nothing removes the link; assigning an entity links it through this
            ' association only.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "situacionestramites").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property situacionestramitesReference() As EntityReference(Of situacionestramites)
        Get
            ' Exposes the EntityReference itself, for Load, IsLoaded or EntityKey, and
            ' Browsable(False) hides it from designers.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "situacionestramites")
        End Get
        Set(value As EntityReference(Of situacionestramites))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "situacionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_tiposactuacionestramites_situacionestramites", "situacionestramites")>
    Public Property situacionestramites1() As situacionestramites
        Get
            ' A second association to situacionestramites with a different relationship name but
            ' the same role name, so one tipo can point to two different situaciones; only the
            ' association string tells them apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_situacionestramites", "situacionestramites").Value
        End Get
        Set(value As situacionestramites)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_situacionestramites", "situacionestramites").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property situacionestramites1Reference() As EntityReference(Of situacionestramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_situacionestramites", "situacionestramites")
        End Get
        Set(value As EntityReference(Of situacionestramites))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of situacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_situacionestramites", "situacionestramites", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramitessiguientes")>
    Public Property tiposactuacionestramitessiguientes() As EntityCollection(Of tiposactuacionestramitessiguientes)
        Get
            ' Many side of the association whose single end is tiposactuacionestramites on the
            ' siguientes class, so a change on either side shows on both.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposactuacionestramitessiguientes)("BRISATRAModel.FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramitessiguientes")
        End Get
        Set(value As EntityCollection(Of tiposactuacionestramitessiguientes))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposactuacionestramitessiguientes)("BRISATRAModel.FK_tiposactuacionestramitessiguientes_tiposactuacionestramites", "tiposactuacionestramitessiguientes", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_tramitacioneslicencias_tiposactuacionestramites", "tramitacioneslicencias")>
    Public Property tramitacioneslicencias() As EntityCollection(Of tramitacioneslicencias)
        Get
            ' Same pattern as the other collections: the live related collection for this
            ' association, and a Nothing assignment is ignored.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_tiposactuacionestramites", "tramitacioneslicencias")
        End Get
        Set(value As EntityCollection(Of tramitacioneslicencias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_tiposactuacionestramites", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values are not contiguous (3 is followed by 10), so they cannot serve as an index;
    ''' Aplicacion stores any Integer, so compare with a cast, e.g. CType(x.Aplicacion,
    ''' AplicacionesEnum) = DOCUMENTO holds for 10.
    ''' </summary>
    Public Enum AplicacionesEnum As Integer
        NINGUNA = 0
        REGISTRO_ENTRADA = 1
        REGISTRO_SALIDA = 2
        COMUNICACIÓN_INTERNA = 3
        DOCUMENTO = 10
        FACTURA = 11

    End Enum
    ''' <summary>
    ''' Without an As clause the type is Object. It is built on each read and never reported, so
    ''' bindings do not refresh when Codigo or Descripcion change; Codigo "A1" and Descripcion
    ''' "Alta" give "A1 Alta", and a Nothing part counts as empty.
    ''' </summary>
    Public ReadOnly Property CodigoDescripcion
        Get
            Return Codigo + " " + Descripcion
        End Get
    End Property

End Class
