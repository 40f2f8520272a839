' Maps one suscripciones row as an Entity Framework ObjectContext entity that links a Colegiados
' row to a TiposCategoriasPublicacionesWeb category. Scalar setters run ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged in that order, so the change tracker
' records each write. The two navigation properties delegate to the RelationshipManager by
' association and role name strings.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' A member's subscription to a publication category, mapped to BRISATRAModel.suscripciones. Only the
''' key and idTipoCategoria are required. The member, e-mails and date may be absent.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="suscripciones"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class suscripciones
    Inherits EntityObject
    
    ''' <summary>
    ''' Creates an instance that belongs to no context, setting the two non-nullable ints through
    ''' their setters. idColegiado, emails and FechaSuscripcion stay Nothing, and no related entity
    ''' is set. For example, Createsuscripciones(0, 3) leaves idSuscripcion at 0 with no
    ''' notification, because the key guard sees no change from the default, and sets
    ''' idTipoCategoria to 3 with full notification.
    ''' </summary>
    Public Shared Function Createsuscripciones(idSuscripcion As Integer, idTipoCategoria As Integer) As suscripciones
        Dim suscripciones As New suscripciones()
        suscripciones.idSuscripcion = idSuscripcion
        suscripciones.idTipoCategoria = idTipoCategoria
        Return suscripciones
    End Function

    '''<summary>
    ''' There are no comments for Properties\idSuscripcion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSuscripcion() As Integer
        Get
            Return _idSuscripcion
        End Get
        Set
            ' The equality guard exists only on the key. Assigning the same value raises nothing,
            ' while a real change on an attached entity is rejected by the state manager inside
            ' ReportPropertyChanging.
            If (_idSuscripcion <> Value) Then
                ReportPropertyChanging("idSuscripcion")
                _idSuscripcion = StructuralObject.SetValidValue(Value, "idSuscripcion")
                ReportPropertyChanged("idSuscripcion")
            End If
        End Set
    End Property
    Private _idSuscripcion As Integer

    '''<summary>
    ''' There are no comments for Properties\idColegiado in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idColegiado() As Nullable(Of Integer)
        Get
            Return _idColegiado
        End Get
        Set
            ' Nothing is a valid stored value here. This class does not keep idColegiado in step
            ' with the Colegiados reference, so the two can differ until the context reconciles
            ' them.
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(Value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Nullable(Of Integer)

    '''<summary>
    ''' There are no comments for Properties\idTipoCategoria in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoCategoria() As Integer
        Get
            Return _idTipoCategoria
        End Get
        Set
            ReportPropertyChanging("idTipoCategoria")
            ' No equality check, so assigning the current category id still reports a change.
            _idTipoCategoria = StructuralObject.SetValidValue(Value, "idTipoCategoria")
            ReportPropertyChanged("idTipoCategoria")
        End Set
    End Property
    Private _idTipoCategoria As Integer

    '''<summary>
    ''' There are no comments for Properties\emails in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property emails() As String
        Get
            Return _emails
        End Get
        Set
            ReportPropertyChanging("emails")
            ' The true argument allows Nothing, so SetValidValue accepts null and empty strings
            ' alike. The string is stored as given, with no format check.
            _emails = StructuralObject.SetValidValue(Value, true, "emails")
            ReportPropertyChanged("emails")
        End Set
    End Property
    Private _emails As String

    '''<summary>
    ''' There are no comments for Properties\FechaSuscripcion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaSuscripcion() As Nullable(Of Date)
        Get
            Return _FechaSuscripcion
        End Get
        Set
            ReportPropertyChanging("FechaSuscripcion")
            ' Nothing means no date was stored. SetValidValue passes the value through without any
            ' range check.
            _FechaSuscripcion = StructuralObject.SetValidValue(Value, "FechaSuscripcion")
            ReportPropertyChanged("FechaSuscripcion")
        End Set
    End Property
    Private _FechaSuscripcion As Nullable(Of Date)

    '''<summary>
    ''' There are no comments for Colegiados in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_suscripciones_Colegiados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            ' Returns Nothing when the reference currently holds no member, for example when it
            ' has not been loaded or none is related.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_suscripciones_Colegiados", "Colegiados").Value
        End Get
        Set
            ' Assigning Nothing removes the link to the member, and assigning a Colegiados entity
            ' replaces it.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_suscripciones_Colegiados", "Colegiados").Value = Value
        End Set
    End Property

    '''<summary>
    ''' There are no comments for Colegiados in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_suscripciones_Colegiados", "Colegiados")
        End Get
        Set
            ' Nothing is ignored, so this setter cannot clear the relationship. Data contract
            ' deserialization supplies the reference object through it.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_suscripciones_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' There are no comments for TiposCategoriasPublicacionesWeb in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_suscripciones_tiposCategoriaPubWeb", "TiposCategoriasPublicacionesWeb")>  _
    Public Property TiposCategoriasPublicacionesWeb() As TiposCategoriasPublicacionesWeb
        Get
            ' The role is named TiposCategoriasPublicacionesWeb within the association
            ' FK_suscripciones_tiposCategoriaPubWeb. Both strings must stay spelled exactly as in
            ' the model, because the relationship manager matches them by name.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_suscripciones_tiposCategoriaPubWeb", "TiposCategoriasPublicacionesWeb").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_suscripciones_tiposCategoriaPubWeb", "TiposCategoriasPublicacionesWeb").Value = Value
        End Set
    End Property

    '''<summary>
    ''' There are no comments for TiposCategoriasPublicacionesWeb in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property TiposCategoriasPublicacionesWebReference() As EntityReference(Of TiposCategoriasPublicacionesWeb)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_suscripciones_tiposCategoriaPubWeb", "TiposCategoriasPublicacionesWeb")
        End Get
        Set
            ' As with ColegiadosReference, only a non-null reference is installed, and Nothing
            ' leaves the current one in place.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_suscripciones_tiposCategoriaPubWeb", "TiposCategoriasPublicacionesWeb", value)
            End If
        End Set
    End Property

End Class
