' Represents one link row that refers to the estadostramitacioneslicencias type twice, holding its
' own integer key plus the ids idEstadoPadre and idEstadoHijo. Each of its two references belongs
' to a separate relationship and is the single-valued end of one of the two collections declared
' on estadostramitacioneslicencias. Setting a reference here and adding to the matching collection
' there therefore describe the same link. Each reference is exposed twice, once as the related
' entity and once as the EntityReference that holds it. Scalar setters report changes to the
' change tracker.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
' The estadostramitacioneslicenciassiguientes object is implemented by the estadostramitacioneslicenciassiguientes entity type.
'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityType(NamespaceName:="BRISATRAModel", Name:="estadostramitacioneslicenciassiguientes"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Partial Public Class estadostramitacioneslicenciassiguientes
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
#Region "Factory Method"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' Create a new estadostramitacioneslicenciassiguientes object.
    ''' </summary>
    ''' <param name="idEstadoTLSiguiente">Initial value of the idEstadoTLSiguiente property.</param>
    ''' <param name="idEstadoPadre">Initial value of the idEstadoPadre property.</param>
    ''' <param name="idEstadoHijo">Initial value of the idEstadoHijo property.</param>
    Public Shared Function Createestadostramitacioneslicenciassiguientes(ByVal idEstadoTLSiguiente As Integer, ByVal idEstadoPadre As Integer, ByVal idEstadoHijo As Integer) As estadostramitacioneslicenciassiguientes
        ' All three arguments are required because none of the three columns is nullable. Both
        ' navigation references are left unset.
        Dim estadostramitacioneslicenciassiguientes As New estadostramitacioneslicenciassiguientes()
        estadostramitacioneslicenciassiguientes.idEstadoTLSiguiente = idEstadoTLSiguiente
        estadostramitacioneslicenciassiguientes.idEstadoPadre = idEstadoPadre
        estadostramitacioneslicenciassiguientes.idEstadoHijo = idEstadoHijo
        Return estadostramitacioneslicenciassiguientes
    End Function

#End Region
#Region "Primitive Properties"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property idEstadoTLSiguiente() As Integer
        Get
            Return Me._idEstadoTLSiguiente
        End Get
        Set(ByVal value As Integer)
            ' As with the other entity's key, a change is reported only when the value differs, so
            ' the factory's assignment of 0 to a fresh object raises nothing. Once the object is
            ' tracked, Entity Framework does not allow the key to change.
            If (Me._idEstadoTLSiguiente <> value) Then
                Me.ReportPropertyChanging("idEstadoTLSiguiente")
                Me._idEstadoTLSiguiente = StructuralObject.SetValidValue(value, "idEstadoTLSiguiente")
                Me.ReportPropertyChanged("idEstadoTLSiguiente")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key, which defaults to 0.
    ''' </summary>
    Private _idEstadoTLSiguiente As Integer

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property idEstadoPadre() As Integer
        Get
            Return Me._idEstadoPadre
        End Get
        Set(ByVal value As Integer)
            ' No equality check here: every assignment is reported even when the value is
            ' unchanged. SetValidValue without a nullable flag is the overload for a non-nullable
            ' Integer.
            Me.ReportPropertyChanging("idEstadoPadre")
            Me._idEstadoPadre = StructuralObject.SetValidValue(value, "idEstadoPadre")
            Me.ReportPropertyChanged("idEstadoPadre")
        End Set
    End Property
    Private _idEstadoPadre As Integer

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
    DataMemberAttribute()> _
    Public Property idEstadoHijo() As Integer
        Get
            Return Me._idEstadoHijo
        End Get
        Set(ByVal value As Integer)
            ' Same pattern as idEstadoPadre. Which id column backs either relationship below is
            ' set by the model mapping, not by this class.
            Me.ReportPropertyChanging("idEstadoHijo")
            Me._idEstadoHijo = StructuralObject.SetValidValue(value, "idEstadoHijo")
            Me.ReportPropertyChanged("idEstadoHijo")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for idEstadoHijo, which defaults to 0.
    ''' </summary>
    Private _idEstadoHijo As Integer

#End Region
#Region "Navigation Properties"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
    SoapIgnoreAttribute(), _
    DataMemberAttribute(), _
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicencias")> _
    Public Property estadostramitacioneslicencias() As estadostramitacioneslicencias
        Get
            ' Returns the Value of the EntityReference for this relationship and role. The result
            ' is Nothing when no related state is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicencias").Value
        End Get
        Set(ByVal value As estadostramitacioneslicencias)
            ' The assignment goes through the EntityReference, so Entity Framework adds this
            ' object to the estadostramitacioneslicenciassiguientes collection of the assigned
            ' state. Assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicencias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, hidden from designers by Browsable False, for operations
    ''' the plain property cannot reach, such as reading its EntityKey or calling Load.
    ''' </summary>
    <BrowsableAttribute(False), _
    DataMemberAttribute()> _
    Public Property estadostramitacioneslicenciasReference() As EntityReference(Of estadostramitacioneslicencias)
        Get
            ' Looked up on each call by the same relationship and role names as the property
            ' above, so both see one link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicencias")
        End Get
        Set(ByVal value As EntityReference(Of estadostramitacioneslicencias))
            ' A Nothing argument is ignored. A non-null reference is registered with the
            ' relationship manager for this relationship and role.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicencias_estadostramitacioneslicencias1", "estadostramitacioneslicencias", value)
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
    EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicencias")> _
    Public Property estadostramitacioneslicencias1() As estadostramitacioneslicencias
        Get
            ' The same state type reached through the second relationship, whose many end is the
            ' estadostramitacioneslicenciassiguientes1 collection. It can point to a different
            ' state than the first reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicencias").Value
        End Get
        Set(ByVal value As estadostramitacioneslicencias)
            ' Same fixup as the first reference, but the object goes into the other collection on
            ' the assigned state.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicencias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' EntityReference for the second relationship. Its relationship name must match the one used
    ''' by estadostramitacioneslicencias1, or the two properties would read and write different
    ''' links.
    ''' </summary>
    <BrowsableAttribute(False), _
    DataMemberAttribute()> _
    Public Property estadostramitacioneslicencias1Reference() As EntityReference(Of estadostramitacioneslicencias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicencias")
        End Get
        Set(ByVal value As EntityReference(Of estadostramitacioneslicencias))
            ' Nothing is ignored, as with the first reference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of estadostramitacioneslicencias)("BRISATRAModel.FK_estadostramitacioneslicenciassiguientes_estadostramitacioneslicencias", "estadostramitacioneslicencias", value)
            End If
        End Set
    End Property

#End Region

End Class
