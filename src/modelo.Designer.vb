Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(), EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="detallesmovimientoscaja"), DataContractAttribute(IsReference:=True)> _
Partial Public Class detallesmovimientoscaja
    Inherits EntityObject


    #Region "Factory method"
    
    Public Shared Function Createdetallesmovimientoscaja(idDetalleMovimiento As Integer, idMovimientoCaja As Integer, idClave As Integer, importeEntrada As Double, importeSalida As Double) As detallesmovimientoscaja
        Dim detallesmovimientoscaja As New detallesmovimientoscaja()
        detallesmovimientoscaja.idDetalleMovimiento = idDetalleMovimiento
        detallesmovimientoscaja.idMovimientoCaja = idMovimientoCaja
        detallesmovimientoscaja.idClave = idClave
        detallesmovimientoscaja.ImporteEntrada = importeEntrada
        detallesmovimientoscaja.ImporteSalida = importeSalida
        Return detallesmovimientoscaja
    End Function
    
    #End Region

    #Region "Scalar Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idDetalleMovimiento() As Integer
        Get
            Return Me._idDetalleMovimiento
        End Get
        Set
            If Not Me._idDetalleMovimiento = Value Then
                Me.ReportPropertyChanging("idDetalleMovimiento")
                Me._idDetalleMovimiento = StructuralObject.SetValidValue(value, "idDetalleMovimiento")
                Me.ReportPropertyChanged("idDetalleMovimiento")
            End If
        End Set
    End Property
    Private _idDetalleMovimiento As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idMovimientoCaja() As Integer
        Get
            Return Me._idMovimientoCaja
        End Get
        Set
            Me.ReportPropertyChanging("idMovimientoCaja")
            Me._idMovimientoCaja = StructuralObject.SetValidValue(value, "idMovimientoCaja")
            Me.ReportPropertyChanged("idMovimientoCaja")
        End Set
    End Property
    Private _idMovimientoCaja As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idClave() As Integer
        Get
            Return Me._idClave
        End Get
        Set
            Me.ReportPropertyChanging("idClave")
            Me._idClave = StructuralObject.SetValidValue(value, "idClave")
            Me.ReportPropertyChanged("idClave")
        End Set
    End Property
    Private _idClave As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idFacturaEmitida() As Nullable(Of Integer)
        Get
            Return Me._idFacturaEmitida
        End Get
        Set
            Me.ReportPropertyChanging("idFacturaEmitida")
            Me._idFacturaEmitida = StructuralObject.SetValidValue(value, "idFacturaEmitida")
            Me.ReportPropertyChanged("idFacturaEmitida")
        End Set
    End Property
    Private _idFacturaEmitida As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idFacturaRecibida() As Nullable(Of Integer)
        Get
            Return Me._idFacturaRecibida
        End Get
        Set
            Me.ReportPropertyChanging("idFacturaRecibida")
            Me._idFacturaRecibida = StructuralObject.SetValidValue(value, "idFacturaRecibida")
            Me.ReportPropertyChanged("idFacturaRecibida")
        End Set
    End Property
    Private _idFacturaRecibida As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idDocumento() As Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Identificacion() As String
        Get
            Return Me._Identificacion
        End Get
        Set
            Me.ReportPropertyChanging("Identificacion")
            Me._Identificacion = StructuralObject.SetValidValue(value, True, "Identificacion")
            Me.ReportPropertyChanged("Identificacion")
        End Set
    End Property
    Private _Identificacion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property DatosHP() As String
        Get
            Return Me._DatosHP
        End Get
        Set
            Me.ReportPropertyChanging("DatosHP")
            Me._DatosHP = StructuralObject.SetValidValue(value, True, "DatosHP")
            Me.ReportPropertyChanged("DatosHP")
        End Set
    End Property
    Private _DatosHP As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property ImporteEntrada() As Double
        Get
            Return Me._ImporteEntrada
        End Get
        Set
            Me.ReportPropertyChanging("ImporteEntrada")
            Me._ImporteEntrada = StructuralObject.SetValidValue(value, "ImporteEntrada")
            Me.ReportPropertyChanged("ImporteEntrada")
        End Set
    End Property
    Private _ImporteEntrada As Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property ImporteSalida() As Double
        Get
            Return Me._ImporteSalida
        End Get
        Set
            Me.ReportPropertyChanging("ImporteSalida")
            Me._ImporteSalida = StructuralObject.SetValidValue(value, "ImporteSalida")
            Me.ReportPropertyChanged("ImporteSalida")
        End Set
    End Property
    Private _ImporteSalida As Double

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_clavescaja", "clavescaja")> _
    Public Property clavescaja() As clavescaja
        Get
            Return Me.clavescajaReference.Value
        End Get
        Set
            Me.clavescajaReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property clavescajaReference() As EntityReference(Of clavescaja)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clavescaja)("BRISATRAModel.FK_detallesmovimientoscaja_clavescaja", "clavescaja")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clavescaja)("BRISATRAModel.FK_detallesmovimientoscaja_clavescaja", "clavescaja", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            Return Me.DocumentosReference.Value
        End Get
        Set
            Me.DocumentosReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_detallesmovimientoscaja_Documentos", "Documentos")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_detallesmovimientoscaja_Documentos", "Documentos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_facturasemitidas", "facturasemitidas")> _
    Public Property facturasemitidas() As facturasemitidas
        Get
            Return Me.facturasemitidasReference.Value
        End Get
        Set
            Me.facturasemitidasReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property facturasemitidasReference() As EntityReference(Of facturasemitidas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_detallesmovimientoscaja_facturasemitidas", "facturasemitidas")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturasemitidas)("BRISATRAModel.FK_detallesmovimientoscaja_facturasemitidas", "facturasemitidas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_FacturasRecibidas", "FacturasRecibidas")> _
    Public Property FacturasRecibidas() As FacturasRecibidas
        Get
            Return Me.FacturasRecibidasReference.Value
        End Get
        Set
            Me.FacturasRecibidasReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property FacturasRecibidasReference() As EntityReference(Of FacturasRecibidas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_detallesmovimientoscaja_FacturasRecibidas", "FacturasRecibidas")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FacturasRecibidas)("BRISATRAModel.FK_detallesmovimientoscaja_FacturasRecibidas", "FacturasRecibidas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_movimientoscaja", "movimientoscaja")> _
    Public Property movimientoscaja() As movimientoscaja
        Get
            Return Me.movimientoscajaReference.Value
        End Get
        Set
            Me.movimientoscajaReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property movimientoscajaReference() As EntityReference(Of movimientoscaja)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_movimientoscaja", "movimientoscaja")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of movimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_movimientoscaja", "movimientoscaja", value)
            End If
        End Set
    End Property

    #End Region

End Class

''' <summary>
''' Tabla de direcciones
''' </summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="direcciones"), DataContractAttribute(IsReference:=True)> _
Partial Public Class direcciones
    Inherits EntityObject


    #Region "Factory method"
    
    Public Shared Function Createdirecciones(idDireccion As Integer, direccion As String, idSociedad As Integer, idTipo As Integer) As direcciones
        Dim direcciones As New direcciones()
        direcciones.idDireccion = idDireccion
        direcciones.Direccion = direccion
        direcciones.idSociedad = idSociedad
        direcciones.idTipo = idTipo
        Return direcciones
    End Function
    
    #End Region

    #Region "Scalar Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idDireccion() As Integer
        Get
            Return Me._idDireccion
        End Get
        Set
            If Not Me._idDireccion = Value Then
                Me.ReportPropertyChanging("idDireccion")
                Me._idDireccion = StructuralObject.SetValidValue(value, "idDireccion")
                Me.ReportPropertyChanged("idDireccion")
            End If
        End Set
    End Property
    Private _idDireccion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Direccion() As String
        Get
            Return Me._Direccion
        End Get
        Set
            Me.ReportPropertyChanging("Direccion")
            Me._Direccion = StructuralObject.SetValidValue(value, False, "Direccion")
            Me.ReportPropertyChanged("Direccion")
        End Set
    End Property
    Private _Direccion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            Me.ReportPropertyChanging("idSociedad")
            Me._idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
            Me.ReportPropertyChanged("idSociedad")
        End Set
    End Property
    Private _idSociedad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idTipo() As Integer
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Integer

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_direcciones_enumeraciones", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return Me.EnumeracionesReference.Value
        End Get
        Set
            Me.EnumeracionesReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_direcciones_enumeraciones", "Enumeraciones")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_direcciones_enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_direcciones_municipios", "Municipios")> _
    Public Property Municipios() As Municipios
        Get
            Return Me.MunicipiosReference.Value
        End Get
        Set
            Me.MunicipiosReference.Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property MunicipiosReference() As EntityReference(Of Municipios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_direcciones_municipios", "Municipios")
        End Get
        Set
            If value IsNot Nothing Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_direcciones_municipios", "Municipios", value)
            End If
        End Set
    End Property

    #End Region

End Class
