' Represents one row of the DetallesFacturasRecibidas entity type in the BRISATRAModel conceptual
' model as an Entity Framework EntityObject whose changes the object context tracks. Values arrive
' through the shared factory or through the property setters, and each setter brackets its field
' assignment with ReportPropertyChanging and ReportPropertyChanged so an attached context can
' record the old value and mark the property modified. Two navigation properties reach the related
' conceptosapuntes and FacturasRecibidas entities through the inherited RelationshipManager, which
' holds the relationship state the entity and its Reference companions share. The Reference
' companions expose the underlying EntityReference objects so data contract serialization can
' carry and restore those links.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

''' <summary>
''' EdmEntityTypeAttribute binds this class to the model entity by namespace and name, so both
''' strings must match the model exactly. IsReference on the data contract makes the serializer
''' preserve object identity, so a cycle such as detail to invoice and back is written once instead
''' of recursing forever.
''' </summary>
<Serializable()>
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="DetallesFacturasRecibidas")>
<System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class DetallesFacturasRecibidas
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear un nuevo objeto DetallesFacturasRecibidas.
    '''</summary>
    '''<param name="idDetalle">Valor inicial de la propiedad idDetalle.</param>
    '''<param name="idFactura">Valor inicial de la propiedad idFactura.</param>
    '''<param name="cuentaGastos">Valor inicial de la propiedad CuentaGastos.</param>
    '''<param name="partidaPresupuestaria">Valor inicial de la propiedad PartidaPresupuestaria.</param>
    '''<param name="concepto">Valor inicial de la propiedad Concepto.</param>
    '''<param name="importe">Valor inicial de la propiedad Importe.</param>
    '''<param name="porcentajeIVA">Valor inicial de la propiedad PorcentajeIVA.</param>
    '''<param name="deducible">Valor inicial de la propiedad Deducible.</param>
    '''<param name="porcentajeIRPF">Valor inicial de la propiedad PorcentajeIRPF.</param>
    Public Shared Function CreateDetallesFacturasRecibidas(idDetalle As Int32, idFactura As Int32, cuentaGastos As String, partidaPresupuestaria As String, concepto As String, importe As Double, porcentajeIVA As Double, deducible As Boolean, porcentajeIRPF As Double) As DetallesFacturasRecibidas
        ' Assigns only the non-nullable scalar properties, through the same setters a caller would
        ' use, so every value passes SetValidValue; idConcepto and Observaciones are left at
        ' Nothing. Passing Nothing for any of the four string arguments makes the matching setter
        ' throw, and no object is returned.
        Dim nuevoDetalle As New DetallesFacturasRecibidas()
        nuevoDetalle.idDetalle = idDetalle
        nuevoDetalle.idFactura = idFactura
        nuevoDetalle.CuentaGastos = cuentaGastos
        nuevoDetalle.PartidaPresupuestaria = partidaPresupuestaria
        nuevoDetalle.Concepto = concepto
        nuevoDetalle.Importe = importe
        nuevoDetalle.PorcentajeIVA = porcentajeIVA
        nuevoDetalle.Deducible = deducible
        nuevoDetalle.PorcentajeIRPF = porcentajeIRPF
        Return nuevoDetalle
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDetalle As Int32
        Get
            Return _idDetalle
        End Get
        Set(ByVal value As Int32)
            ' The key setter is the only one in this class guarded by an equality check, so
            ' assigning the value it already holds, such as 5 over 5, raises no change
            ' notifications; a different value, such as 6 over 5, goes through the full Changing,
            ' validate, Changed sequence.
            If _idDetalle <> value Then
                ReportPropertyChanging("idDetalle")
                _idDetalle = StructuralObject.SetValidValue(value, "idDetalle")
                ReportPropertyChanged("idDetalle")
            End If
        End Set
    End Property
    Private _idDetalle As Int32

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFactura As Int32
        Get
            Return _idFactura
        End Get
        Set(ByVal value As Int32)
            ' Unlike the key, this and every other non-key setter reports a change even when the
            ' new value equals the old one, so re-assigning an identical value still passes
            ' through the change-tracking calls.
            ReportPropertyChanging("idFactura")
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Int32

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CuentaGastos As String
        Get
            Return _CuentaGastos
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CuentaGastos")
            ' The False argument declares the string non-nullable, so SetValidValue throws a
            ' ConstraintException on Nothing; by then ReportPropertyChanging has already run, but
            ' the field keeps its previous value. An empty string is accepted.
            _CuentaGastos = StructuralObject.SetValidValue(value, False, "CuentaGastos")
            ReportPropertyChanged("CuentaGastos")
        End Set
    End Property
    Private _CuentaGastos As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PartidaPresupuestaria As String
        Get
            Return _PartidaPresupuestaria
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("PartidaPresupuestaria")
            _PartidaPresupuestaria = StructuralObject.SetValidValue(value, False, "PartidaPresupuestaria")
            ReportPropertyChanged("PartidaPresupuestaria")
        End Set
    End Property
    Private _PartidaPresupuestaria As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idConcepto As Nullable(Of Int32)
        Get
            Return _idConcepto
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ReportPropertyChanging("idConcepto")
            ' Declared nullable both in the attribute and in its type, so Nothing is a valid value
            ' here and the factory never sets it.
            _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
            ReportPropertyChanged("idConcepto")
        End Set
    End Property
    Private _idConcepto As Nullable(Of Int32)

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Concepto As String
        Get
            Return _Concepto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Concepto")
            _Concepto = StructuralObject.SetValidValue(value, False, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Importe As Double
        Get
            Return _Importe
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Double

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PorcentajeIVA As Double
        Get
            Return _PorcentajeIVA
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeIVA")
            _PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property
    Private _PorcentajeIVA As Double

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Deducible As Boolean
        Get
            Return _Deducible
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Deducible")
            _Deducible = StructuralObject.SetValidValue(value, "Deducible")
            ReportPropertyChanged("Deducible")
        End Set
    End Property
    Private _Deducible As Boolean

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            ' Passing True lets Nothing through, matching IsNullable:=true in the attribute; this
            ' is the only string property in the class that accepts Nothing.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PorcentajeIRPF As Double
        Get
            Return _PorcentajeIRPF
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("PorcentajeIRPF")
            _PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            ReportPropertyChanged("PorcentajeIRPF")
        End Set
    End Property
    Private _PorcentajeIRPF As Double

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP serialization, while
    ''' DataMember still includes it in data contract serialization. The association and role names
    ''' in the attribute must match the strings passed to the RelationshipManager below.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), SoapIgnoreAttribute(), System.Runtime.Serialization.DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DetallesFacturasRecibidas_conceptosapuntes", "conceptosapuntes")>
    Public Property conceptosapuntes As conceptosapuntes
        Get
            ' Reads the related entity from the EntityReference that the RelationshipManager keeps
            ' for this association and role; the names are resolved at run time, so a misspelling
            ' fails there rather than at compile time.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("BRISATRAModel.FK_DetallesFacturasRecibidas_conceptosapuntes", "conceptosapuntes").Value
        End Get
        Set(ByVal value As conceptosapuntes)
            ' Assigning Value changes the relationship itself, so an attached context sees it as a
            ' relationship change rather than a scalar property change.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("BRISATRAModel.FK_DetallesFacturasRecibidas_conceptosapuntes", "conceptosapuntes").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(false), System.Runtime.Serialization.DataMemberAttribute()>
    Public Property conceptosapuntesReference As EntityReference(Of conceptosapuntes)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("BRISATRAModel.FK_DetallesFacturasRecibidas_conceptosapuntes", "conceptosapuntes")
        End Get
        Set(ByVal value As EntityReference(Of conceptosapuntes))
            ' A Nothing argument is silently ignored, leaving the existing reference in place. A
            ' non-null reference, such as one produced by deserialization, is attached to this
            ' entity's RelationshipManager under the same association and role names the
            ' navigation property uses.
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conceptosapuntes)("BRISATRAModel.FK_DetallesFacturasRecibidas_conceptosapuntes", "conceptosapuntes", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), SoapIgnoreAttribute(), System.Runtime.Serialization.DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DetallesFacturasRecibidas_FacturasRecibidas", "FacturasRecibidas")>
    Public Property FacturasRecibidas As FacturasRecibidas
        Get
            ' Same pattern as conceptosapuntes, but for the FacturasRecibidas association; the
            ' navigation property and its Reference companion must keep identical association and
            ' role strings.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_FacturasRecibidas", "FacturasRecibidas").Value
        End Get
        Set(ByVal value As FacturasRecibidas)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_FacturasRecibidas", "FacturasRecibidas").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(false), System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FacturasRecibidasReference As EntityReference(Of FacturasRecibidas)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_FacturasRecibidas", "FacturasRecibidas")
        End Get
        Set(ByVal value As EntityReference(Of FacturasRecibidas))
            If (Not value Is Nothing) Then
                ' Initializes rather than replaces the reference, so the property getter
                ' afterwards returns the EntityReference that was passed in here.
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_FacturasRecibidas", "FacturasRecibidas", value)
            End If
        End Set
    End Property

End Class
