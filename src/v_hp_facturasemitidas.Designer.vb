Option Strict Off

Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_facturasemitidas"),  _
 [Serializable](),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class v_hp_facturasemitidas
    Inherits EntityObject
    
    #Region "Factory Method"
    '''<summary>
    '''Create a new v_hp_facturasemitidas object.
    '''</summary>
    '''<param name="idFactura">Initial value of idFactura.</param>
    '''<param name="numeroFactura">Initial value of NumeroFactura.</param>
    '''<param name="fechaEmision">Initial value of FechaEmision.</param>
    '''<param name="idTipo">Initial value of idTipo.</param>
    '''<param name="nIF">Initial value of NIF.</param>
    '''<param name="razonSocial">Initial value of RazonSocial.</param>
    '''<param name="domicilio">Initial value of Domicilio.</param>
    '''<param name="codigoPostal">Initial value of CodigoPostal.</param>
    '''<param name="provincia">Initial value of Provincia.</param>
    '''<param name="poblacion">Initial value of Poblacion.</param>
    '''<param name="nacion">Initial value of Nacion.</param>
    '''<param name="baseImponible1">Initial value of BaseImponible1.</param>
    '''<param name="baseImponible2">Initial value of BaseImponible2.</param>
    '''<param name="baseImponible3">Initial value of BaseImponible3.</param>
    '''<param name="porcentajeIVA1">Initial value of PorcentajeIVA1.</param>
    '''<param name="porcentajeIVA2">Initial value of PorcentajeIVA2.</param>
    '''<param name="porcentajeIVA3">Initial value of PorcentajeIVA3.</param>
    '''<param name="importeIVA1">Initial value of ImporteIVA1.</param>
    '''<param name="importeIVA2">Initial value of ImporteIVA2.</param>
    '''<param name="importeIVA3">Initial value of ImporteIVA3.</param>
    '''<param name="totalFactura">Initial value of TotalFactura.</param>
    '''<param name="importePagado">Initial value of ImportePagado.</param>
    '''<param name="porcentajeIRPF">Initial value of PorcentajeIRPF.</param>
    '''<param name="cuotaIRPF">Initial value of CuotaIRPF.</param>
    '''<param name="nL3">Initial value of NL3.</param>
    '''<param name="observaciones">Initial value of Observaciones.</param>
    '''<param name="codigoMinuta">Initial value of CodigoMinuta.</param>
    '''<param name="annoExpediente">Initial value of AnnoExpediente.</param>
    '''<param name="idSerieFactura">Initial value of idSerieFactura.</param>
    '''<param name="formaPago">Initial value of FormaPago.</param>
    Public Shared Function [Createv_hp_facturasemitidas](ByVal idFactura As Global.System.Int32, ByVal numeroFactura As Global.System.String, ByVal fechaEmision As Global.System.DateTime, ByVal idTipo As Global.System.Int32, ByVal nIF As Global.System.String, ByVal razonSocial As Global.System.String, ByVal domicilio As Global.System.String, ByVal codigoPostal As Global.System.String, ByVal provincia As Global.System.String, ByVal poblacion As Global.System.String, ByVal nacion As Global.System.String, ByVal baseImponible1 As Global.System.Double, ByVal baseImponible2 As Global.System.Double, ByVal baseImponible3 As Global.System.Double, ByVal porcentajeIVA1 As Global.System.Double, ByVal porcentajeIVA2 As Global.System.Double, ByVal porcentajeIVA3 As Global.System.Double, ByVal importeIVA1 As Global.System.Double, ByVal importeIVA2 As Global.System.Double, ByVal importeIVA3 As Global.System.Double, ByVal totalFactura As Global.System.Double, ByVal importePagado As Global.System.Double, ByVal porcentajeIRPF As Global.System.Double, ByVal cuotaIRPF As Global.System.Double, ByVal nL3 As Global.System.Double, ByVal observaciones As Global.System.String, ByVal codigoMinuta As Global.System.String, ByVal annoExpediente As Global.System.Int32, ByVal idSerieFactura As Global.System.Int32, ByVal formaPago As Global.System.Int32) As v_hp_facturasemitidas
        Dim v_hp_facturasemitidas As New v_hp_facturasemitidas()
        v_hp_facturasemitidas.idFactura = idFactura
        v_hp_facturasemitidas.NumeroFactura = numeroFactura
        v_hp_facturasemitidas.FechaEmision = fechaEmision
        v_hp_facturasemitidas.idTipo = idTipo
        v_hp_facturasemitidas.NIF = nIF
        v_hp_facturasemitidas.RazonSocial = razonSocial
        v_hp_facturasemitidas.Domicilio = domicilio
        v_hp_facturasemitidas.CodigoPostal = codigoPostal
        v_hp_facturasemitidas.Provincia = provincia
        v_hp_facturasemitidas.Poblacion = poblacion
        v_hp_facturasemitidas.Nacion = nacion
        v_hp_facturasemitidas.BaseImponible1 = baseImponible1
        v_hp_facturasemitidas.BaseImponible2 = baseImponible2
        v_hp_facturasemitidas.BaseImponible3 = baseImponible3
        v_hp_facturasemitidas.PorcentajeIVA1 = porcentajeIVA1
        v_hp_facturasemitidas.PorcentajeIVA2 = porcentajeIVA2
        v_hp_facturasemitidas.PorcentajeIVA3 = porcentajeIVA3
        v_hp_facturasemitidas.ImporteIVA1 = importeIVA1
        v_hp_facturasemitidas.ImporteIVA2 = importeIVA2
        v_hp_facturasemitidas.ImporteIVA3 = importeIVA3
        v_hp_facturasemitidas.TotalFactura = totalFactura
        v_hp_facturasemitidas.ImportePagado = importePagado
        v_hp_facturasemitidas.PorcentajeIRPF = porcentajeIRPF
        v_hp_facturasemitidas.CuotaIRPF = cuotaIRPF
        v_hp_facturasemitidas.NL3 = nL3
        v_hp_facturasemitidas.Observaciones = observaciones
        v_hp_facturasemitidas.CodigoMinuta = codigoMinuta
        v_hp_facturasemitidas.AnnoExpediente = annoExpediente
        v_hp_facturasemitidas.idSerieFactura = idSerieFactura
        v_hp_facturasemitidas.FormaPago = formaPago
        Return v_hp_facturasemitidas
    End Function
    #End Region
    
    #Region "Simple Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFactura() As Global.System.Int32
        Get
            Return Me._idFactura
        End Get
        Set
            If (Me._idFactura <> value) Then
                Me.ReportPropertyChanging("idFactura")
                Me._idFactura = StructuralObject.SetValidValue(value, "idFactura")
                Me.ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property
    Private _idFactura As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroFactura() As Global.System.String
        Get
            Return Me._NumeroFactura
        End Get
        Set
            If (Me._NumeroFactura <> value) Then
                Me.ReportPropertyChanging("NumeroFactura")
                Me._NumeroFactura = StructuralObject.SetValidValue(value, false, "NumeroFactura")
                Me.ReportPropertyChanged("NumeroFactura")
            End If
        End Set
    End Property
    Private _NumeroFactura As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFactura() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaFactura
        End Get
        Set
            Me.ReportPropertyChanging("FechaFactura")
            Me._FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            Me.ReportPropertyChanged("FechaFactura")
        End Set
    End Property
    Private _FechaFactura As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaEmision() As Global.System.DateTime
        Get
            Return Me._FechaEmision
        End Get
        Set
            If (Me._FechaEmision <> value) Then
                Me.ReportPropertyChanging("FechaEmision")
                Me._FechaEmision = StructuralObject.SetValidValue(value, "FechaEmision")
                Me.ReportPropertyChanged("FechaEmision")
            End If
        End Set
    End Property
    Private _FechaEmision As Global.System.DateTime
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As Global.System.Int32
        Get
            Return Me._idTipo
        End Get
        Set
            If (Me._idTipo <> value) Then
                Me.ReportPropertyChanging("idTipo")
                Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
                Me.ReportPropertyChanged("idTipo")
            End If
        End Set
    End Property
    Private _idTipo As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NIF() As Global.System.String
        Get
            Return Me._NIF
        End Get
        Set
            If (Me._NIF <> value) Then
                Me.ReportPropertyChanging("NIF")
                Me._NIF = StructuralObject.SetValidValue(value, false, "NIF")
                Me.ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial() As Global.System.String
        Get
            Return Me._RazonSocial
        End Get
        Set
            If (Me._RazonSocial <> value) Then
                Me.ReportPropertyChanging("RazonSocial")
                Me._RazonSocial = StructuralObject.SetValidValue(value, false, "RazonSocial")
                Me.ReportPropertyChanged("RazonSocial")
            End If
        End Set
    End Property
    Private _RazonSocial As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipoDomicilio() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTipoDomicilio
        End Get
        Set
            Me.ReportPropertyChanging("idTipoDomicilio")
            Me._idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            Me.ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    Private _idTipoDomicilio As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Domicilio() As Global.System.String
        Get
            Return Me._Domicilio
        End Get
        Set
            If (Me._Domicilio <> value) Then
                Me.ReportPropertyChanging("Domicilio")
                Me._Domicilio = StructuralObject.SetValidValue(value, false, "Domicilio")
                Me.ReportPropertyChanged("Domicilio")
            End If
        End Set
    End Property
    Private _Domicilio As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal() As Global.System.String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            If (Me._CodigoPostal <> value) Then
                Me.ReportPropertyChanging("CodigoPostal")
                Me._CodigoPostal = StructuralObject.SetValidValue(value, false, "CodigoPostal")
                Me.ReportPropertyChanged("CodigoPostal")
            End If
        End Set
    End Property
    Private _CodigoPostal As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Provincia() As Global.System.String
        Get
            Return Me._Provincia
        End Get
        Set
            If (Me._Provincia <> value) Then
                Me.ReportPropertyChanging("Provincia")
                Me._Provincia = StructuralObject.SetValidValue(value, false, "Provincia")
                Me.ReportPropertyChanged("Provincia")
            End If
        End Set
    End Property
    Private _Provincia As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Poblacion() As Global.System.String
        Get
            Return Me._Poblacion
        End Get
        Set
            If (Me._Poblacion <> value) Then
                Me.ReportPropertyChanging("Poblacion")
                Me._Poblacion = StructuralObject.SetValidValue(value, false, "Poblacion")
                Me.ReportPropertyChanged("Poblacion")
            End If
        End Set
    End Property
    Private _Poblacion As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Nacion() As Global.System.String
        Get
            Return Me._Nacion
        End Get
        Set
            If (Me._Nacion <> value) Then
                Me.ReportPropertyChanging("Nacion")
                Me._Nacion = StructuralObject.SetValidValue(value, false, "Nacion")
                Me.ReportPropertyChanged("Nacion")
            End If
        End Set
    End Property
    Private _Nacion As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible1() As Global.System.Double
        Get
            Return Me._BaseImponible1
        End Get
        Set
            If (Me._BaseImponible1 <> value) Then
                Me.ReportPropertyChanging("BaseImponible1")
                Me._BaseImponible1 = StructuralObject.SetValidValue(value, "BaseImponible1")
                Me.ReportPropertyChanged("BaseImponible1")
            End If
        End Set
    End Property
    Private _BaseImponible1 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible2() As Global.System.Double
        Get
            Return Me._BaseImponible2
        End Get
        Set
            If (Me._BaseImponible2 <> value) Then
                Me.ReportPropertyChanging("BaseImponible2")
                Me._BaseImponible2 = StructuralObject.SetValidValue(value, "BaseImponible2")
                Me.ReportPropertyChanged("BaseImponible2")
            End If
        End Set
    End Property
    Private _BaseImponible2 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible3() As Global.System.Double
        Get
            Return Me._BaseImponible3
        End Get
        Set
            If (Me._BaseImponible3 <> value) Then
                Me.ReportPropertyChanging("BaseImponible3")
                Me._BaseImponible3 = StructuralObject.SetValidValue(value, "BaseImponible3")
                Me.ReportPropertyChanged("BaseImponible3")
            End If
        End Set
    End Property
    Private _BaseImponible3 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA1() As Global.System.Double
        Get
            Return Me._PorcentajeIVA1
        End Get
        Set
            If (Me._PorcentajeIVA1 <> value) Then
                Me.ReportPropertyChanging("PorcentajeIVA1")
                Me._PorcentajeIVA1 = StructuralObject.SetValidValue(value, "PorcentajeIVA1")
                Me.ReportPropertyChanged("PorcentajeIVA1")
            End If
        End Set
    End Property
    Private _PorcentajeIVA1 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA2() As Global.System.Double
        Get
            Return Me._PorcentajeIVA2
        End Get
        Set
            If (Me._PorcentajeIVA2 <> value) Then
                Me.ReportPropertyChanging("PorcentajeIVA2")
                Me._PorcentajeIVA2 = StructuralObject.SetValidValue(value, "PorcentajeIVA2")
                Me.ReportPropertyChanged("PorcentajeIVA2")
            End If
        End Set
    End Property
    Private _PorcentajeIVA2 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA3() As Global.System.Double
        Get
            Return Me._PorcentajeIVA3
        End Get
        Set
            If (Me._PorcentajeIVA3 <> value) Then
                Me.ReportPropertyChanging("PorcentajeIVA3")
                Me._PorcentajeIVA3 = StructuralObject.SetValidValue(value, "PorcentajeIVA3")
                Me.ReportPropertyChanged("PorcentajeIVA3")
            End If
        End Set
    End Property
    Private _PorcentajeIVA3 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImporteIVA1() As Global.System.Double
        Get
            Return Me._ImporteIVA1
        End Get
        Set
            If (Me._ImporteIVA1 <> value) Then
                Me.ReportPropertyChanging("ImporteIVA1")
                Me._ImporteIVA1 = StructuralObject.SetValidValue(value, "ImporteIVA1")
                Me.ReportPropertyChanged("ImporteIVA1")
            End If
        End Set
    End Property
    Private _ImporteIVA1 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImporteIVA2() As Global.System.Double
        Get
            Return Me._ImporteIVA2
        End Get
        Set
            If (Me._ImporteIVA2 <> value) Then
                Me.ReportPropertyChanging("ImporteIVA2")
                Me._ImporteIVA2 = StructuralObject.SetValidValue(value, "ImporteIVA2")
                Me.ReportPropertyChanged("ImporteIVA2")
            End If
        End Set
    End Property
    Private _ImporteIVA2 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImporteIVA3() As Global.System.Double
        Get
            Return Me._ImporteIVA3
        End Get
        Set
            If (Me._ImporteIVA3 <> value) Then
                Me.ReportPropertyChanging("ImporteIVA3")
                Me._ImporteIVA3 = StructuralObject.SetValidValue(value, "ImporteIVA3")
                Me.ReportPropertyChanged("ImporteIVA3")
            End If
        End Set
    End Property
    Private _ImporteIVA3 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TotalFactura() As Global.System.Double
        Get
            Return Me._TotalFactura
        End Get
        Set
            If (Me._TotalFactura <> value) Then
                Me.ReportPropertyChanging("TotalFactura")
                Me._TotalFactura = StructuralObject.SetValidValue(value, "TotalFactura")
                Me.ReportPropertyChanged("TotalFactura")
            End If
        End Set
    End Property
    Private _TotalFactura As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImportePagado() As Global.System.Double
        Get
            Return Me._ImportePagado
        End Get
        Set
            If (Me._ImportePagado <> value) Then
                Me.ReportPropertyChanging("ImportePagado")
                Me._ImportePagado = StructuralObject.SetValidValue(value, "ImportePagado")
                Me.ReportPropertyChanged("ImportePagado")
            End If
        End Set
    End Property
    Private _ImportePagado As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaPago() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaPago
        End Get
        Set
            Me.ReportPropertyChanging("FechaPago")
            Me._FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            Me.ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaContabilizacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaContabilizacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaContabilizacion")
            Me._FechaContabilizacion = StructuralObject.SetValidValue(value, "FechaContabilizacion")
            Me.ReportPropertyChanged("FechaContabilizacion")
        End Set
    End Property
    Private _FechaContabilizacion As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIRPF() As Global.System.Double
        Get
            Return Me._PorcentajeIRPF
        End Get
        Set
            If (Me._PorcentajeIRPF <> value) Then
                Me.ReportPropertyChanging("PorcentajeIRPF")
                Me._PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
                Me.ReportPropertyChanged("PorcentajeIRPF")
            End If
        End Set
    End Property
    Private _PorcentajeIRPF As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CuotaIRPF() As Global.System.Double
        Get
            Return Me._CuotaIRPF
        End Get
        Set
            If (Me._CuotaIRPF <> value) Then
                Me.ReportPropertyChanging("CuotaIRPF")
                Me._CuotaIRPF = StructuralObject.SetValidValue(value, "CuotaIRPF")
                Me.ReportPropertyChanged("CuotaIRPF")
            End If
        End Set
    End Property
    Private _CuotaIRPF As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NL3() As Global.System.Double
        Get
            Return Me._NL3
        End Get
        Set
            If (Me._NL3 <> value) Then
                Me.ReportPropertyChanging("NL3")
                Me._NL3 = StructuralObject.SetValidValue(value, "NL3")
                Me.ReportPropertyChanged("NL3")
            End If
        End Set
    End Property
    Private _NL3 As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set
            If (Me._Observaciones <> value) Then
                Me.ReportPropertyChanging("Observaciones")
                Me._Observaciones = StructuralObject.SetValidValue(value, false, "Observaciones")
                Me.ReportPropertyChanged("Observaciones")
            End If
        End Set
    End Property
    Private _Observaciones As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroExpedienteDocumento() As Global.System.String
        Get
            Return Me._NumeroExpedienteDocumento
        End Get
        Set
            Me.ReportPropertyChanging("NumeroExpedienteDocumento")
            Me._NumeroExpedienteDocumento = StructuralObject.SetValidValue(value, true, "NumeroExpedienteDocumento")
            Me.ReportPropertyChanged("NumeroExpedienteDocumento")
        End Set
    End Property
    Private _NumeroExpedienteDocumento As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CodigoMinuta() As Global.System.String
        Get
            Return Me._CodigoMinuta
        End Get
        Set
            If (Me._CodigoMinuta <> value) Then
                Me.ReportPropertyChanging("CodigoMinuta")
                Me._CodigoMinuta = StructuralObject.SetValidValue(value, false, "CodigoMinuta")
                Me.ReportPropertyChanged("CodigoMinuta")
            End If
        End Set
    End Property
    Private _CodigoMinuta As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaImpresion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaImpresion
        End Get
        Set
            Me.ReportPropertyChanging("FechaImpresion")
            Me._FechaImpresion = StructuralObject.SetValidValue(value, "FechaImpresion")
            Me.ReportPropertyChanged("FechaImpresion")
        End Set
    End Property
    Private _FechaImpresion As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AnnoExpediente() As Global.System.Int32
        Get
            Return Me._AnnoExpediente
        End Get
        Set
            If (Me._AnnoExpediente <> value) Then
                Me.ReportPropertyChanging("AnnoExpediente")
                Me._AnnoExpediente = StructuralObject.SetValidValue(value, "AnnoExpediente")
                Me.ReportPropertyChanged("AnnoExpediente")
            End If
        End Set
    End Property
    Private _AnnoExpediente As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDocumento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSerieFactura() As Global.System.Int32
        Get
            Return Me._idSerieFactura
        End Get
        Set
            If (Me._idSerieFactura <> value) Then
                Me.ReportPropertyChanging("idSerieFactura")
                Me._idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
                Me.ReportPropertyChanged("idSerieFactura")
            End If
        End Set
    End Property
    Private _idSerieFactura As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAsiento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idAsiento
        End Get
        Set
            Me.ReportPropertyChanging("idAsiento")
            Me._idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            Me.ReportPropertyChanged("idAsiento")
        End Set
    End Property
    Private _idAsiento As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FormaPago() As Global.System.Int32
        Get
            Return Me._FormaPago
        End Get
        Set
            If (Me._FormaPago <> value) Then
                Me.ReportPropertyChanging("FormaPago")
                Me._FormaPago = StructuralObject.SetValidValue(value, "FormaPago")
                Me.ReportPropertyChanged("FormaPago")
            End If
        End Set
    End Property
    Private _FormaPago As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoMunicipio() As Global.System.String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CuentaContable() As Global.System.String
        Get
            Return Me._CuentaContable
        End Get
        Set
            Me.ReportPropertyChanging("CuentaContable")
            Me._CuentaContable = StructuralObject.SetValidValue(value, true, "CuentaContable")
            Me.ReportPropertyChanged("CuentaContable")
        End Set
    End Property
    Private _CuentaContable As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idActualizacion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idActualizacion
        End Get
        Set
            Me.ReportPropertyChanging("idActualizacion")
            Me._idActualizacion = StructuralObject.SetValidValue(value, "idActualizacion")
            Me.ReportPropertyChanged("idActualizacion")
        End Set
    End Property
    Private _idActualizacion As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDomicilio() As Global.System.String
        Get
            Return Me._TipoDomicilio
        End Get
        Set
            Me.ReportPropertyChanging("TipoDomicilio")
            Me._TipoDomicilio = StructuralObject.SetValidValue(value, true, "TipoDomicilio")
            Me.ReportPropertyChanged("TipoDomicilio")
        End Set
    End Property
    Private _TipoDomicilio As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tipo() As Global.System.String
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, true, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Global.System.String
    
    #End Region
    
End Class
