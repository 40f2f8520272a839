' Maps one row of the estadostramitacioneslicencias entity set of the BRISATRAModel model onto an
' Entity Framework EntityObject, with an integer key, two nullable text columns and five
' navigation collections. Each scalar setter wraps its assignment in ReportPropertyChanging and
' ReportPropertyChanged, so the context's change tracker and any PropertyChanged listeners see the
' edit. No collection is held in a field. Each getter asks the relationship manager for the
' collection under a fixed relationship and role name, so Entity Framework does the loading and
' the fixup. CodigoDescripcion is computed from the two text properties.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
' The estadostramitacioneslicencias object is implemented by the estadostramitacioneslicencias entity type.
'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityType(NamespaceName:="BRISATRAModel", Name:="estadostramitacioneslicencias"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class estadostramitacioneslicencias
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' Create a new estadostramitacioneslicencias object.
    ''' </summary>
    ''' <param name="idEstado">Initial value of the idEstado property.</param>
    Public Shared Function Createestadostramitacioneslicencias(ByVal idEstado As Integer) As estadostramitacioneslicencias
        ' Only the key is set. Codigo and Descripcion stay Nothing, which their mappings allow
        ' because both are declared nullable.
        Dim estadostramitacioneslicencias As New estadostramitacioneslicencias()
        estadostramitacioneslicencias.idEstado = idEstado
        Return estadostramitacioneslicencias
    End Function

#End Region
#Region "Primitive Properties"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property idEstado() As Integer
        Get
            Return Me._idEstado
        End Get
        Set(ByVal value As Integer)
            ' The equality test means that assigning the current key again raises no notification.
            ' On a fresh object, as built by the factory, idEstado is 0, so assigning 0 does
            ' nothing. Entity Framework does not allow the key of a tracked entity to be modified,
            ' so set it before the object is attached.
            If (Me._idEstado <> value) Then
                Me.ReportPropertyChanging("idEstado")
                ' For a non-nullable Integer, SetValidValue returns the value as given.
                Me._idEstado = StructuralObject.SetValidValue(value, "idEstado")
                Me.ReportPropertyChanged("idEstado")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key, which stays 0 until it is set.
    ''' </summary>
    Private _idEstado As Integer

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            ' There is no equality check here, unlike idEstado, so every assignment reports a
            ' change even when the new text equals the old.
            Me.ReportPropertyChanging("Codigo")
            ' The True argument marks the column nullable, so Nothing is accepted. With a False
            ' flag, SetValidValue would throw on Nothing.
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
    DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            ' Same rules as Codigo: every assignment is reported, and Nothing is allowed.
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

#End Region
#Region "Navigation Properties"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
    SoapIgnoreAttribute(), _
    DataMemberAttribute(), _
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicenciassiguientes")> _
    Public Property estadostramitacioneslicenciassiguientes() As EntityCollection(Of estadostramitacioneslicenciassiguientes)
        Get
            ' The collection is looked up on each call by relationship name and target role rather
            ' than cached. Its other end is the estadostramitacioneslicencias reference in
            ' estadostramitacioneslicenciassiguientes. Because of XmlIgnore and SoapIgnore, only
            ' data contract serialization carries it, and the class's IsReference setting writes
            ' shared objects and cycles back to this state only once.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadostramitacioneslicenciassiguientes)("BRISATRAModel.FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicenciassiguientes")
        End Get
        Set(ByVal value As EntityCollection(Of estadostramitacioneslicenciassiguientes))
            ' Assigning Nothing is ignored and the existing collection stays. A non-null value is
            ' registered with the relationship manager as this role's collection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadostramitacioneslicenciassiguientes)("BRISATRAModel.FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicenciassiguientes", value)
            End If
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
    SoapIgnoreAttribute(), _
    DataMemberAttribute(), _
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicenciassiguientes")> _
    Public Property estadostramitacioneslicenciassiguientes1() As EntityCollection(Of estadostramitacioneslicenciassiguientes)
        Get
            ' A second collection of the same type, reached through a different relationship whose
            ' other end is the estadostramitacioneslicencias1 reference in
            ' estadostramitacioneslicenciassiguientes. The two relationship names must stay
            ' distinct from each other and matched to their counterparts.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadostramitacioneslicenciassiguientes)("BRISATRAModel.FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicenciassiguientes")
        End Get
        Set(ByVal value As EntityCollection(Of estadostramitacioneslicenciassiguientes))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadostramitacioneslicenciassiguientes)("BRISATRAModel.FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicenciassiguientes", value)
            End If
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
    SoapIgnoreAttribute(), _
    DataMemberAttribute(), _
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionestramites_estadostramitacioneslicencias", "gestionestramites")> _
    Public Property gestionestramites() As EntityCollection(Of gestionestramites)
        Get
            ' Rows of gestionestramites linked through their own relationship, resolved the same
            ' way on every read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_estadostramitacioneslicencias", "gestionestramites")
        End Get
        Set(ByVal value As EntityCollection(Of gestionestramites))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_estadostramitacioneslicencias", "gestionestramites", value)
            End If
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
    SoapIgnoreAttribute(), _
    DataMemberAttribute(), _
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposactuacionestramites_estadostramitacioneslicencias", "tiposactuacionestramites")> _
    Public Property tiposactuacionestramites() As EntityCollection(Of tiposactuacionestramites)
        Get
            ' The same lookup pattern for tiposactuacionestramites rows.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramitacioneslicencias", "tiposactuacionestramites")
        End Get
        Set(ByVal value As EntityCollection(Of tiposactuacionestramites))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramitacioneslicencias", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
    SoapIgnoreAttribute(), _
    DataMemberAttribute(), _
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tramitacioneslicencias_estadostramitacioneslicencias", "tramitacioneslicencias")> _
    Public Property tramitacioneslicencias() As EntityCollection(Of tramitacioneslicencias)
        Get
            ' Rows of tramitacioneslicencias linked to this state, with the same rule that a
            ' Nothing value is ignored in the setter.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_estadostramitacioneslicencias", "tramitacioneslicencias")
        End Get
        Set(ByVal value As EntityCollection(Of tramitacioneslicencias))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tramitacioneslicencias)("BRISATRAModel.FK_tramitacioneslicencias_estadostramitacioneslicencias", "tramitacioneslicencias", value)
            End If
        End Set
    End Property

#End Region
#Region "Propiedades extendidas"
    ''' <summary>
    ''' Computed, not mapped: it has no EdmScalarProperty or DataMember attribute, so it is neither
    ''' stored nor part of data contract serialization. No change notification is raised for it when
    ''' Codigo or Descripcion changes.
    ''' </summary>
    Public ReadOnly Property CodigoDescripcion() As String
        Get
            ' With String operands, + concatenates and treats Nothing as empty. Codigo "01" and
            ' Descripcion "Alta" give "01 Alta". Codigo Nothing with the same Descripcion gives "
            ' Alta", and both Nothing give a single space.
            Return Me.Codigo + " " + Me.Descripcion
        End Get
    End Property

#End Region

End Class
