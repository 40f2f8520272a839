Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' A line of a fee statement, tied to one statement through idMinuta. Importe is nullable, so a
''' line can carry no amount, and any total built from these lines has to decide how to treat
''' Nothing.
''' </summary>
<Serializable(), _
 EdmEntityType(NamespaceName:="BRISATRAModel", Name:="detalleminutas"), _
 DataContract(IsReference:=True)> _
Public Class detalleminutas
    Inherits EntityObject
    #Region "Factory Method"
    ''' <summary>
    ''' Create a new detalleminutas object.
    ''' </summary>
    ''' <param name="idDetalleMinuta">Initial value of the idDetalleMinuta property.</param>
    ''' <param name="idMinuta">Initial value of the idMinuta property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    ''' <param name="fase">Initial value of the Fase property.</param>
    ''' <param name="concepto">Initial value of the Concepto property.</param>
    Public Shared Function Createdetalleminutas(ByVal idDetalleMinuta As Global.System.Int32, ByVal idMinuta As Global.System.Int32, ByVal tipo As Global.System.Int32, ByVal fase As Global.System.String, ByVal concepto As Global.System.String) As detalleminutas
        ' Fase and Concepto are non-nullable strings. Passing Nothing throws ConstraintException
        ' from their setters, so the factory fails before returning. An empty string is accepted.
        Dim detalle As New detalleminutas()
        detalle.idDetalleMinuta = idDetalleMinuta
        detalle.idMinuta = idMinuta
        detalle.Tipo = tipo
        detalle.Fase = fase
        detalle.Concepto = concepto
        Return detalle
    End Function

    #End Region

    #Region "Primitive Properties"
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), _
     DataMember()> _
    Public Property idDetalleMinuta() As Global.System.Int32
        Get
            Return _idDetalleMinuta
        End Get
        Set(ByVal value As Global.System.Int32)
            ' idDetalleMinuta is the key. It reports a change only when the value really differs,
            ' because a tracked entity cannot have its key changed.
            If (_idDetalleMinuta <> value) Then
                ReportPropertyChanging("idDetalleMinuta")
                _idDetalleMinuta = StructuralObject.SetValidValue(value, "idDetalleMinuta")
                ReportPropertyChanged("idDetalleMinuta")
            End If
        End Set
    End Property
    Private _idDetalleMinuta As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property idMinuta() As Global.System.Int32
        Get
            Return _idMinuta
        End Get
        Set(ByVal value As Global.System.Int32)
            ReportPropertyChanging("idMinuta")
            _idMinuta = StructuralObject.SetValidValue(value, "idMinuta")
            ReportPropertyChanged("idMinuta")
        End Set
    End Property
    Private _idMinuta As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property TipoOE() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _TipoOE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' TipoOE is optional, unlike Tipo, so Nothing is a valid value here.
            ReportPropertyChanging("TipoOE")
            _TipoOE = StructuralObject.SetValidValue(value, "TipoOE")
            ReportPropertyChanged("TipoOE")
        End Set
    End Property
    Private _TipoOE As Global.System.Nullable(Of Global.System.Int32)
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property Tipo() As Global.System.Int32
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Global.System.Int32)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Global.System.Int32
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property Fase() As Global.System.String
        Get
            Return _Fase
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Fase")
            ' The False argument marks the column as non-nullable, so SetValidValue throws
            ' ConstraintException for Nothing. At that point ReportPropertyChanging has already
            ' been raised but the field keeps its old value.
            _Fase = StructuralObject.SetValidValue(value, False, "Fase")
            ReportPropertyChanged("Fase")
        End Set
    End Property
    Private _Fase As Global.System.String
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), _
     DataMember()> _
    Public Property Concepto() As Global.System.String
        Get
            Return _Concepto
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Concepto")
            _Concepto = StructuralObject.SetValidValue(value, False, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As Global.System.String
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), _
     DataMember()> _
    Public Property Importe() As Global.System.Nullable(Of Global.System.Double)
        Get
            ' Double is binary floating point, so an amount like 0.1 is not exact. Sums over
            ' several lines can differ from the decimal total in the last digits.
            Return _Importe
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Double))
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Global.System.Double)

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <XmlIgnore(), _
     SoapIgnore(), _
     DataMember(), _
     EdmRelationshipNavigationProperty("BRISATRAModel", "FK_detalleminutas_minutas", "minutas")> _
    Public Property minutas() As minutas
        Get
            ' Value is Nothing when the parent statement is not loaded, even though idMinuta is
            ' always set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of minutas)("BRISATRAModel.FK_detalleminutas_minutas", "minutas").Value
        End Get
        Set(ByVal value As minutas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of minutas)("BRISATRAModel.FK_detalleminutas_minutas", "minutas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Nu ha definido ninguna documentación de propiedad en el esquema.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property minutasReference() As EntityReference(Of minutas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of minutas)("BRISATRAModel.FK_detalleminutas_minutas", "minutas")
        End Get
        Set(ByVal value As EntityReference(Of minutas))
            ' A Nothing reference is ignored so that deserialization cannot wipe an existing
            ' reference.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of minutas)("BRISATRAModel.FK_detalleminutas_minutas", "minutas", value)
            End If
        End Set
    End Property

    #End Region

End Class
