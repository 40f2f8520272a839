' Defines the entity class for one liquidation record. It holds scalar columns (the key, a number,
' a form code, a total, dates, and ids of a minuta, cash movement, cheque, ledger entry and
' discount invoice) and navigation properties to the related rows. The shared factory fills the
' non-nullable columns through the public setters; every nullable column keeps its default of
' Nothing until set. Every setter wraps the store in ReportPropertyChanging and
' ReportPropertyChanged so the entity framework's change tracking sees the edit. Navigation
' members do not store anything themselves: each asks the RelationshipManager for the reference or
' collection named by its relationship string.
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
''' <summary>
''' The namespace and type name in this attribute tie the class to the BRISATRAModel metadata, and
''' the relationship strings below must use the same namespace.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="liquidaciones")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class liquidaciones
    Inherits EntityObject
    #Region "Factoría miembro"
    
    ''' <summary>
    ''' Only the six non-nullable columns are parameters, so idMovimientoCaja, idTalon,
    ''' FechaImpresion, idAsiento, idFacturaDto and FechaContabilizacion start as Nothing. The
    ''' instance is not attached to any context; it must be added to one before it is saved.
    ''' </summary>
    Public Shared Function Createliquidaciones(ByVal idLiquidacion As Int32, ByVal numeroLiquidacion As Int32, ByVal idMinuta As Int32, ByVal formaLiquidacion As Int32, ByVal totalLiquidacion As Double, ByVal fechaLiquidacion As Date) As liquidaciones
        Dim liquidaciones As New liquidaciones()
        liquidaciones.idLiquidacion = idLiquidacion
        liquidaciones.NumeroLiquidacion = numeroLiquidacion
        liquidaciones.idMinuta = idMinuta
        liquidaciones.FormaLiquidacion = formaLiquidacion
        liquidaciones.TotalLiquidacion = totalLiquidacion
        liquidaciones.FechaLiquidacion = fechaLiquidacion
        Return liquidaciones
    End Function

    #End Region
    #Region "Propiedades primitivas"
    
    ''' <summary>
    ''' idLiquidacion is the entity key, as EntityKeyProperty:=True marks; it is the only member
    ''' here flagged that way.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idLiquidacion() As Int32
        Get
            Return _idLiquidacion
        End Get
        Set
            ' The key setter skips both notifications when the value is unchanged; the other
            ' setters have no such check and report even a same-value assignment.
            If _idLiquidacion <> Value Then
                ReportPropertyChanging("idLiquidacion")
                _idLiquidacion = StructuralObject.SetValidValue(Value,"idLiquidacion")
                ReportPropertyChanged("idLiquidacion")
            End If
        End Set
    End Property
    Private _idLiquidacion As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroLiquidacion() As Int32
        Get
            Return _NumeroLiquidacion
        End Get
        Set
            ' For non-nullable value types such as Int32, SetValidValue takes no nullability flag,
            ' because the type itself cannot hold Nothing.
            ReportPropertyChanging("NumeroLiquidacion")
            _NumeroLiquidacion = StructuralObject.SetValidValue(Value, "NumeroLiquidacion")
            ReportPropertyChanged("NumeroLiquidacion")
        End Set
    End Property
    Private _NumeroLiquidacion As Int32
    
    ''' <summary>
    ''' Nullable columns use Nullable(Of Int32), so Nothing is a valid value and clears the id, for
    ''' example on a liquidation with no cash movement.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idMovimientoCaja() As Global.System.Nullable(Of Int32)
        Get
            Return _idMovimientoCaja
        End Get
        Set
            ReportPropertyChanging("idMovimientoCaja")
            _idMovimientoCaja = StructuralObject.SetValidValue(Value, "idMovimientoCaja")
            ReportPropertyChanged("idMovimientoCaja")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing unless set, since the factory never assigns it.
    ''' </summary>
    Private _idMovimientoCaja As Global.System.Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idMinuta() As Int32
        Get
            Return _idMinuta
        End Get
        Set
            ' idMinuta holds only the id; the minutas navigation property further down reaches the
            ' related row through the RelationshipManager, a separate member from this scalar.
            ReportPropertyChanging("idMinuta")
            _idMinuta = StructuralObject.SetValidValue(Value, "idMinuta")
            ReportPropertyChanged("idMinuta")
        End Set
    End Property
    Private _idMinuta As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FormaLiquidacion() As Int32
        Get
            Return _FormaLiquidacion
        End Get
        Set
            ' FormaLiquidacion is a plain Int32 code; its valid values are not checked here, so
            ' any integer is accepted.
            ReportPropertyChanging("FormaLiquidacion")
            _FormaLiquidacion = StructuralObject.SetValidValue(Value, "FormaLiquidacion")
            ReportPropertyChanged("FormaLiquidacion")
        End Set
    End Property
    Private _FormaLiquidacion As Int32
    
    ''' <summary>
    ''' The cheque id is optional in the same way as idMovimientoCaja; the related row is reached
    ''' through talones.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTalon() As Global.System.Nullable(Of Int32)
        Get
            Return _idTalon
        End Get
        Set
            ReportPropertyChanging("idTalon")
            _idTalon = StructuralObject.SetValidValue(Value, "idTalon")
            ReportPropertyChanged("idTalon")
        End Set
    End Property
    Private _idTalon As Global.System.Nullable(Of Int32)
    
    ''' <summary>
    ''' Nullable date: Nothing is a valid value and is kept as such.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaImpresion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaImpresion
        End Get
        Set
            ReportPropertyChanging("FechaImpresion")
            _FechaImpresion = StructuralObject.SetValidValue(Value, "FechaImpresion")
            ReportPropertyChanged("FechaImpresion")
        End Set
    End Property
    Private _FechaImpresion As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' The total is stored as Double, so amounts are binary floating point; a sum such as 0.1 + 0.2
    ''' does not come out as exactly 0.3.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TotalLiquidacion() As Double
        Get
            Return _TotalLiquidacion
        End Get
        Set
            ReportPropertyChanging("TotalLiquidacion")
            _TotalLiquidacion = StructuralObject.SetValidValue(Value, "TotalLiquidacion")
            ReportPropertyChanged("TotalLiquidacion")
        End Set
    End Property
    Private _TotalLiquidacion As Double
    
    ''' <summary>
    ''' Optional id of the related ledger entry; the asientos property reaches the same relationship
    ''' by name.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idAsiento() As Global.System.Nullable(Of Int32)
        Get
            Return _idAsiento
        End Get
        Set
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(Value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property
    Private _idAsiento As Global.System.Nullable(Of Int32)
    
    ''' <summary>
    ''' Optional id of a discount invoice; it has no navigation property of its own in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idFacturaDto() As Global.System.Nullable(Of Int32)
        Get
            Return _idFacturaDto
        End Get
        Set
            ReportPropertyChanging("idFacturaDto")
            _idFacturaDto = StructuralObject.SetValidValue(Value, "idFacturaDto")
            ReportPropertyChanged("idFacturaDto")
        End Set
    End Property
    Private _idFacturaDto As Global.System.Nullable(Of Int32)
    
    ''' <summary>
    ''' Unlike the other dates this one is non-nullable Date, so a row created without the factory
    ''' holds Date's default value until it is set.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaLiquidacion() As Date
        Get
            Return _FechaLiquidacion
        End Get
        Set
            ReportPropertyChanging("FechaLiquidacion")
            _FechaLiquidacion = StructuralObject.SetValidValue(Value, "FechaLiquidacion")
            ReportPropertyChanged("FechaLiquidacion")
        End Set
    End Property
    Private _FechaLiquidacion As Date
    
    ''' <summary>
    ''' Optional date, Nothing until set, like FechaImpresion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaContabilizacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaContabilizacion
        End Get
        Set
            ReportPropertyChanging("FechaContabilizacion")
            _FechaContabilizacion = StructuralObject.SetValidValue(Value, "FechaContabilizacion")
            ReportPropertyChanged("FechaContabilizacion")
        End Set
    End Property
    Private _FechaContabilizacion As Global.System.Nullable(Of Date)
    #End Region
    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' Navigation properties carry XmlIgnore and SoapIgnore, so XML and SOAP serialization skip the
    ''' related objects, while DataMember still includes them in data-contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_asientos", "asientos")> _
    Public Property asientos() As asientos
        Get
            ' GetRelatedReference looks the relationship up by "namespace.name" and role; Value is
            ' the related entity currently held by that reference, or Nothing.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_liquidaciones_asientos", "asientos").Value
        End Get
        Set
            ' Assigning through the reference's Value changes which row the relationship points
            ' to; assigning Nothing clears the link.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_liquidaciones_asientos", "asientos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, for example to load or inspect the link;
    ''' Browsable(false) hides it from property-grid designers.
    ''' </summary>
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_liquidaciones_asientos", "asientos")
        End Get
        Set
            ' Assigning Nothing here is ignored; a non-null reference is passed to
            ' InitializeRelatedReference so a reference built outside the entity is bound to this
            ' relationship.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("BRISATRAModel.FK_liquidaciones_asientos", "asientos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This relationship is one-to-many, so the property returns an EntityCollection rather than a
    ''' single entity; rows are added to or removed from the collection, not assigned.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesliquidaciones_liquidaciones", "detallesliquidaciones")> _
    Public Property detallesliquidaciones() As EntityCollection(Of detallesliquidaciones)
        Get
            ' The same collection object is returned for the same relationship and role, so
            ' changes made through it are seen by later reads.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesliquidaciones)("BRISATRAModel.FK_detallesliquidaciones_liquidaciones", "detallesliquidaciones")
        End Get
        Set
            ' As with the reference setters, Nothing is ignored and only a non-null collection is
            ' bound through InitializeRelatedCollection.
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesliquidaciones)("BRISATRAModel.FK_detallesliquidaciones_liquidaciones", "detallesliquidaciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Reference to the issued invoice through FK_liquidaciones_facturasemitidas; this class has no
    ''' scalar column for that id.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_facturasemitidas", "facturasemitidas")> _
    Public Property facturasemitidas() As facturasemitidas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_liquidaciones_facturasemitidas", "facturasemitidas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_liquidaciones_facturasemitidas", "facturasemitidas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property facturasemitidasReference() As EntityReference(Of facturasemitidas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_liquidaciones_facturasemitidas", "facturasemitidas")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_liquidaciones_facturasemitidas", "facturasemitidas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-entity link to the minuta; the role name "minutas" must match the one in the model
    ''' metadata for the lookup to succeed.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_minutas", "minutas")> _
    Public Property minutas() As minutas
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of minutas)("BRISATRAModel.FK_liquidaciones_minutas", "minutas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of minutas)("BRISATRAModel.FK_liquidaciones_minutas", "minutas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property minutasReference() As EntityReference(Of minutas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of minutas)("BRISATRAModel.FK_liquidaciones_minutas", "minutas")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of minutas)("BRISATRAModel.FK_liquidaciones_minutas", "minutas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-entity link to the cash movement, over the same relationship pattern as asientos.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_movimientoscaja", "movimientoscaja")> _
    Public Property movimientoscaja() As movimientoscaja
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("BRISATRAModel.FK_liquidaciones_movimientoscaja", "movimientoscaja").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("BRISATRAModel.FK_liquidaciones_movimientoscaja", "movimientoscaja").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property movimientoscajaReference() As EntityReference(Of movimientoscaja)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("BRISATRAModel.FK_liquidaciones_movimientoscaja", "movimientoscaja")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of movimientoscaja)("BRISATRAModel.FK_liquidaciones_movimientoscaja", "movimientoscaja", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-entity link to the cheque row; get and set go through the same reference object as
    ''' talonesReference below.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_talones", "talones")> _
    Public Property talones() As talones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of talones)("BRISATRAModel.FK_liquidaciones_talones", "talones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of talones)("BRISATRAModel.FK_liquidaciones_talones", "talones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),DataMemberAttribute()> _
    Public Property talonesReference() As EntityReference(Of talones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of talones)("BRISATRAModel.FK_liquidaciones_talones", "talones")
        End Get
        Set
            If (Not value Is Nothing) Then
                ' Binds a caller-supplied talones reference; like the other Reference setters it
                ' does nothing for Nothing.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of talones)("BRISATRAModel.FK_liquidaciones_talones", "talones", value)
            End If
        End Set
    End Property
    #End Region

End Class
