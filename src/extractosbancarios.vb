' An Entity Framework ObjectContext entity with eight scalar properties, none of them nullable: a
' key, two ids, three dates and two Double balances. It links to one cajas row and one usuarios
' row through entity/reference property pairs, and to many movimientosbancarios rows through an
' EntityCollection. All of these links are resolved by relationship and role name through the
' RelationshipManager. Each scalar setter runs the Changing hook, ReportPropertyChanging,
' SetValidValue, ReportPropertyChanged and the Changed hook in order. Only the key setter first
' compares against the stored value.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="extractosbancarios"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class extractosbancarios
    Inherits EntityObject
    ''' <summary>
    ''' Leaves the ids at 0, the dates at DateTime.MinValue and both balances at 0.0. Entity
    ''' Framework builds rows through a parameterless constructor like this one.
    ''' </summary>
    Public Sub New()
    End Sub
    '''<summary>
    ''' Create a new extractosbancarios object.
    '''</summary>
    '''<param name="idExtracto">Initial value of the idExtracto property.</param>
    '''<param name="idCaja">Initial value of the idCaja property.</param>
    '''<param name="fechaInicial">Initial value of the FechaInicial property.</param>
    '''<param name="fechaFinal">Initial value of the FechaFinal property.</param>
    '''<param name="saldoAnterior">Initial value of the SaldoAnterior property.</param>
    '''<param name="fechaLectura">Initial value of the FechaLectura property.</param>
    '''<param name="idUsuario">Initial value of the idUsuario property.</param>
    '''<param name="saldoFinal">Initial value of the SaldoFinal property.</param>
    Public Shared Function Createextractosbancarios(ByVal idExtracto As Global.System.Int32, ByVal idCaja As Global.System.Int32, ByVal fechaInicial As Global.System.DateTime, ByVal fechaFinal As Global.System.DateTime, ByVal saldoAnterior As Global.System.Double, ByVal fechaLectura As Global.System.DateTime, ByVal idUsuario As Global.System.Int32, ByVal saldoFinal As Global.System.Double) As extractosbancarios
        ' Takes one parameter per scalar property because none is nullable. After it returns, only
        ' the navigation properties are unset, and the object is detached until added to a
        ' context.
        Dim extractosbancarios As New extractosbancarios
        ' A key of 0 leaves the fresh object unchanged, because the key setter skips equal values.
        extractosbancarios.idExtracto = idExtracto
        extractosbancarios.idCaja = idCaja
        extractosbancarios.FechaInicial = fechaInicial
        extractosbancarios.FechaFinal = fechaFinal
        ' Both balances are stored exactly as passed; the factory does not derive SaldoFinal from
        ' SaldoAnterior or from any movements.
        extractosbancarios.SaldoAnterior = saldoAnterior
        extractosbancarios.FechaLectura = fechaLectura
        extractosbancarios.idUsuario = idUsuario
        extractosbancarios.SaldoFinal = saldoFinal
        Return extractosbancarios
    End Function

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idExtracto() As Global.System.Int32
        Get
            Return _idExtracto
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only a differing key runs the hooks and reports. Re-assigning the same key is
            ' silent, unlike every other setter in this class.
            If _idExtracto <> value Then
                OnidExtractoChanging(value)
                ' The changing report comes before the write so the tracker can keep the original
                ' key.
                ReportPropertyChanging("idExtracto")
                _idExtracto = StructuralObject.SetValidValue(value, "idExtracto")
                ReportPropertyChanged("idExtracto")
                OnidExtractoChanged()
            End If
        End Set
    End Property
    Private _idExtracto As Global.System.Int32
    Partial Private Sub OnidExtractoChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidExtractoChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idCaja() As Global.System.Int32
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Global.System.Int32)
            ' This setter does not compare first, so every assignment reports a change, even of
            ' the same value. It does not touch the cajas navigation property.
            OnidCajaChanging(value)
            ReportPropertyChanging("idCaja")
            _idCaja = StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
            OnidCajaChanged()
        End Set
    End Property
    Private _idCaja As Global.System.Int32
    Partial Private Sub OnidCajaChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidCajaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaInicial() As Global.System.DateTime
        Get
            Return _FechaInicial
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' FechaInicial and FechaFinal are set independently, and nothing here requires the
            ' start to fall on or before the end.
            OnFechaInicialChanging(value)
            ReportPropertyChanging("FechaInicial")
            ' The DateTime is stored with its time part and Kind unchanged.
            _FechaInicial = StructuralObject.SetValidValue(value, "FechaInicial")
            ReportPropertyChanged("FechaInicial")
            OnFechaInicialChanged()
        End Set
    End Property
    Private _FechaInicial As Global.System.DateTime
    Partial Private Sub OnFechaInicialChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaInicialChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaFinal() As Global.System.DateTime
        Get
            Return _FechaFinal
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' Same unconditional sequence as FechaInicial; any DateTime is accepted.
            OnFechaFinalChanging(value)
            ReportPropertyChanging("FechaFinal")
            _FechaFinal = StructuralObject.SetValidValue(value, "FechaFinal")
            ReportPropertyChanged("FechaFinal")
            OnFechaFinalChanged()
        End Set
    End Property
    Private _FechaFinal As Global.System.DateTime
    Partial Private Sub OnFechaFinalChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaFinalChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property SaldoAnterior() As Global.System.Double
        Get
            Return _SaldoAnterior
        End Get
        Set(ByVal value As Global.System.Double)
            ' Double is binary floating point, so a value such as 0.1 is held only approximately,
            ' and sums of balances can differ from exact decimal totals in the last digits.
            ' Negative values, zero and NaN are all stored as given.
            OnSaldoAnteriorChanging(value)
            ReportPropertyChanging("SaldoAnterior")
            _SaldoAnterior = StructuralObject.SetValidValue(value, "SaldoAnterior")
            ReportPropertyChanged("SaldoAnterior")
            OnSaldoAnteriorChanged()
        End Set
    End Property
    Private _SaldoAnterior As Global.System.Double
    Partial Private Sub OnSaldoAnteriorChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnSaldoAnteriorChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaLectura() As Global.System.DateTime
        Get
            Return _FechaLectura
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' Independent of FechaInicial and FechaFinal; no relation between the three dates is
            ' enforced.
            OnFechaLecturaChanging(value)
            ReportPropertyChanging("FechaLectura")
            _FechaLectura = StructuralObject.SetValidValue(value, "FechaLectura")
            ReportPropertyChanged("FechaLectura")
            OnFechaLecturaChanged()
        End Set
    End Property
    Private _FechaLectura As Global.System.DateTime
    Partial Private Sub OnFechaLecturaChanging(ByVal value As Global.System.DateTime)
    End Sub
    Partial Private Sub OnFechaLecturaChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Int32
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Holds only the scalar id. This setter does not touch the usuarios navigation
            ' property.
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Global.System.Int32
    Partial Private Sub OnidUsuarioChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property SaldoFinal() As Global.System.Double
        Get
            Return _SaldoFinal
        End Get
        Set(ByVal value As Global.System.Double)
            ' Stored as given, with no check against SaldoAnterior or against the linked
            ' movimientosbancarios.
            OnSaldoFinalChanging(value)
            ReportPropertyChanging("SaldoFinal")
            _SaldoFinal = StructuralObject.SetValidValue(value, "SaldoFinal")
            ReportPropertyChanged("SaldoFinal")
            OnSaldoFinalChanged()
        End Set
    End Property
    Private _SaldoFinal As Global.System.Double
    Partial Private Sub OnSaldoFinalChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnSaldoFinalChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_extractosbancarios_cajas", "cajas")> _
    Public Property cajas() As cajas
        Get
            ' Resolves the linked cajas by relationship FK_extractosbancarios_cajas and role
            ' cajas. Value is Nothing when no entity is linked, and a mistyped name fails only at
            ' run time.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_extractosbancarios_cajas", "cajas").Value
        End Get
        Set(ByVal value As cajas)
            ' Assigning Nothing unlinks; assigning an entity makes it the single linked cajas.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_extractosbancarios_cajas", "cajas").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property cajasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cajas)
        Get
            ' Returns the reference object, for callers that need Load, IsLoaded or EntityKey.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_extractosbancarios_cajas", "cajas")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cajas))
            ' Nothing is ignored, so this setter cannot clear the reference.
            If (value IsNot Nothing) Then
                ' As a DataMember, the reference can come in here during DataContract
                ' deserialization and be bound to this entity.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("BRISATRAModel.FK_extractosbancarios_cajas", "cajas", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_extractosbancarios_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            ' Same pattern as cajas, using relationship FK_extractosbancarios_usuarios and role
            ' usuarios.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_extractosbancarios_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' Assigning Nothing removes the usuarios link; idUsuario is not changed by this
            ' setter.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_extractosbancarios_usuarios", "usuarios").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            ' Returns the usuarios reference object rather than the entity.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_extractosbancarios_usuarios", "usuarios")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios))
            ' Nothing is ignored as in the other reference setters.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_extractosbancarios_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientosbancarios_extractosbancarios", "movimientosbancarios")> _
    Public Property movimientosbancarios() As EntityCollection(Of movimientosbancarios)
        Get
            ' Returns the EntityCollection held by the relationship manager, not a copy. Callers
            ' add and remove movimientosbancarios through it rather than assigning a new
            ' collection, and it may be empty until related rows are loaded or added.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosbancarios)("BRISATRAModel.FK_movimientosbancarios_extractosbancarios", "movimientosbancarios")
        End Get
        Set(ByVal value As EntityCollection(Of movimientosbancarios))
            ' Nothing is ignored. A non-Nothing collection is handed to
            ' InitializeRelatedCollection, which lets DataContract deserialization supply this
            ' DataMember.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosbancarios)("BRISATRAModel.FK_movimientosbancarios_extractosbancarios", "movimientosbancarios", value)
            End If
        End Set
    End Property

#End Region

End Class
