Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="apuntes")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class apuntes
    Inherits EntityObject

    Private _idApunte As Integer
    Private _idCuenta As Integer
    Private _Concepto As String
    Private _Debe As Double
    Private _Haber As Double
    Private _idAsiento As Integer
    Private _FechaPunteo As Nullable(Of DateTime)
    Private _idConciliacion As Nullable(Of Integer)

    Public Shared Function Createapuntes(ByVal idApunte As Integer, ByVal idCuenta As Integer, ByVal debe As Double, ByVal haber As Double, ByVal idAsiento As Integer) As apuntes
        Dim apunte As apuntes = New apuntes
        apunte.idApunte = idApunte
        apunte.idCuenta = idCuenta
        apunte.Debe = debe
        apunte.Haber = haber
        apunte.idAsiento = idAsiento
        Return apunte
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idApunte() As Integer
        Get
            Return _idApunte
        End Get
        Set(ByVal value As Integer)
            If Not (_idApunte = value) Then
                ReportPropertyChanging("idApunte")
                _idApunte = StructuralObject.SetValidValue(value, "idApunte")
                ReportPropertyChanged("idApunte")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCuenta() As Integer
        Get
            Return _idCuenta
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCuenta")
            _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
            ReportPropertyChanged("idCuenta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Concepto() As String
        Get
            Return _Concepto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Concepto")
            _Concepto = StructuralObject.SetValidValue(value, True, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Debe() As Double
        Get
            Return _Debe
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Debe")
            _Debe = StructuralObject.SetValidValue(value, "Debe")
            ReportPropertyChanged("Debe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Haber() As Double
        Get
            Return _Haber
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Haber")
            _Haber = StructuralObject.SetValidValue(value, "Haber")
            ReportPropertyChanged("Haber")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Integer
        Get
            Return _idAsiento
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPunteo() As Nullable(Of DateTime)
        Get
            Return _FechaPunteo
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaPunteo")
            _FechaPunteo = StructuralObject.SetValidValue(value, "FechaPunteo")
            ReportPropertyChanged("FechaPunteo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idConciliacion() As Nullable(Of Integer)
        Get
            Return _idConciliacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idConciliacion")
            _idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
            ReportPropertyChanged("idConciliacion")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "apuntes_asientos", "asientos")>
    Public Property asientos() As asientos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.apuntes_asientos", "asientos").Value
        End Get
        Set(ByVal value As asientos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.apuntes_asientos", "asientos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.apuntes_asientos", "asientos")
        End Get
        Set(ByVal value As EntityReference(Of asientos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("BRISATRAModel.apuntes_asientos", "asientos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "apuntes_cuentas", "cuentas")>
    Public Property cuentas() As cuentas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentas)("BRISATRAModel.apuntes_cuentas", "cuentas").Value
        End Get
        Set(ByVal value As cuentas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentas)("BRISATRAModel.apuntes_cuentas", "cuentas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property cuentasReference() As EntityReference(Of cuentas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentas)("BRISATRAModel.apuntes_cuentas", "cuentas")
        End Get
        Set(ByVal value As EntityReference(Of cuentas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentas)("BRISATRAModel.apuntes_cuentas", "cuentas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_apuntes_conciliacionbancaria", "conciliacionesbancarias")>
    Public Property conciliacionesbancarias() As conciliacionesbancarias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_apuntes_conciliacionbancaria", "conciliacionesbancarias").Value
        End Get
        Set(ByVal value As conciliacionesbancarias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_apuntes_conciliacionbancaria", "conciliacionesbancarias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property conciliacionesbancariasReference() As EntityReference(Of conciliacionesbancarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_apuntes_conciliacionbancaria", "conciliacionesbancarias")
        End Get
        Set(ByVal value As EntityReference(Of conciliacionesbancarias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conciliacionesbancarias)("BRISATRAModel.FK_apuntes_conciliacionbancaria", "conciliacionesbancarias", value)
            End If
        End Set
    End Property

End Class
