Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel

Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses


'''<summary>
''' There are no comments for BRISATRAModel.talones in the schema.
'''</summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="talones"), DataContract(IsReference:=True)> _
Public Class talones
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new talones object.
    '''</summary>
    '''<param name="idTalon">Initial value of the idTalon property.</param>
    '''<param name="fecha">Initial value of the Fecha property.</param>
    '''<param name="razonSocial">Initial value of the RazonSocial property.</param>
    '''<param name="importe">Initial value of the Importe property.</param>
    '''<param name="concepto">Initial value of the Concepto property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    Public Shared Function Createtalones(idTalon As Integer, fecha As Date, razonSocial As String, importe As Double, concepto As String, nIF As String) As talones
        ' The factory fills exactly the properties marked IsNullable:=false, and it does so
        ' through their setters, so a Nothing for razonSocial, concepto or nIF throws here. An
        ' object made with New skips these checks. It keeps Fecha at Date.MinValue and the three
        ' strings at Nothing until they are assigned. Every nullable column and every navigation
        ' reference starts empty.
        Dim talones As New talones
        talones.idTalon = idTalon
        talones.Fecha = fecha
        talones.RazonSocial = razonSocial
        talones.Importe = importe
        talones.Concepto = concepto
        talones.NIF = nIF
        Return talones
    End Function

    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for Property idTalon in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idTalon() As Integer
        Get
            Return Me._idTalon
        End Get
        Set
            ' Only the key setter skips unchanged values. Once a context tracks this entity with a
            ' permanent key, raising a change on a key member throws. The check lets code reassign
            ' the same idTalon harmlessly, while a different id still fails on an attached row.
            If Me._idTalon <> Value Then
                Me.ReportPropertyChanging("idTalon")
                Me._idTalon = StructuralObject.SetValidValue(value, "idTalon")
                Me.ReportPropertyChanged("idTalon")
            End If
        End Set
    End Property
    Private _idTalon As Integer
    
    '''<summary>
    ''' There are no comments for Property Fecha in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set
            ' This setter raises both notifications even when the new value equals the old one, so
            ' the change tracker marks Fecha as modified and writes it in the next update.
            ' Changing has to come before the assignment so the tracker can capture the old value,
            ' and Changed comes after it to record the new one. Every non-key setter in this class
            ' follows the same order.
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date
    
    '''<summary>
    ''' There are no comments for Property RazonSocial in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property RazonSocial() As String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            ' Passing false makes SetValidValue throw a ConstraintException when value is Nothing,
            ' because the column is declared not nullable. An empty string still passes. Concepto
            ' and NIF follow the same rule.
            Me._RazonSocial = StructuralObject.SetValidValue(value, false, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String
    
    '''<summary>
    ''' There are no comments for Property Importe in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Importe() As Double
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            ' Importe is a Double, so amounts are binary fractions. For example, 0.1 + 0.2 yields
            ' 0.30000000000000004, so totals and equality tests on amounts need rounding to the
            ' intended number of decimals.
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Double
    
    '''<summary>
    ''' There are no comments for Property Concepto in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property Concepto() As String
        Get
            Return Me._Concepto
        End Get
        Set
            Me.ReportPropertyChanging("Concepto")
            Me._Concepto = StructuralObject.SetValidValue(value, false, "Concepto")
            Me.ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As String
    
    '''<summary>
    ''' There are no comments for Property NIF in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = StructuralObject.SetValidValue(value, false, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String
    
    '''<summary>
    ''' There are no comments for Property IBAN in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set
            Me.ReportPropertyChanging("IBAN")
            ' Passing true lets IBAN hold Nothing, matching IsNullable:=true. The setter makes no
            ' format check on the account text.
            Me._IBAN = StructuralObject.SetValidValue(value, true, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String
    
    '''<summary>
    ''' There are no comments for Property idCaja in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idCaja() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCaja
        End Get
        Set
            Me.ReportPropertyChanging("idCaja")
            ' Nothing is the only way to record that no cash box applies. Zero is stored like any
            ' other id, and the setter does not check it against cajas.
            Me._idCaja = StructuralObject.SetValidValue(value, "idCaja")
            Me.ReportPropertyChanged("idCaja")
        End Set
    End Property
    Private _idCaja As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property NumeroTalon in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property NumeroTalon() As Global.System.Nullable(Of Integer)
        Get
            Return Me._NumeroTalon
        End Get
        Set
            Me.ReportPropertyChanging("NumeroTalon")
            Me._NumeroTalon = StructuralObject.SetValidValue(value, "NumeroTalon")
            Me.ReportPropertyChanged("NumeroTalon")
        End Set
    End Property
    Private _NumeroTalon As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property FechaImpresion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property FechaImpresion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaImpresion
        End Get
        Set
            Me.ReportPropertyChanging("FechaImpresion")
            Me._FechaImpresion = StructuralObject.SetValidValue(value, "FechaImpresion")
            Me.ReportPropertyChanged("FechaImpresion")
        End Set
    End Property
    Private _FechaImpresion As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property Contrapartida in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property Contrapartida() As String
        Get
            Return Me._Contrapartida
        End Get
        Set
            Me.ReportPropertyChanging("Contrapartida")
            ' Contrapartida accepts Nothing, unlike RazonSocial and Concepto. An empty string is
            ' also stored as given.
            Me._Contrapartida = StructuralObject.SetValidValue(value, true, "Contrapartida")
            Me.ReportPropertyChanged("Contrapartida")
        End Set
    End Property
    Private _Contrapartida As String
    
    '''<summary>
    ''' There are no comments for Property FechaContabilizacion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property FechaContabilizacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaContabilizacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaContabilizacion")
            Me._FechaContabilizacion = StructuralObject.SetValidValue(value, "FechaContabilizacion")
            Me.ReportPropertyChanged("FechaContabilizacion")
        End Set
    End Property
    Private _FechaContabilizacion As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property idAsiento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idAsiento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAsiento
        End Get
        Set
            Me.ReportPropertyChanging("idAsiento")
            Me._idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            Me.ReportPropertyChanged("idAsiento")
        End Set
    End Property
    Private _idAsiento As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property CodigoHP in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property CodigoHP() As Global.System.Nullable(Of Integer)
        Get
            Return Me._CodigoHP
        End Get
        Set
            Me.ReportPropertyChanging("CodigoHP")
            Me._CodigoHP = StructuralObject.SetValidValue(value, "CodigoHP")
            Me.ReportPropertyChanged("CodigoHP")
        End Set
    End Property
    Private _CodigoHP As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property idTipo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idTipo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property idFacturaRecibida in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idFacturaRecibida() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFacturaRecibida
        End Get
        Set
            Me.ReportPropertyChanging("idFacturaRecibida")
            Me._idFacturaRecibida = StructuralObject.SetValidValue(value, "idFacturaRecibida")
            Me.ReportPropertyChanged("idFacturaRecibida")
        End Set
    End Property
    Private _idFacturaRecibida As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property idRegistroSalida in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idRegistroSalida() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRegistroSalida
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroSalida")
            Me._idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
            Me.ReportPropertyChanged("idRegistroSalida")
        End Set
    End Property
    Private _idRegistroSalida As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property idProveedor in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idProveedor() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idProveedor
        End Get
        Set
            Me.ReportPropertyChanging("idProveedor")
            Me._idProveedor = StructuralObject.SetValidValue(value, "idProveedor")
            Me.ReportPropertyChanged("idProveedor")
        End Set
    End Property
    Private _idProveedor As Global.System.Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"
    
    '''<summary>
    ''' There are no comments for asientos in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_asientos", "asientos")> _
    Public Property asientos() As asientos
        Get
            ' XmlIgnore and SoapIgnore stop XML serialization from following this link. DataMember
            ' keeps it for DataContract serialization, where IsReference:=True preserves shared
            ' objects so a path back to this talones is written once. Value is Nothing when no
            ' asientos row is related, or when the reference has not been loaded and the context
            ' does not load lazily.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_talones_asientos", "asientos").Value
        End Get
        Set
            ' Assigning here changes the relationship through the tracker. Assigning Nothing
            ' removes the link on the next save.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_talones_asientos", "asientos").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for asientos in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_talones_asientos", "asientos")
        End Get
        Set
            ' Nothing is ignored rather than clearing the link. InitializeRelatedReference is
            ' meant for a detached entity, as during deserialization. To change the link on a
            ' tracked entity, assign the asientos property instead. The other Reference setters in
            ' this class follow the same rule.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("BRISATRAModel.FK_talones_asientos", "asientos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for cajas in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_cajas", "cajas")> _
    Public Property cajas() As cajas
        Get
            ' The getter follows the same rules as asientos. It yields Nothing when no cajas row
            ' is related or the reference is not yet loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_talones_cajas", "cajas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_talones_cajas", "cajas").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for cajas in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property cajasReference() As EntityReference(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_talones_cajas", "cajas")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("BRISATRAModel.FK_talones_cajas", "cajas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for Enumeraciones in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_Enumeraciones", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_talones_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_talones_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for Enumeraciones in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_talones_Enumeraciones", "Enumeraciones")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_talones_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for FacturasRecibidas in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_FacturasRecibidas", "FacturasRecibidas")> _
    Public Property FacturasRecibidas() As FacturasRecibidas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_talones_FacturasRecibidas", "FacturasRecibidas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_talones_FacturasRecibidas", "FacturasRecibidas").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for FacturasRecibidas in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property FacturasRecibidasReference() As EntityReference(Of FacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_talones_FacturasRecibidas", "FacturasRecibidas")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_talones_FacturasRecibidas", "FacturasRecibidas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for liquidaciones in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_talones", "liquidaciones")> _
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            ' liquidaciones is the many side of FK_liquidaciones_talones, so this returns an
            ' EntityCollection even when no row points here. Callers get an empty collection,
            ' never Nothing.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_talones", "liquidaciones")
        End Get
        Set
            ' A Nothing value is ignored. To change which liquidaciones belong to an attached
            ' talones, use Add and Remove on the returned collection rather than assigning a new
            ' one.
            If Not (value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_talones", "liquidaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for proveedores in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_proveedores", "proveedores")> _
    Public Property proveedores() As proveedores
        Get
            ' The getter yields Nothing when no proveedores row is related or it is not loaded.
            ' idProveedor can hold a value even while this reference is still unloaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of proveedores)("BRISATRAModel.FK_talones_proveedores", "proveedores").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of proveedores)("BRISATRAModel.FK_talones_proveedores", "proveedores").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for proveedores in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property proveedoresReference() As EntityReference(Of proveedores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of proveedores)("BRISATRAModel.FK_talones_proveedores", "proveedores")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of proveedores)("BRISATRAModel.FK_talones_proveedores", "proveedores", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for RegistroSalida in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_RegistroSalida", "RegistroSalida")> _
    Public Property RegistroSalida() As RegistroSalida
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_talones_RegistroSalida", "RegistroSalida").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_talones_RegistroSalida", "RegistroSalida").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for RegistroSalida in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property RegistroSalidaReference() As EntityReference(Of RegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_talones_RegistroSalida", "RegistroSalida")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_talones_RegistroSalida", "RegistroSalida", value)
            End If
        End Set
    End Property

    #End Region
End Class
