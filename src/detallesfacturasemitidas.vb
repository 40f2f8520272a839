Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' A line of an issued invoice with quantity, unit price and VAT percentage. It may point to a
''' catalogue concept through idConcepto, which is nullable. Descripcion is always required.
''' </summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="BRISATRAModel", Name:="detallesfacturasemitidas"), _
 DataContract(IsReference:=True)> _
Public Class detallesfacturasemitidas
    Inherits EntityObject
    #Region "Factory Method"
    ''' <summary>
    ''' Create a new detallesfacturasemitidas object.
    ''' </summary>
    ''' <param name="idDetalle">Initial value of the idDetalle property.</param>
    ''' <param name="idFactura">Initial value of the idFactura property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="cantidad">Initial value of the Cantidad property.</param>
    ''' <param name="precio">Initial value of the Precio property.</param>
    ''' <param name="porcentajeIVA">Initial value of the PorcentajeIVA property.</param>
    Public Shared Function Createdetallesfacturasemitidas(ByVal idDetalle As Global.System.Int32, ByVal idFactura As Global.System.Int32, ByVal descripcion As Global.System.String, ByVal cantidad As Global.System.Double, ByVal precio As Global.System.Double, ByVal porcentajeIVA As Global.System.Double) As detallesfacturasemitidas
        ' Descripcion must not be Nothing or its setter throws ConstraintException. The numeric
        ' parameters are Doubles and accept any value, including zero and negatives.
        Dim detalle As New detallesfacturasemitidas()
        detalle.idDetalle = idDetalle
        detalle.idFactura = idFactura
        detalle.Descripcion = descripcion
        detalle.Cantidad = cantidad
        detalle.Precio = precio
        detalle.PorcentajeIVA = porcentajeIVA
        Return detalle
    End Function

    #End Region

    #Region "Primitive Properties"
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property idDetalle() As Global.System.Int32
        Get
            Return _idDetalle
        End Get
        Set(ByVal value As Global.System.Int32)
            ' idDetalle is the key. The guard avoids reporting a change when the same value is
            ' reassigned to a tracked entity.
            If (_idDetalle <> value) Then
                ReportPropertyChanging("idDetalle")
                _idDetalle = StructuralObject.SetValidValue(value, "idDetalle")
                ReportPropertyChanged("idDetalle")
            End If
        End Set
    End Property
    Private _idDetalle As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property idFactura() As Global.System.Int32
        Get
            Return _idFactura
        End Get
        Set(ByVal value As Global.System.Int32)
            ReportPropertyChanging("idFactura")
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property idConcepto() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idConcepto
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Nothing means the line is not linked to a concept and rests on Descripcion alone.
            ReportPropertyChanging("idConcepto")
            _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
            ReportPropertyChanged("idConcepto")
        End Set
    End Property
    Private _idConcepto As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property Cantidad() As Global.System.Double
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Global.System.Double)
            ReportPropertyChanging("Cantidad")
            _Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            ReportPropertyChanged("Cantidad")
        End Set
    End Property
    Private _Cantidad As Global.System.Double
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property Precio() As Global.System.Double
        Get
            Return _Precio
        End Get
        Set(ByVal value As Global.System.Double)
            ReportPropertyChanging("Precio")
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
        End Set
    End Property
    Private _Precio As Global.System.Double
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property PorcentajeIVA() As Global.System.Double
        Get
            Return _PorcentajeIVA
        End Get
        Set(ByVal value As Global.System.Double)
            ' No range is enforced, so negative values or values above 100 are stored as given.
            ReportPropertyChanging("PorcentajeIVA")
            _PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property
    Private _PorcentajeIVA As Global.System.Double

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <XmlIgnore(), _
     SoapIgnore(), _
     DataMember(), _
     EdmRelationshipNavigationProperty("BRISATRAModel", "FK_detallesfacturasemitidas_conceptosfacturas", "conceptosfacturas")> _
    Public Property conceptosfacturas() As conceptosfacturas
        Get
            ' Value is Nothing when idConcepto is Nothing and also when the concept is simply not
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosfacturas)("BRISATRAModel.FK_detallesfacturasemitidas_conceptosfacturas", "conceptosfacturas").Value
        End Get
        Set(ByVal value As conceptosfacturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosfacturas)("BRISATRAModel.FK_detallesfacturasemitidas_conceptosfacturas", "conceptosfacturas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property conceptosfacturasReference() As EntityReference(Of conceptosfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosfacturas)("BRISATRAModel.FK_detallesfacturasemitidas_conceptosfacturas", "conceptosfacturas")
        End Get
        Set(ByVal value As EntityReference(Of conceptosfacturas))
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conceptosfacturas)("BRISATRAModel.FK_detallesfacturasemitidas_conceptosfacturas", "conceptosfacturas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <XmlIgnore(), _
     SoapIgnore(), _
     DataMember(), _
     EdmRelationshipNavigationProperty("BRISATRAModel", "FK_detallesfacturasemitidas_facturasemitidas", "facturasemitidas")> _
    Public Property facturasemitidas() As facturasemitidas
        Get
            ' Value is Nothing when the invoice is not loaded, even though idFactura is always
            ' set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_facturasemitidas", "facturasemitidas").Value
        End Get
        Set(ByVal value As facturasemitidas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_facturasemitidas", "facturasemitidas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property facturasemitidasReference() As EntityReference(Of facturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_facturasemitidas", "facturasemitidas")
        End Get
        Set(ByVal value As EntityReference(Of facturasemitidas))
            ' A Nothing reference is ignored so that deserialization cannot clear an existing
            ' reference.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_facturasemitidas", "facturasemitidas", value)
            End If
        End Set
    End Property

    #End Region


    ''' <summary>
    ''' Importe is computed and not mapped. It has no EdmScalarProperty or DataMember, so it is
    ''' never stored or sent by the data contract serializer, and receivers rebuild it from Cantidad
    ''' and Precio. PorcentajeIVA is not applied: with Cantidad 3 and Precio 12.5 the result is 37.5
    ''' whatever the VAT percentage is.
    ''' </summary>
    Public ReadOnly Property Importe() As Double
        Get
            ' This is a Double product, so 0.1 * 3 gives 0.30000000000000004 and exact comparisons
            ' can fail. Changing Cantidad or Precio raises PropertyChanged only for those names,
            ' never for Importe, so bound views of Importe do not refresh by themselves.
            Return Me.Cantidad * Me.Precio
        End Get

    End Property
End Class
