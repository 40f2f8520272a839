Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

'''<summary>
'''There are no comments for conciliacionesbancarias in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="conciliacionesbancarias")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class conciliacionesbancarias
    Inherits EntityObject
    '''<summary>
    '''There are no comments for Property idConciliacion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idConciliacion() As Integer
        Get
            Return Me._idConciliacion
        End Get
        Set(ByVal value As Integer)
            If (Me._idConciliacion <> value) Then
                Me.OnidConciliacionChanging(value)
                Me.ReportPropertyChanging("idConciliacion")
                Me._idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
                Me.ReportPropertyChanged("idConciliacion")
                Me.OnidConciliacionChanged()
            End If
        End Set
    End Property
    Private _idConciliacion As Integer
    Private Partial Sub OnidConciliacionChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidConciliacionChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property FechaConciliacion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaConciliacion() As Date
        Get
            Return Me._FechaConciliacion
        End Get
        Set(ByVal value As Date)
            Me.OnFechaConciliacionChanging(value)
            Me.ReportPropertyChanging("FechaConciliacion")
            Me._FechaConciliacion = StructuralObject.SetValidValue(value, "FechaConciliacion")
            Me.ReportPropertyChanged("FechaConciliacion")
            Me.OnFechaConciliacionChanged()
        End Set
    End Property
    Private _FechaConciliacion As Date
    Private Partial Sub OnFechaConciliacionChanging(ByVal value As Date)
    End Sub
    Private Partial Sub OnFechaConciliacionChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property idUsuario in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnidUsuarioChanging(value)
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
            Me.OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)
    Private Partial Sub OnidUsuarioChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Private Partial Sub OnidUsuarioChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property TotalApuntes in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalApuntes() As Double
        Get
            Return Me._TotalApuntes
        End Get
        Set(ByVal value As Double)
            Me.OnTotalApuntesChanging(value)
            Me.ReportPropertyChanging("TotalApuntes")
            Me._TotalApuntes = StructuralObject.SetValidValue(value, "TotalApuntes")
            Me.ReportPropertyChanged("TotalApuntes")
            Me.OnTotalApuntesChanged()
        End Set
    End Property
    Private _TotalApuntes As Double
    Private Partial Sub OnTotalApuntesChanging(ByVal value As Double)
    End Sub
    Private Partial Sub OnTotalApuntesChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property TotalMovimientosBancarios in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalMovimientosBancarios() As Double
        Get
            Return Me._TotalMovimientosBancarios
        End Get
        Set(ByVal value As Double)
            Me.OnTotalMovimientosBancariosChanging(value)
            Me.ReportPropertyChanging("TotalMovimientosBancarios")
            Me._TotalMovimientosBancarios = StructuralObject.SetValidValue(value, "TotalMovimientosBancarios")
            Me.ReportPropertyChanged("TotalMovimientosBancarios")
            Me.OnTotalMovimientosBancariosChanged()
        End Set
    End Property
    Private _TotalMovimientosBancarios As Double
    Private Partial Sub OnTotalMovimientosBancariosChanging(ByVal value As Double)
    End Sub
    Private Partial Sub OnTotalMovimientosBancariosChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property FechaInicio in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaInicio() As Date
        Get
            Return Me._FechaInicio
        End Get
        Set(ByVal value As Date)
            Me.OnFechaInicioChanging(value)
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
            Me.OnFechaInicioChanged()
        End Set
    End Property
    Private _FechaInicio As Date
    Private Partial Sub OnFechaInicioChanging(ByVal value As Date)
    End Sub
    Private Partial Sub OnFechaInicioChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property FechaFin in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaFin() As Date
        Get
            Return Me._FechaFin
        End Get
        Set(ByVal value As Date)
            Me.OnFechaFinChanging(value)
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
            Me.OnFechaFinChanged()
        End Set
    End Property
    Private _FechaFin As Date
    Private Partial Sub OnFechaFinChanging(ByVal value As Date)
    End Sub
    Private Partial Sub OnFechaFinChanged()
    End Sub

    '''<summary>
    '''There are no comments for Property idCaja in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCaja() As Integer
        Get
            Return Me._idCaja
        End Get
        Set(ByVal value As Integer)
            Me.OnidCajaChanging(value)
            Me.ReportPropertyChanging("idCaja")
            Me._idCaja = StructuralObject.SetValidValue(value, "idCaja")
            Me.ReportPropertyChanged("idCaja")
            Me.OnidCajaChanged()
        End Set
    End Property
    Private _idCaja As Integer
    Private Partial Sub OnidCajaChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidCajaChanged()
    End Sub

    '''<summary>
    '''There are no comments for apuntes in the schema.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_apuntes_conciliacionbancaria", "apuntes")>
    Public Property apuntes() As EntityCollection(Of apuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("BRISATRAModel.FK_apuntes_conciliacionbancaria", "apuntes")
        End Get
        Set(ByVal value As EntityCollection(Of apuntes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("BRISATRAModel.FK_apuntes_conciliacionbancaria", "apuntes", value)
            End If
        End Set
    End Property

    '''<summary>
    '''There are no comments for cajas in the schema.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_conciliacionesbancarias_cajas", "cajas")>
    Public Property cajas() As cajas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_conciliacionesbancarias_cajas", "cajas").Value
        End Get
        Set(ByVal value As cajas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_conciliacionesbancarias_cajas", "cajas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property cajasReference() As EntityReference(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_conciliacionesbancarias_cajas", "cajas")
        End Get
        Set(ByVal value As EntityReference(Of cajas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("BRISATRAModel.FK_conciliacionesbancarias_cajas", "cajas", value)
            End If
        End Set
    End Property

    '''<summary>
    '''There are no comments for usuarios in the schema.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_conciliacionbancaria_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_conciliacionbancaria_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_conciliacionbancaria_usuarios", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_conciliacionbancaria_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_conciliacionbancaria_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    '''<summary>
    '''There are no comments for movimientosbancarios in the schema.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientosbancarios_conciliacionbancaria", "movimientosbancarios")>
    Public Property movimientosbancarios() As EntityCollection(Of movimientosbancarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosbancarios)("BRISATRAModel.FK_movimientosbancarios_conciliacionbancaria", "movimientosbancarios")
        End Get
        Set(ByVal value As EntityCollection(Of movimientosbancarios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosbancarios)("BRISATRAModel.FK_movimientosbancarios_conciliacionbancaria", "movimientosbancarios", value)
            End If
        End Set
    End Property

#Region "Factory Method"

    '''<summary>
    '''Create a new conciliacionesbancarias object.
    '''</summary>
    '''<param name="idConciliacion">Initial value of the idConciliacion property.</param>
    '''<param name="fechaConciliacion">Initial value of the FechaConciliacion property.</param>
    '''<param name="totalApuntes">Initial value of the TotalApuntes property.</param>
    '''<param name="totalMovimientosBancarios">Initial value of the TotalMovimientosBancarios property.</param>
    '''<param name="fechaInicio">Initial value of the FechaInicio property.</param>
    '''<param name="fechaFin">Initial value of the FechaFin property.</param>
    '''<param name="idCaja">Initial value of the idCaja property.</param>
    Public Shared Function Createconciliacionesbancarias(ByVal idConciliacion As Integer, ByVal fechaConciliacion As Date, ByVal totalApuntes As Double, ByVal totalMovimientosBancarios As Double, ByVal fechaInicio As Date, ByVal fechaFin As Date, ByVal idCaja As Integer) As conciliacionesbancarias
        Dim conciliacionesbancarias As New conciliacionesbancarias()
        conciliacionesbancarias.idConciliacion = idConciliacion
        conciliacionesbancarias.FechaConciliacion = fechaConciliacion
        conciliacionesbancarias.TotalApuntes = totalApuntes
        conciliacionesbancarias.TotalMovimientosBancarios = totalMovimientosBancarios
        conciliacionesbancarias.FechaInicio = fechaInicio
        conciliacionesbancarias.FechaFin = fechaFin
        conciliacionesbancarias.idCaja = idCaja
        Return conciliacionesbancarias
    End Function

#End Region

End Class
