' An Entity Framework ObjectContext entity with an Int32 key and six optional fields, each of
' which may be Nothing. It links to one Colegiados entity and to two Enumeraciones entities, each
' through a navigation property and a matching EntityReference property, all resolved through the
' RelationshipManager by relationship and role name. The two Enumeraciones links share a role name
' and differ only in relationship name. Scalar setters run the Changing hook,
' ReportPropertyChanging, SetValidValue, ReportPropertyChanged and the Changed hook in that order.
' Only the key setter skips a value equal to the stored one.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="expedientescolegiados"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class expedientescolegiados
    Inherits EntityObject
    ''' <summary>
    ''' Leaves the key at 0 and every other scalar at Nothing. Entity Framework builds rows through
    ''' a parameterless constructor like this one.
    ''' </summary>
    Public Sub New()
    End Sub
    '''<summary>
    ''' Create a new expedientescolegiados object.
    '''</summary>
    '''<param name="idExpedienteColegiado">Initial value of the idExpedienteColegiado property.</param>
    Public Shared Function Createexpedientescolegiados(ByVal idExpedienteColegiado As Global.System.Int32) As expedientescolegiados
        ' Takes only the key because it is the sole non-nullable property; the other six
        ' properties remain Nothing until the caller sets them.
        Dim expedientescolegiados As New expedientescolegiados
        ' Passing 0 does nothing here, because the key setter ignores a value equal to the current
        ' one.
        expedientescolegiados.idExpedienteColegiado = idExpedienteColegiado
        Return expedientescolegiados
    End Function

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idExpedienteColegiado() As Global.System.Int32
        Get
            Return _idExpedienteColegiado
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only a changed key runs the hooks and reports. Example: setting 5 on a fresh object
            ' reports one change; setting 5 again reports nothing.
            If _idExpedienteColegiado <> value Then
                OnidExpedienteColegiadoChanging(value)
                ' The changing report must come before the field is written so the tracker can
                ' record the original key.
                ReportPropertyChanging("idExpedienteColegiado")
                _idExpedienteColegiado = StructuralObject.SetValidValue(value, "idExpedienteColegiado")
                ReportPropertyChanged("idExpedienteColegiado")
                OnidExpedienteColegiadoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 and changes only through the compare-then-set path above.
    ''' </summary>
    Private _idExpedienteColegiado As Global.System.Int32
    Partial Private Sub OnidExpedienteColegiadoChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidExpedienteColegiadoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idTipo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Nothing is a valid value and clears the id. This setter does not compare first, so
            ' every assignment reports a change.
            OnidTipoChanging(value)
            ReportPropertyChanging("idTipo")
            ' The Nullable overload of SetValidValue returns Nothing or any Int32 unchanged.
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
            OnidTipoChanged()
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidTipoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidTipoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idSubtipo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idSubtipo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Stored independently of idTipo. Nothing here checks that the two agree, or that one
            ' is set whenever the other is, and the Enumeraciones1 navigation property is not
            ' touched.
            OnidSubtipoChanging(value)
            ReportPropertyChanging("idSubtipo")
            _idSubtipo = StructuralObject.SetValidValue(value, "idSubtipo")
            ReportPropertyChanged("idSubtipo")
            OnidSubtipoChanged()
        End Set
    End Property
    Private _idSubtipo As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidSubtipoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidSubtipoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ' Runs the same hook and report sequence as the other non-key setters, with no
            ' equality check.
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' The True argument marks Descripcion as nullable, so Nothing is stored instead of
            ' raising a ConstraintException; empty and Nothing stay distinct.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As Global.System.String
    Partial Private Sub OnDescripcionChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ' Fecha and FechaFin are separate nullable dates. Any mix of Nothing and values is
            ' accepted, and their order is not checked here.
            OnFechaChanging(value)
            ReportPropertyChanging("Fecha")
            ' A non-Nothing DateTime is kept with its time part and Kind.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idColegiado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Holds only the scalar id. This setter does not touch the Colegiados navigation
            ' property below.
            OnidColegiadoChanging(value)
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
            OnidColegiadoChanged()
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidColegiadoChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidColegiadoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaFin() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ' Independent of Fecha, so an end date can be set while the start is Nothing, or the
            ' reverse.
            OnFechaFinChanging(value)
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
            OnFechaFinChanged()
        End Set
    End Property
    Private _FechaFin As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaFinChanging(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaFinChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_expedientescolegiados_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            ' Resolves the linked Colegiados by relationship FK_expedientescolegiados_Colegiados
            ' and role Colegiados. A mistyped name fails only at run time, and Value is Nothing
            ' when no entity is linked.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_expedientescolegiados_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            ' Assigning an entity makes it the single linked Colegiados; assigning Nothing unlinks
            ' it.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_expedientescolegiados_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            ' Returns the reference object rather than the entity, for callers that need Load,
            ' IsLoaded or EntityKey.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_expedientescolegiados_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados))
            ' Nothing is ignored, so this setter cannot clear an existing reference.
            If (value IsNot Nothing) Then
                ' As a DataMember, the reference can come in here during DataContract
                ' deserialization and be bound to this entity.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_expedientescolegiados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_expedientescolegiados_E00_TipoColegiado", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Enumeraciones and Enumeraciones1 both use the target role name Enumeraciones. Only
            ' the relationship name, here FK_expedientescolegiados_E00_TipoColegiado, tells the
            ' two links apart. Copying one block into the other without changing that string would
            ' make both properties read and write the same link.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E00_TipoColegiado", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Assigning Nothing clears only this link; the E01 link behind Enumeraciones1 is
            ' unaffected.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E00_TipoColegiado", "Enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property EnumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            ' Must use the same relationship name as Enumeraciones so that both properties expose
            ' one link.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E00_TipoColegiado", "Enumeraciones")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            ' Nothing is ignored here as in the other reference setters.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E00_TipoColegiado", "Enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_expedientescolegiados_E01_Subtipo", "Enumeraciones")> _
    Public Property Enumeraciones1() As Enumeraciones
        Get
            ' Uses FK_expedientescolegiados_E01_Subtipo, so a row can point to one Enumeraciones
            ' entity here and to a different one through Enumeraciones.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E01_Subtipo", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            ' Writes only the E01 link; the value held by Enumeraciones does not change.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E01_Subtipo", "Enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Enumeraciones1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            ' Returns the reference for the E01 link; it is a separate object from
            ' EnumeracionesReference even though the role names match.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E01_Subtipo", "Enumeraciones")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            If (value IsNot Nothing) Then
                ' Binds a supplied reference to the E01 relationship only.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_expedientescolegiados_E01_Subtipo", "Enumeraciones", value)
            End If
        End Set
    End Property

#End Region

End Class
