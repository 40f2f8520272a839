' Maps one row of the historicoestadostramites entity in BRISATRAModel onto an Entity Framework
' EntityObject. The row holds a key, a state value, a tramite id, three optional Correos ids with
' three optional dates, and an optional user id. Each scalar setter writes its field between
' ReportPropertyChanging and ReportPropertyChanged, so the change tracker and property-changed
' listeners see the old value before the new one. Navigation properties keep no fields of their
' own: each reads or writes the Value of an EntityReference that the RelationshipManager holds for
' one named association and target role. DataContract with IsReference lets data-contract
' serialization keep shared and cyclic references, such as the self-association, as single
' objects, while XmlIgnore and SoapIgnore leave related entities out of XML and SOAP output.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadoc Available
'''</summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="historicoestadostramites"),  _
 DataContract(IsReference:=true)>  _
Public Class historicoestadostramites
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new historicoestadostramites object.
    '''</summary>
    '''<param name="idHistoricoEstado">Initial value of idHistoricoEstado.</param>
    '''<param name="estado">Initial value of Estado.</param>
    '''<param name="idTramite">Initial value of idTramite.</param>
    Public Shared Function Createhistoricoestadostramites(ByVal idHistoricoEstado As Global.System.Int32, ByVal estado As Global.System.Int32, ByVal idTramite As Global.System.Int32) As historicoestadostramites
        ' Builds the object with only the three non-nullable columns set, so the nullable ids and
        ' dates stay Nothing. For example, Createhistoricoestadostramites(5, 2, 40) gives
        ' idHistoricoEstado 5, Estado 2 and idTramite 40. The object belongs to no context until a
        ' caller adds it.
        Dim historicoestadostramites As New historicoestadostramites()
        ' The assignment goes through the property setter rather than the field, so the key's
        ' equality check runs. The field still holds its default of 0 here, so passing 0 skips
        ' both notifications and leaves the field as it was.
        historicoestadostramites.idHistoricoEstado = idHistoricoEstado
        historicoestadostramites.Estado = estado
        historicoestadostramites.idTramite = idTramite
        Return historicoestadostramites
    End Function
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idHistoricoEstado() As Global.System.Int32
        Get
            Return Me._idHistoricoEstado
        End Get
        Set
            ' Unlike the other setters, the key reports a change only when the value really
            ' differs. Entity Framework rejects a key edit on an entity that a context tracks
            ' inside ReportPropertyChanging. The guard lets a repeated assignment, such as 7 over
            ' 7, pass silently, while a different value on a tracked object still fails at that
            ' call.
            If (Me._idHistoricoEstado <> value) Then
                ' Changing is raised before the field is written and Changed after it, so the
                ' tracker can capture the original value first. A write placed outside this pair
                ' would not be seen as an edit.
                Me.ReportPropertyChanging("idHistoricoEstado")
                Me._idHistoricoEstado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idHistoricoEstado")
                Me.ReportPropertyChanged("idHistoricoEstado")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key, which starts at 0 on a new object until the factory or a
    ''' caller sets it.
    ''' </summary>
    Private _idHistoricoEstado As Global.System.Int32
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Estado() As Global.System.Int32
        Get
            Return Me._Estado
        End Get
        Set
            ' This setter has no equality check, so assigning the current number still raises both
            ' notifications. The tracker may therefore count Estado as modified even when the
            ' value stays the same.
            Me.ReportPropertyChanging("Estado")
            Me._Estado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    ''' <summary>
    ''' Non-nullable state value, which stays 0 until the factory or the setter stores another
    ''' number.
    ''' </summary>
    Private _Estado As Global.System.Int32
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTramite() As Global.System.Int32
        Get
            Return Me._idTramite
        End Get
        Set
            ' Like Estado, idTramite raises notifications on every assignment. This setter touches
            ' only the scalar and never tramitesReference, which is a separate member.
            Me.ReportPropertyChanging("idTramite")
            Me._idTramite = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTramite")
            Me.ReportPropertyChanged("idTramite")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the non-nullable tramite id, with a default of 0.
    ''' </summary>
    Private _idTramite As Global.System.Int32
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCorreoAviso1() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idCorreoAviso1
        End Get
        Set
            ' Nothing is a valid value here, matching IsNullable:=true, so the id is cleared by
            ' assigning Nothing. That assignment raises the same pair of notifications as a number
            ' does.
            Me.ReportPropertyChanging("idCorreoAviso1")
            Me._idCorreoAviso1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreoAviso1")
            Me.ReportPropertyChanged("idCorreoAviso1")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until a value is assigned, because the factory does not set it.
    ''' </summary>
    Private _idCorreoAviso1 As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCorreoAviso2() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idCorreoAviso2
        End Get
        Set
            ' Follows the same pattern as idCorreoAviso1. The three idCorreoAviso slots are set
            ' independently, so any subset of them can hold a value.
            Me.ReportPropertyChanging("idCorreoAviso2")
            Me._idCorreoAviso2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreoAviso2")
            Me.ReportPropertyChanged("idCorreoAviso2")
        End Set
    End Property
    Private _idCorreoAviso2 As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCorreoAviso3() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idCorreoAviso3
        End Get
        Set
            ' The third Correos id slot, with no check against the other two slots or against
            ' FechaAviso3.
            Me.ReportPropertyChanging("idCorreoAviso3")
            Me._idCorreoAviso3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreoAviso3")
            Me.ReportPropertyChanged("idCorreoAviso3")
        End Set
    End Property
    Private _idCorreoAviso3 As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuario
        End Get
        Set
            ' An optional user id, stored apart from the usuarios navigation property further down
            ' the class.
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing on a new object, because the factory leaves it unset.
    ''' </summary>
    Private _idUsuario As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAviso1() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaAviso1
        End Get
        Set
            ' The date is stored as given, with no check against idCorreoAviso1 or the other
            ' FechaAviso values. Nothing means no date has been recorded.
            Me.ReportPropertyChanging("FechaAviso1")
            Me._FechaAviso1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAviso1")
            Me.ReportPropertyChanged("FechaAviso1")
        End Set
    End Property
    Private _FechaAviso1 As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAviso2() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaAviso2
        End Get
        Set
            ' Follows the same unguarded pattern as FechaAviso1, so each assignment notifies even
            ' when the date is unchanged.
            Me.ReportPropertyChanging("FechaAviso2")
            Me._FechaAviso2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAviso2")
            Me.ReportPropertyChanged("FechaAviso2")
        End Set
    End Property
    Private _FechaAviso2 As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAviso3() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaAviso3
        End Get
        Set
            ' The last scalar setter, which shares the notify-then-store-then-notify order of the
            ' others.
            Me.ReportPropertyChanging("FechaAviso3")
            Me._FechaAviso3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAviso3")
            Me.ReportPropertyChanged("FechaAviso3")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until set, like the other optional dates.
    ''' </summary>
    Private _FechaAviso3 As Global.System.Nullable(Of Global.System.DateTime)
    #End Region
    #Region "Navigation Properties"
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_Correos", "Correos")>  _
    Public Property Correos() As Correos
        Get
            ' Reads straight through to the reference's Value, so what comes back depends on what
            ' the relationship manager has loaded or been given.
            Return Me.CorreosReference.Value
        End Get
        Set
            ' Assigning an entity replaces the current related Correos, and assigning Nothing
            ' clears the link. Either change is made through the reference, not through a field.
            Me.CorreosReference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CorreosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Correos)
        Get
            ' The reference is looked up on each call by the full association name and the target
            ' role "Correos", and both strings must match the model. The three Correos
            ' associations share this role name and type, so only the association name tells them
            ' apart.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_historicoestadostramites_Correos", "Correos")
        End Get
        Set
            ' A Nothing value is ignored, so this setter cannot clear the link; clear it through
            ' Correos instead. A non-null reference goes to InitializeRelatedReference, the path
            ' used when a serialized entity is rebuilt with its DataMember references.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_historicoestadostramites_Correos", "Correos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_Correos1", "Correos")>  _
    Public Property Correos1() As Correos
        Get
            ' Works like Correos but over association FK_historicoestadostramites_Correos1, so
            ' this row can point at a different Correos row here.
            Return Me.Correos1Reference.Value
        End Get
        Set
            Me.Correos1Reference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property Correos1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Correos)
        Get
            ' Shares the target role and type with CorreosReference; only the association name
            ' differs, which lets Correos, Correos1 and Correos2 refer to three different rows.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_historicoestadostramites_Correos1", "Correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' The same rule as CorreosReference applies: a Nothing value is dropped, and only
                ' a real reference object is handed to the relationship manager.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_historicoestadostramites_Correos1", "Correos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_Correos2", "Correos")>  _
    Public Property Correos2() As Correos
        Get
            Return Me.Correos2Reference.Value
        End Get
        Set
            ' Setting Nothing here clears only the Correos2 link and leaves Correos and Correos1
            ' untouched.
            Me.Correos2Reference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property Correos2Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Correos)
        Get
            ' The association is FK_historicoestadostramites_Correos2, with the same "Correos"
            ' role as the other two.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_historicoestadostramites_Correos2", "Correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_historicoestadostramites_Correos2", "Correos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_historicoestadostramites", "historicoestadostramites1")>  _
    Public Property historicoestadostramites1() As historicoestadostramites
        Get
            ' This is a self-association. Both historicoestadostramites1 and
            ' historicoestadostramites2 use FK_historicoestadostramites_historicoestadostramites,
            ' and each one aims at a different end of it.
            Return Me.historicoestadostramites1Reference.Value
        End Get
        Set
            Me.historicoestadostramites1Reference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property historicoestadostramites1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of historicoestadostramites)
        Get
            ' Targets the role historicoestadostramites1, the end opposite to the one used by
            ' historicoestadostramites2Reference. Both ends are exposed as an EntityReference, so
            ' each end holds at most one entity.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_historicoestadostramites", "historicoestadostramites1")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_historicoestadostramites", "historicoestadostramites1", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_historicoestadostramites", "historicoestadostramites")>  _
    Public Property historicoestadostramites2() As historicoestadostramites
        Get
            Return Me.historicoestadostramites2Reference.Value
        End Get
        Set
            Me.historicoestadostramites2Reference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property historicoestadostramites2Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of historicoestadostramites)
        Get
            ' Targets the role historicoestadostramites. The relationship manager mirrors a link
            ' on the other object, so after A.historicoestadostramites1 = B, reading
            ' B.historicoestadostramites2 returns A.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_historicoestadostramites", "historicoestadostramites")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' A Nothing value is skipped here too. A link to another row is removed by
                ' assigning Nothing to historicoestadostramites2, not to this reference.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_historicoestadostramites", "historicoestadostramites", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_tramites", "tramites")>  _
    Public Property tramites() As tramites
        Get
            ' Returns the tramites held by the reference, which the relationship manager keeps
            ' apart from the idTramite scalar in this class.
            Return Me.tramitesReference.Value
        End Get
        Set
            Me.tramitesReference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property tramitesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of tramites)
        Get
            ' The association is FK_historicoestadostramites_tramites and the target role is
            ' tramites; both strings must match the model for the lookup to succeed.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_historicoestadostramites_tramites", "tramites")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_historicoestadostramites_tramites", "tramites", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            ' Reads the related usuarios through its reference, alongside the nullable idUsuario
            ' scalar.
            Return Me.usuariosReference.Value
        End Get
        Set
            ' Assigning Nothing removes the user link, and assigning an entity replaces it through
            ' usuariosReference.
            Me.usuariosReference.Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadoc Available
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_historicoestadostramites_usuarios", "usuarios")
        End Get
        Set
            ' Only a non-null reference is passed on, so assigning Nothing to usuariosReference
            ' leaves the current link in place.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_historicoestadostramites_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
