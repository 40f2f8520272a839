' Represents one row of the detallesliquidaciones entity type in the BRISATRAModel model as an
' Entity Framework EntityObject tracked by an object context. It uses the same pattern as the
' received-invoice detail entity: a shared factory fills the required values, and each scalar
' setter reports the change to the context before and after validating and storing the value.
' Related Enumeraciones and liquidaciones entities are reached through the inherited
' RelationshipManager by association and role name strings. The Reference properties exposing each
' EntityReference let data contract serialization carry those links.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<Serializable()>
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="detallesliquidaciones")>
<System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class detallesliquidaciones
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear un nuevo objeto detallesliquidaciones.
    '''</summary>
    '''<param name="idDetalleLiquidacion">Valor inicial de la propiedad idDetalleLiquidacion.</param>
    '''<param name="idLiquidacion">Valor inicial de la propiedad idLiquidacion.</param>
    '''<param name="idConcepto">Valor inicial de la propiedad idConcepto.</param>
    '''<param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    Public Shared Function Createdetallesliquidaciones(idDetalleLiquidacion As Int32, idLiquidacion As Int32, idConcepto As Int32, descripcion As String) As detallesliquidaciones
        ' Only the four non-nullable properties are taken as arguments; Importe is nullable and
        ' stays Nothing until set. A Nothing descripcion makes the Descripcion setter throw, so no
        ' entity is returned.
        Dim nuevoDetalle As New detallesliquidaciones()
        nuevoDetalle.idDetalleLiquidacion = idDetalleLiquidacion
        nuevoDetalle.idLiquidacion = idLiquidacion
        nuevoDetalle.idConcepto = idConcepto
        nuevoDetalle.Descripcion = descripcion
        Return nuevoDetalle
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDetalleLiquidacion As Int32
        Get
            Return _idDetalleLiquidacion
        End Get
        Set(ByVal value As Int32)
            ' The equality guard applies only to the key, so assigning the current key value
            ' changes nothing and raises no notifications, while any other value goes through the
            ' full reporting sequence.
            If _idDetalleLiquidacion <> value Then
                ReportPropertyChanging("idDetalleLiquidacion")
                _idDetalleLiquidacion = StructuralObject.SetValidValue(value, "idDetalleLiquidacion")
                ReportPropertyChanged("idDetalleLiquidacion")
            End If
        End Set
    End Property
    Private _idDetalleLiquidacion As Int32

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idLiquidacion As Int32
        Get
            Return _idLiquidacion
        End Get
        Set(ByVal value As Int32)
            ' No equality guard here, so re-assigning the same value still raises both change
            ' notifications.
            ReportPropertyChanging("idLiquidacion")
            _idLiquidacion = StructuralObject.SetValidValue(value, "idLiquidacion")
            ReportPropertyChanged("idLiquidacion")
        End Set
    End Property
    Private _idLiquidacion As Int32

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idConcepto As Int32
        Get
            Return _idConcepto
        End Get
        Set(ByVal value As Int32)
            ' Here idConcepto is a plain Int32 and required, unlike the nullable idConcepto of
            ' DetallesFacturasRecibidas, so it always holds a number, defaulting to 0.
            ReportPropertyChanging("idConcepto")
            _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
            ReportPropertyChanged("idConcepto")
        End Set
    End Property
    Private _idConcepto As Int32

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' The False argument makes Nothing fail with a ConstraintException after
            ' ReportPropertyChanging has run, leaving the field unchanged.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Importe As Nullable(Of Double)
        Get
            Return _Importe
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("Importe")
            ' Nullable(Of Double) lets Nothing be stored, so readers must check HasValue before
            ' using the amount.
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Nullable(Of Double)

    ''' <summary>
    ''' Excluded from XML and SOAP serialization but kept for data contract serialization; the
    ''' association name here must match the one passed to the RelationshipManager in both accessors
    ''' and in EnumeracionesReference.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), SoapIgnoreAttribute(), System.Runtime.Serialization.DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesliquidaciones_Enumeraciones", "Enumeraciones")>
    Public Property Enumeraciones As Enumeraciones
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_detallesliquidaciones_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(ByVal value As Enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_detallesliquidaciones_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(false), System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EnumeracionesReference As EntityReference(Of Enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_detallesliquidaciones_Enumeraciones", "Enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of Enumeraciones))
            ' A Nothing argument is ignored, so the existing reference survives; a non-null one is
            ' attached under this association and role.
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_detallesliquidaciones_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute(), SoapIgnoreAttribute(), System.Runtime.Serialization.DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesliquidaciones_liquidaciones", "liquidaciones")>
    Public Property liquidaciones As liquidaciones
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("BRISATRAModel.FK_detallesliquidaciones_liquidaciones", "liquidaciones").Value
        End Get
        Set(ByVal value As liquidaciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("BRISATRAModel.FK_detallesliquidaciones_liquidaciones", "liquidaciones").Value = value
        End Set
    End Property
    <System.ComponentModel.Browsable(false), System.Runtime.Serialization.DataMemberAttribute()>
    Public Property liquidacionesReference As EntityReference(Of liquidaciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("BRISATRAModel.FK_detallesliquidaciones_liquidaciones", "liquidaciones")
        End Get
        Set(ByVal value As EntityReference(Of liquidaciones))
            ' Same rule as EnumeracionesReference: only a non-null EntityReference is attached,
            ' and Nothing leaves the current link untouched.
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of liquidaciones)("BRISATRAModel.FK_detallesliquidaciones_liquidaciones", "liquidaciones", value)
            End If
        End Set
    End Property

End Class
