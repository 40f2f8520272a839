Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="pagosanticipados"),  _
 DataContractAttribute(IsReference:=True)>  _
Public Class pagosanticipados
    Inherits EntityObject
    
    #Region "Factory Method"
    
    Public Shared Function Createpagosanticipados(idPago As Integer, numeroPaginas As Integer) As pagosanticipados
        Dim pagosanticipados As pagosanticipados = New pagosanticipados
        pagosanticipados.idPago = idPago
        pagosanticipados.NumeroPaginas = numeroPaginas
        Return pagosanticipados
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property idPago() As Integer
        Get
            Return _idPago
        End Get
        Set
            If (_idPago <> value) Then
                ReportPropertyChanging("idPago")
                _idPago = StructuralObject.SetValidValue(value, "idPago")
                ReportPropertyChanged("idPago")
            End If
        End Set
    End Property
    Private _idPago As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NifPago1() As String
        Get
            Return _NifPago1
        End Get
        Set
            ReportPropertyChanging("NifPago1")
            _NifPago1 = StructuralObject.SetValidValue(value, true, "NifPago1")
            ReportPropertyChanged("NifPago1")
        End Set
    End Property
    Private _NifPago1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property NifPago2() As String
        Get
            Return _NifPago2
        End Get
        Set
            ReportPropertyChanging("NifPago2")
            _NifPago2 = StructuralObject.SetValidValue(value, true, "NifPago2")
            ReportPropertyChanged("NifPago2")
        End Set
    End Property
    Private _NifPago2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property RazonSocialPago1() As String
        Get
            Return _RazonSocialPago1
        End Get
        Set
            ReportPropertyChanging("RazonSocialPago1")
            _RazonSocialPago1 = StructuralObject.SetValidValue(value, true, "RazonSocialPago1")
            ReportPropertyChanged("RazonSocialPago1")
        End Set
    End Property
    Private _RazonSocialPago1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property RazonSocialPago2() As String
        Get
            Return _RazonSocialPago2
        End Get
        Set
            ReportPropertyChanging("RazonSocialPago2")
            _RazonSocialPago2 = StructuralObject.SetValidValue(value, true, "RazonSocialPago2")
            ReportPropertyChanged("RazonSocialPago2")
        End Set
    End Property
    Private _RazonSocialPago2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ImportePago1() As Nullable(Of Double)
        Get
            Return _ImportePago1
        End Get
        Set
            ReportPropertyChanging("ImportePago1")
            _ImportePago1 = StructuralObject.SetValidValue(value, "ImportePago1")
            ReportPropertyChanged("ImportePago1")
        End Set
    End Property
    Private _ImportePago1 As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ImportePago2() As Nullable(Of Double)
        Get
            Return _ImportePago2
        End Get
        Set
            ReportPropertyChanging("ImportePago2")
            _ImportePago2 = StructuralObject.SetValidValue(value, "ImportePago2")
            ReportPropertyChanged("ImportePago2")
        End Set
    End Property
    Private _ImportePago2 As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaPago1() As Nullable(Of Date)
        Get
            Return _FechaPago1
        End Get
        Set
            ReportPropertyChanging("FechaPago1")
            _FechaPago1 = StructuralObject.SetValidValue(value, "FechaPago1")
            ReportPropertyChanged("FechaPago1")
        End Set
    End Property
    Private _FechaPago1 As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaPago2() As Nullable(Of Date)
        Get
            Return _FechaPago2
        End Get
        Set
            ReportPropertyChanging("FechaPago2")
            _FechaPago2 = StructuralObject.SetValidValue(value, "FechaPago2")
            ReportPropertyChanged("FechaPago2")
        End Set
    End Property
    Private _FechaPago2 As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ClavePago1() As String
        Get
            Return _ClavePago1
        End Get
        Set
            ReportPropertyChanging("ClavePago1")
            _ClavePago1 = StructuralObject.SetValidValue(value, true, "ClavePago1")
            ReportPropertyChanged("ClavePago1")
        End Set
    End Property
    Private _ClavePago1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ClavePago2() As String
        Get
            Return _ClavePago2
        End Get
        Set
            ReportPropertyChanging("ClavePago2")
            _ClavePago2 = StructuralObject.SetValidValue(value, true, "ClavePago2")
            ReportPropertyChanged("ClavePago2")
        End Set
    End Property
    Private _ClavePago2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <DataMemberAttribute()>  _
    Public Property NumeroPaginas() As Integer
        Get
            Return _NumeroPaginas
        End Get
        Set
            ReportPropertyChanging("NumeroPaginas")
            _NumeroPaginas = StructuralObject.SetValidValue(value, "NumeroPaginas")
            ReportPropertyChanged("NumeroPaginas")
        End Set
    End Property
    Private _NumeroPaginas As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ReferenciaPago() As String
        Get
            Return _ReferenciaPago
        End Get
        Set
            ReportPropertyChanging("ReferenciaPago")
            _ReferenciaPago = StructuralObject.SetValidValue(value, true, "ReferenciaPago")
            ReportPropertyChanged("ReferenciaPago")
        End Set
    End Property
    Private _ReferenciaPago As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CifColegiado1() As String
        Get
            Return _CifColegiado1
        End Get
        Set
            ReportPropertyChanging("CifColegiado1")
            _CifColegiado1 = StructuralObject.SetValidValue(value, true, "CifColegiado1")
            ReportPropertyChanged("CifColegiado1")
        End Set
    End Property
    Private _CifColegiado1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property CifColegiado2() As String
        Get
            Return _CifColegiado2
        End Get
        Set
            ReportPropertyChanging("CifColegiado2")
            _CifColegiado2 = StructuralObject.SetValidValue(value, true, "CifColegiado2")
            ReportPropertyChanged("CifColegiado2")
        End Set
    End Property
    Private _CifColegiado2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ImporteGastosCalculadoCliente() As Nullable(Of Double)
        Get
            Return _ImporteGastosCalculadoCliente
        End Get
        Set
            ReportPropertyChanging("ImporteGastosCalculadoCliente")
            _ImporteGastosCalculadoCliente = StructuralObject.SetValidValue(value, "ImporteGastosCalculadoCliente")
            ReportPropertyChanged("ImporteGastosCalculadoCliente")
        End Set
    End Property
    Private _ImporteGastosCalculadoCliente As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property ImporteGastosCalculadoServidor() As Nullable(Of Double)
        Get
            Return _ImporteGastosCalculadoServidor
        End Get
        Set
            ReportPropertyChanging("ImporteGastosCalculadoServidor")
            _ImporteGastosCalculadoServidor = StructuralObject.SetValidValue(value, "ImporteGastosCalculadoServidor")
            ReportPropertyChanged("ImporteGastosCalculadoServidor")
        End Set
    End Property
    Private _ImporteGastosCalculadoServidor As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaProcesado1() As Nullable(Of Date)
        Get
            Return _FechaProcesado1
        End Get
        Set
            ReportPropertyChanging("FechaProcesado1")
            _FechaProcesado1 = StructuralObject.SetValidValue(value, "FechaProcesado1")
            ReportPropertyChanged("FechaProcesado1")
        End Set
    End Property
    Private _FechaProcesado1 As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaProcesado2() As Nullable(Of Date)
        Get
            Return _FechaProcesado2
        End Get
        Set
            ReportPropertyChanging("FechaProcesado2")
            _FechaProcesado2 = StructuralObject.SetValidValue(value, "FechaProcesado2")
            ReportPropertyChanged("FechaProcesado2")
        End Set
    End Property
    Private _FechaProcesado2 As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property idDocumento() As Nullable(Of Integer)
        Get
            Return _idDocumento
        End Get
        Set
            ReportPropertyChanging("idDocumento")
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property TipoPago1() As String
        Get
            Return _TipoPago1
        End Get
        Set
            ReportPropertyChanging("TipoPago1")
            _TipoPago1 = StructuralObject.SetValidValue(value, true, "TipoPago1")
            ReportPropertyChanged("TipoPago1")
        End Set
    End Property
    Private _TipoPago1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property TipoPago2() As String
        Get
            Return _TipoPago2
        End Get
        Set
            ReportPropertyChanging("TipoPago2")
            _TipoPago2 = StructuralObject.SetValidValue(value, true, "TipoPago2")
            ReportPropertyChanged("TipoPago2")
        End Set
    End Property
    Private _TipoPago2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <DataMemberAttribute()>  _
    Public Property FechaReserva() As Nullable(Of Date)
        Get
            Return _FechaReserva
        End Get
        Set
            ReportPropertyChanging("FechaReserva")
            _FechaReserva = StructuralObject.SetValidValue(value, "FechaReserva")
            ReportPropertyChanged("FechaReserva")
        End Set
    End Property
    Private _FechaReserva As Nullable(Of Date)
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_pagosanticipados_Documentos", "Documentos")>  _
    Public Property Documentos() As Documentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_pagosanticipados_Documentos", "Documentos").Value
        End Get
        Set(value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_pagosanticipados_Documentos", "Documentos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_pagosanticipados_Documentos", "Documentos")
        End Get
        Set(value As EntityReference(Of Documentos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_pagosanticipados_Documentos", "Documentos", value)
            End If
        End Set
    End Property
    
    #End Region
    
    Public Shared Sub GeneraRegistroPagoAnticipado(bd As BRISATRAEntities, PagoTelematico As pagostelematicos)
        Try
            Dim Pruebas As Enumeraciones
            Dim Documento As Documentos
            Dim NifColegiado As String
            Dim PagoAnticipado As pagosanticipados

            Pruebas = bd.Enumeraciones.FirstOrDefault(Function(x) x.Codigo = "CONF.PRUEBAS" AndAlso x.ValorNumerico1 = 1)
            Documento = bd.Documentos.First(Function(x) x.idDocumento = PagoTelematico.idAplicacion)
            NifColegiado = PagoTelematico.DNI
            If Not Documento.ArqInter.Any(Function(x) x.Colegiados.NIF = PagoTelematico.DNI) Then NifColegiado = Documento.ArqInter.First.Colegiados.NIF
            PagoAnticipado = New pagosanticipados
            bd.pagosanticipados.AddObject(PagoAnticipado)
            With PagoAnticipado
                .ReferenciaPago = PagoTelematico.idPago.ToString
                .ImportePago1 = PagoTelematico.Importe
                .NifPago1 = PagoTelematico.DNI
                .RazonSocialPago1 = PagoTelematico.RazonSocial
                .TipoPago1 = "C"
                .ClavePago1 = pagostelematicos.ObtieneTipoPagoHP(PagoTelematico.TipoPago)
                .CifColegiado1 = NifColegiado
                .FechaPago1 = Now
                .idDocumento = Documento.idDocumento
                If Pruebas IsNot Nothing Then
                    .FechaProcesado1 = Now
                    .FechaProcesado2 = Now
                End If
            End With
            If Not (Documento.ImportePagoAnticipado = PagoTelematico.Importe) Then Documento.ImportePagoAnticipado = PagoTelematico.Importe
            bd.SaveChanges()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    
End Class
