Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="comunicacionesinternas")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class comunicacionesinternas
    Inherits EntityObject

    Private _idComunicacion As Integer
    Private _idPersonaOrigen As Integer
    Private _Descripcion As String
    Private _Fecha As DateTime
    Private _idTramite As Nullable(Of Integer)
    Private _FechaVisualizadoDepartamentos As Nullable(Of DateTime)

    Public Shared Function Createcomunicacionesinternas(idComunicacion As Integer, idPersonaOrigen As Integer, descripcion As String, fecha As DateTime) As comunicacionesinternas
        Dim entidad As comunicacionesinternas = New comunicacionesinternas
        entidad.idComunicacion = idComunicacion
        entidad.idPersonaOrigen = idPersonaOrigen
        entidad.Descripcion = descripcion
        entidad.Fecha = fecha
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idComunicacion() As Integer
        Get
            Return _idComunicacion
        End Get
        Set(value As Integer)
            If Not _idComunicacion = value Then
                ReportPropertyChanging("idComunicacion")
                _idComunicacion = StructuralObject.SetValidValue(value, "idComunicacion")
                ReportPropertyChanged("idComunicacion")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPersonaOrigen() As Integer
        Get
            Return _idPersonaOrigen
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idPersonaOrigen")
            _idPersonaOrigen = StructuralObject.SetValidValue(value, "idPersonaOrigen")
            ReportPropertyChanged("idPersonaOrigen")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As DateTime
        Get
            Return _Fecha
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTramite() As Nullable(Of Integer)
        Get
            Return _idTramite
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTramite")
            _idTramite = StructuralObject.SetValidValue(value, "idTramite")
            ReportPropertyChanged("idTramite")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaVisualizadoDepartamentos() As Nullable(Of DateTime)
        Get
            Return _FechaVisualizadoDepartamentos
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaVisualizadoDepartamentos")
            _FechaVisualizadoDepartamentos = StructuralObject.SetValidValue(value, "FechaVisualizadoDepartamentos")
            ReportPropertyChanged("FechaVisualizadoDepartamentos")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntosci_comunicacionesinternas", "archivosadjuntosci")>
    Public Property archivosadjuntosci() As EntityCollection(Of archivosadjuntosci)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of archivosadjuntosci)("BRISATRAModel.FK_archivosadjuntosci_comunicacionesinternas", "archivosadjuntosci")
        End Get
        Set(value As EntityCollection(Of archivosadjuntosci))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of archivosadjuntosci)("BRISATRAModel.FK_archivosadjuntosci_comunicacionesinternas", "archivosadjuntosci", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_comunicacionesinternas_Personas", "Personas")>
    Public Property Personas() As Personas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_comunicacionesinternas_Personas", "Personas").Value
        End Get
        Set(value As Personas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_comunicacionesinternas_Personas", "Personas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_comunicacionesinternas_Personas", "Personas")
        End Get
        Set(value As EntityReference(Of Personas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_comunicacionesinternas_Personas", "Personas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_comunicacionesinternas_tramites", "tramites")>
    Public Property tramites() As tramites
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_comunicacionesinternas_tramites", "tramites").Value
        End Get
        Set(value As tramites)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_comunicacionesinternas_tramites", "tramites").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property tramitesReference() As EntityReference(Of tramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_comunicacionesinternas_tramites", "tramites")
        End Get
        Set(value As EntityReference(Of tramites))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_comunicacionesinternas_tramites", "tramites", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatarioscomunicacioninterna_comunicacionesinternas", "destinatarioscomunicacioninterna")>
    Public Property destinatarioscomunicacioninterna() As EntityCollection(Of destinatarioscomunicacioninterna)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatarioscomunicacioninterna)("BRISATRAModel.FK_destinatarioscomunicacioninterna_comunicacionesinternas", "destinatarioscomunicacioninterna")
        End Get
        Set(value As EntityCollection(Of destinatarioscomunicacioninterna))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatarioscomunicacioninterna)("BRISATRAModel.FK_destinatarioscomunicacioninterna_comunicacionesinternas", "destinatarioscomunicacioninterna", value)
            End If
        End Set
    End Property

End Class

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="conceptosapuntes")>
<DataContractAttribute(IsReference:=True)>
Public Class conceptosapuntes
    Inherits EntityObject

    Private _idConcepto As Integer
    Private _Descripcion As String
    Private _Concepto As String
    Private _Codigo As String

    Public Shared Function Createconceptosapuntes(idConcepto As Integer, concepto As String, codigo As String) As conceptosapuntes
        Dim entidad As conceptosapuntes = New conceptosapuntes
        entidad.idConcepto = idConcepto
        entidad.Concepto = concepto
        entidad.Codigo = codigo
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idConcepto() As Integer
        Get
            Return _idConcepto
        End Get
        Set(value As Integer)
            If Not _idConcepto = value Then
                ReportPropertyChanging("idConcepto")
                _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
                ReportPropertyChanged("idConcepto")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Concepto() As String
        Get
            Return _Concepto
        End Get
        Set(value As String)
            ReportPropertyChanging("Concepto")
            _Concepto = StructuralObject.SetValidValue(value, False, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "apuntesmodelos_conceptosapuntes", "apuntesmodelo")>
    Public Property apuntesmodelo() As EntityCollection(Of apuntesmodelo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntesmodelo)("BRISATRAModel.apuntesmodelos_conceptosapuntes", "apuntesmodelo")
        End Get
        Set(value As EntityCollection(Of apuntesmodelo))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntesmodelo)("BRISATRAModel.apuntesmodelos_conceptosapuntes", "apuntesmodelo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DetallesFacturasRecibidas_conceptosapuntes", "DetallesFacturasRecibidas")>
    Public Property DetallesFacturasRecibidas() As EntityCollection(Of DetallesFacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DetallesFacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_conceptosapuntes", "DetallesFacturasRecibidas")
        End Get
        Set(value As EntityCollection(Of DetallesFacturasRecibidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DetallesFacturasRecibidas)("BRISATRAModel.FK_DetallesFacturasRecibidas_conceptosapuntes", "DetallesFacturasRecibidas", value)
            End If
        End Set
    End Property

End Class

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="conceptosfacturas")>
<DataContractAttribute(IsReference:=True)>
Public Class conceptosfacturas
    Inherits EntityObject

    Private _idConcepto As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _PorcentajeIva As Double
    Private _Cantidad As Double
    Private _Precio As Double
    Private _CuentaContable As String

    Public Shared Function Createconceptosfacturas(idConcepto As Integer, codigo As String, descripcion As String, porcentajeIva As Double, cantidad As Double, precio As Double, cuentaContable As String) As conceptosfacturas
        Dim entidad As conceptosfacturas = New conceptosfacturas
        entidad.idConcepto = idConcepto
        entidad.Codigo = codigo
        entidad.Descripcion = descripcion
        entidad.PorcentajeIva = porcentajeIva
        entidad.Cantidad = cantidad
        entidad.Precio = precio
        entidad.CuentaContable = cuentaContable
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idConcepto() As Integer
        Get
            Return _idConcepto
        End Get
        Set(value As Integer)
            If Not _idConcepto = value Then
                ReportPropertyChanging("idConcepto")
                _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
                ReportPropertyChanged("idConcepto")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIva() As Double
        Get
            Return _PorcentajeIva
        End Get
        Set(value As Double)
            ReportPropertyChanging("PorcentajeIva")
            _PorcentajeIva = StructuralObject.SetValidValue(value, "PorcentajeIva")
            ReportPropertyChanged("PorcentajeIva")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(value As Double)
            ReportPropertyChanging("Cantidad")
            _Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            ReportPropertyChanged("Cantidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Precio() As Double
        Get
            Return _Precio
        End Get
        Set(value As Double)
            ReportPropertyChanging("Precio")
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CuentaContable() As String
        Get
            Return _CuentaContable
        End Get
        Set(value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, False, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesfacturasemitidas_conceptosfacturas", "detallesfacturasemitidas")>
    Public Property detallesfacturasemitidas() As EntityCollection(Of detallesfacturasemitidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_conceptosfacturas", "detallesfacturasemitidas")
        End Get
        Set(value As EntityCollection(Of detallesfacturasemitidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturasemitidas)("BRISATRAModel.FK_detallesfacturasemitidas_conceptosfacturas", "detallesfacturasemitidas", value)
            End If
        End Set
    End Property

End Class

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="conceptosliquidaciones")>
<DataContractAttribute(IsReference:=True)>
Public Class conceptosliquidaciones
    Inherits EntityObject

    Private _idConcepto As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _PorcentajeIva As Double
    Private _Cantidad As Double
    Private _Precio As Double
    Private _CuentaContable As String

    Public Shared Function Createconceptosliquidaciones(idConcepto As Integer, codigo As String, descripcion As String, porcentajeIva As Double, cantidad As Double, precio As Double, cuentaContable As String) As conceptosliquidaciones
        Dim entidad As conceptosliquidaciones = New conceptosliquidaciones
        entidad.idConcepto = idConcepto
        entidad.Codigo = codigo
        entidad.Descripcion = descripcion
        entidad.PorcentajeIva = porcentajeIva
        entidad.Cantidad = cantidad
        entidad.Precio = precio
        entidad.CuentaContable = cuentaContable
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idConcepto() As Integer
        Get
            Return _idConcepto
        End Get
        Set(value As Integer)
            If Not _idConcepto = value Then
                ReportPropertyChanging("idConcepto")
                _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
                ReportPropertyChanged("idConcepto")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIva() As Double
        Get
            Return _PorcentajeIva
        End Get
        Set(value As Double)
            ReportPropertyChanging("PorcentajeIva")
            _PorcentajeIva = StructuralObject.SetValidValue(value, "PorcentajeIva")
            ReportPropertyChanged("PorcentajeIva")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(value As Double)
            ReportPropertyChanging("Cantidad")
            _Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            ReportPropertyChanged("Cantidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Precio() As Double
        Get
            Return _Precio
        End Get
        Set(value As Double)
            ReportPropertyChanging("Precio")
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CuentaContable() As String
        Get
            Return _CuentaContable
        End Get
        Set(value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, False, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

End Class
