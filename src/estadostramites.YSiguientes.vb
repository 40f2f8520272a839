' Defines two Entity Framework entity types, derived from EntityObject so an ObjectContext can
' track their changes: a state record, and a link record whose rows pair two states. Each scalar
' setter wraps its field write between ReportPropertyChanging and ReportPropertyChanged, which is
' how the context learns what to update. Navigation properties keep no fields of their own. They
' ask the entity's RelationshipManager for the collection or reference registered under a named
' association, so each association string must match the model exactly. A link row reaches its
' states through two separate associations, and a state sees link rows through two matching
' collections, one per association.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="estadostramites")> _
<Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class estadostramites
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new estadostramites object.
    '''</summary>
    '''<param name="idEstado">Initial value of idEstado.</param>
    '''<param name="tipo">Initial value of Tipo.</param>
    Public Shared Function Createestadostramites(ByVal idEstado As Integer, ByVal tipo As Integer) As estadostramites
        ' Only the two non-nullable columns are set here, so Codigo and Descripcion start as
        ' Nothing until assigned.
        Dim estadostramites As New estadostramites()
        estadostramites.idEstado = idEstado
        estadostramites.Tipo = tipo
        Return estadostramites
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idEstado() As Integer
        Get
            Return Me._idEstado
        End Get
        Set
            ' The key setter skips equal values, so reassigning the same id raises no change
            ' notification. The framework's tracker rejects real key changes on an entity that is
            ' already attached.
            If (Me._idEstado <> value) Then
                Me.ReportPropertyChanging("idEstado")
                ' SetValidValue returns the integer unchanged; it is wrapped here so every scalar
                ' setter has the same shape.
                Me._idEstado = StructuralObject.SetValidValue(value, "idEstado")
                Me.ReportPropertyChanged("idEstado")
            End If
        End Set
    End Property
    Private _idEstado As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            ' Unlike the key, this setter notifies on every assignment, even when the value is the
            ' same. The entity can therefore be marked modified without a real change.
            Me.ReportPropertyChanging("Codigo")
            ' The true argument marks the column as nullable, so Nothing is stored as given and
            ' not rejected.
            Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=true)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set
            ' Tipo is non-nullable, but as an Integer it can never be Nothing, so SetValidValue
            ' has nothing to reject.
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramites_estadostramites", "estadostramitessiguientes")> _
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    Public Property estadostramitessiguientes() As EntityCollection(Of estadostramitessiguientes)
        Get
            ' Returns the live collection of link rows joined to this state through the first
            ' association, so adding or removing items changes the relationships the context
            ' tracks.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadostramitessiguientes)("BRISATRAModel.FK_estadostramites_estadostramites", "estadostramitessiguientes")
        End Get
        Set
            ' A Nothing assignment is ignored, so this setter cannot detach the collection. It
            ' only installs a non-empty instance, as happens during deserialization.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadostramitessiguientes)("BRISATRAModel.FK_estadostramites_estadostramites", "estadostramitessiguientes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramites_estadostramites1", "estadostramitessiguientes")> _
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    Public Property estadostramitessiguientes1() As EntityCollection(Of estadostramitessiguientes)
        Get
            ' Same target entity type as the collection above but a different association name, so
            ' the two collections hold different link rows for the same state.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadostramitessiguientes)("BRISATRAModel.FK_estadostramites_estadostramites1", "estadostramitessiguientes")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadostramitessiguientes)("BRISATRAModel.FK_estadostramites_estadostramites1", "estadostramitessiguientes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposactuacionestramites_estadostramites", "tiposactuacionestramites")> _
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    Public Property tiposactuacionestramites() As EntityCollection(Of tiposactuacionestramites)
        Get
            ' Gives the rows of tiposactuacionestramites related to this state. As with the other
            ' collections, the association name must match the model or the lookup fails.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "tiposactuacionestramites")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposactuacionestramites)("BRISATRAModel.FK_tiposactuacionestramites_estadostramites", "tiposactuacionestramites", value)
            End If
        End Set
    End Property

    #End Region

    ''' <summary>
    ''' Not an EDM property, so it is not mapped to a column and works only on the values already
    ''' loaded. The ampersand operator treats Nothing as an empty string. Codigo "A1" with
    ''' Descripcion "Alta" gives "A1 Alta", and a missing Codigo gives " Alta", with a leading
    ''' space.
    ''' </summary>
    Public ReadOnly Property CodigoDescripcion() As String
        Get
            Return Codigo & " " & Descripcion
        End Get
    End Property

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="estadostramitessiguientes")> _
<Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class estadostramitessiguientes
    Inherits EntityObject
    #Region "Factory Method"

    '''<summary>
    ''' Create a new estadostramitessiguientes object.
    '''</summary>
    '''<param name="idEstadoTLSiguiente">Initial value of idEstadoTLSiguiente.</param>
    '''<param name="idEstadoPadre">Initial value of idEstadoPadre.</param>
    '''<param name="idEstadoHijo">Initial value of idEstadoHijo.</param>
    Public Shared Function Createestadostramitessiguientes(ByVal idEstadoTLSiguiente As Integer, ByVal idEstadoPadre As Integer, ByVal idEstadoHijo As Integer) As estadostramitessiguientes
        ' All three values are non-nullable integers, so any of them left unset would simply stay
        ' 0.
        Dim estadostramitessiguientes As New estadostramitessiguientes()
        estadostramitessiguientes.idEstadoTLSiguiente = idEstadoTLSiguiente
        estadostramitessiguientes.idEstadoPadre = idEstadoPadre
        estadostramitessiguientes.idEstadoHijo = idEstadoHijo
        Return estadostramitessiguientes
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idEstadoTLSiguiente() As Integer
        Get
            Return Me._idEstadoTLSiguiente
        End Get
        Set
            ' The key is guarded the same way as idEstado, so assigning the current id again does
            ' not report a key change.
            If (Me._idEstadoTLSiguiente <> value) Then
                Me.ReportPropertyChanging("idEstadoTLSiguiente")
                Me._idEstadoTLSiguiente = StructuralObject.SetValidValue(value, "idEstadoTLSiguiente")
                Me.ReportPropertyChanged("idEstadoTLSiguiente")
            End If
        End Set
    End Property
    Private _idEstadoTLSiguiente As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idEstadoPadre() As Integer
        Get
            Return Me._idEstadoPadre
        End Get
        Set
            ' The foreign-key ids are plain integers set separately from the navigation references
            ' below; the setter does not load or check the related state.
            Me.ReportPropertyChanging("idEstadoPadre")
            Me._idEstadoPadre = StructuralObject.SetValidValue(value, "idEstadoPadre")
            Me.ReportPropertyChanged("idEstadoPadre")
        End Set
    End Property
    Private _idEstadoPadre As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=false)> _
    <DataMemberAttribute()> _
    Public Property idEstadoHijo() As Integer
        Get
            Return Me._idEstadoHijo
        End Get
        Set
            Me.ReportPropertyChanging("idEstadoHijo")
            Me._idEstadoHijo = StructuralObject.SetValidValue(value, "idEstadoHijo")
            Me.ReportPropertyChanged("idEstadoHijo")
        End Set
    End Property
    Private _idEstadoHijo As Integer

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramites_estadostramites", "estadostramites")> _
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    Public Property estadostramites() As estadostramites
        Get
            ' Reads through the EntityReference and returns its Value. The result is Nothing when
            ' the related state is neither loaded nor attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites", "estadostramites").Value
        End Get
        Set
            ' Assigning a state here updates the relationship in the context, and assigning
            ' Nothing clears it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites", "estadostramites").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property estadostramitesReference() As EntityReference(Of estadostramites)
        Get
            ' Exposes the EntityReference itself, so callers can call Load or inspect IsLoaded. It
            ' is hidden from designers by BrowsableAttribute(False).
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites", "estadostramites")
        End Get
        Set
            ' As with the collections, Nothing is ignored; only a supplied reference object is
            ' installed under the association.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites", "estadostramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramites_estadostramites1", "estadostramites")> _
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    Public Property estadostramites1() As estadostramites
        Get
            ' Uses the second association. It leads to the same entity type as estadostramites but
            ' may point at a different state, so the two must not be swapped.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites1", "estadostramites").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites1", "estadostramites").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property estadostramites1Reference() As EntityReference(Of estadostramites)
        Get
            ' Holds the reference for the second association, which pairs with the
            ' estadostramitessiguientes1 collection on the state side.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites1", "estadostramites")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadostramites)("BRISATRAModel.FK_estadostramites_estadostramites1", "estadostramites", value)
            End If
        End Set
    End Property

    #End Region

End Class
