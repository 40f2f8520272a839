Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
'''No Metadocumentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="pagostelematicos"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class pagostelematicos
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new pagostelematicos object.
    '''</summary>
    '''<param name="idPago">Initial value of the idPago property.</param>
    '''<param name="dNI">Initial value of the DNI property.</param>
    '''<param name="razonSocial">Initial value of the RazonSocial property.</param>
    '''<param name="referencia">Initial value of the Referencia property.</param>
    '''<param name="fechaCreacion">Initial value of the FechaCreacion property.</param>
    '''<param name="importe">Initial value of the Importe property.</param>
    '''<param name="origenPago">Initial value of the OrigenPago property.</param>
    '''<param name="idAplicacion">Initial value of the idAplicacion property.</param>
    '''<param name="aplicacion">Initial value of the Aplicacion property.</param>
    '''<param name="tipoAplicacion">Initial value of the TipoAplicacion property.</param>
    '''<param name="tipoPago">Initial value of the TipoPago property.</param>
    Public Shared Function Createpagostelematicos(ByVal idPago As Global.System.Int32, ByVal dNI As Global.System.String, ByVal razonSocial As Global.System.String, ByVal referencia As Global.System.String, ByVal fechaCreacion As Global.System.DateTime, ByVal importe As Global.System.Double, ByVal origenPago As Global.System.Int32, ByVal idAplicacion As Global.System.Int32, ByVal aplicacion As Global.System.Int32, ByVal tipoAplicacion As Global.System.String, ByVal tipoPago As Global.System.Int32) As pagostelematicos
        Dim pagostelematicos As New pagostelematicos
        pagostelematicos.idPago = idPago
        pagostelematicos.DNI = dNI
        pagostelematicos.RazonSocial = razonSocial
        pagostelematicos.Referencia = referencia
        pagostelematicos.FechaCreacion = fechaCreacion
        pagostelematicos.Importe = importe
        pagostelematicos.OrigenPago = origenPago
        pagostelematicos.idAplicacion = idAplicacion
        pagostelematicos.Aplicacion = aplicacion
        pagostelematicos.TipoAplicacion = tipoAplicacion
        pagostelematicos.TipoPago = tipoPago
        Return pagostelematicos
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPago() As Global.System.Int32
        Get
            Return Me._idPago
        End Get
        Set
            If (Me._idPago <> value) Then
                Me.ReportPropertyChanging("idPago")
                Me._idPago = StructuralObject.SetValidValue(value, "idPago")
                Me.ReportPropertyChanged("idPago")
            End If
        End Set
    End Property
    Private _idPago As Global.System.Int32
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property DNI() As Global.System.String
        Get
            Return Me._DNI
        End Get
        Set
            Me.ReportPropertyChanging("DNI")
            Me._DNI = StructuralObject.SetValidValue(value, false, "DNI")
            Me.ReportPropertyChanged("DNI")
        End Set
    End Property
    Private _DNI As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial() As Global.System.String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            Me._RazonSocial = StructuralObject.SetValidValue(value, false, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Referencia() As Global.System.String
        Get
            Return Me._Referencia
        End Get
        Set
            Me.ReportPropertyChanging("Referencia")
            Me._Referencia = StructuralObject.SetValidValue(value, false, "Referencia")
            Me.ReportPropertyChanged("Referencia")
        End Set
    End Property
    Private _Referencia As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRecibo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idRecibo
        End Get
        Set
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Global.System.DateTime
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.DateTime
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaConfirmacionPasarela() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaConfirmacionPasarela
        End Get
        Set
            Me.ReportPropertyChanging("FechaConfirmacionPasarela")
            Me._FechaConfirmacionPasarela = StructuralObject.SetValidValue(value, "FechaConfirmacionPasarela")
            Me.ReportPropertyChanged("FechaConfirmacionPasarela")
        End Set
    End Property
    Private _FechaConfirmacionPasarela As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaErrorPasarela() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaErrorPasarela
        End Get
        Set
            Me.ReportPropertyChanging("FechaErrorPasarela")
            Me._FechaErrorPasarela = StructuralObject.SetValidValue(value, "FechaErrorPasarela")
            Me.ReportPropertyChanged("FechaErrorPasarela")
        End Set
    End Property
    Private _FechaErrorPasarela As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RespuestaPasarela() As Global.System.String
        Get
            Return Me._RespuestaPasarela
        End Get
        Set
            Me.ReportPropertyChanging("RespuestaPasarela")
            Me._RespuestaPasarela = StructuralObject.SetValidValue(value, true, "RespuestaPasarela")
            Me.ReportPropertyChanged("RespuestaPasarela")
        End Set
    End Property
    Private _RespuestaPasarela As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoConfirmacionPago() As Global.System.String
        Get
            Return Me._CodigoConfirmacionPago
        End Get
        Set
            Me.ReportPropertyChanging("CodigoConfirmacionPago")
            Me._CodigoConfirmacionPago = StructuralObject.SetValidValue(value, true, "CodigoConfirmacionPago")
            Me.ReportPropertyChanged("CodigoConfirmacionPago")
        End Set
    End Property
    Private _CodigoConfirmacionPago As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idEmailAviso() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idEmailAviso
        End Get
        Set
            Me.ReportPropertyChanging("idEmailAviso")
            Me._idEmailAviso = StructuralObject.SetValidValue(value, "idEmailAviso")
            Me.ReportPropertyChanged("idEmailAviso")
        End Set
    End Property
    Private _idEmailAviso As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EmailConfirmacionPago() As Global.System.String
        Get
            Return Me._EmailConfirmacionPago
        End Get
        Set
            Me.ReportPropertyChanging("EmailConfirmacionPago")
            Me._EmailConfirmacionPago = StructuralObject.SetValidValue(value, true, "EmailConfirmacionPago")
            Me.ReportPropertyChanged("EmailConfirmacionPago")
        End Set
    End Property
    Private _EmailConfirmacionPago As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaProcesado() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaProcesado
        End Get
        Set
            Me.ReportPropertyChanging("FechaProcesado")
            Me._FechaProcesado = StructuralObject.SetValidValue(value, "FechaProcesado")
            Me.ReportPropertyChanged("FechaProcesado")
        End Set
    End Property
    Private _FechaProcesado As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Importe() As Global.System.Double
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Double
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property OrigenPago() As Global.System.Int32
        Get
            Return Me._OrigenPago
        End Get
        Set
            Me.ReportPropertyChanging("OrigenPago")
            Me._OrigenPago = StructuralObject.SetValidValue(value, "OrigenPago")
            Me.ReportPropertyChanged("OrigenPago")
        End Set
    End Property
    Private _OrigenPago As Global.System.Int32
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono() As Global.System.String
        Get
            Return Me._Telefono
        End Get
        Set
            Me.ReportPropertyChanging("Telefono")
            Me._Telefono = StructuralObject.SetValidValue(value, true, "Telefono")
            Me.ReportPropertyChanged("Telefono")
        End Set
    End Property
    Private _Telefono As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAplicacion() As Global.System.Int32
        Get
            Return Me._idAplicacion
        End Get
        Set
            Me.ReportPropertyChanging("idAplicacion")
            Me._idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            Me.ReportPropertyChanged("idAplicacion")
        End Set
    End Property
    Private _idAplicacion As Global.System.Int32
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Aplicacion() As Global.System.Int32
        Get
            Return Me._Aplicacion
        End Get
        Set
            Me.ReportPropertyChanging("Aplicacion")
            Me._Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            Me.ReportPropertyChanged("Aplicacion")
        End Set
    End Property
    Private _Aplicacion As Global.System.Int32
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TipoAplicacion() As Global.System.String
        Get
            Return Me._TipoAplicacion
        End Get
        Set
            Me.ReportPropertyChanging("TipoAplicacion")
            Me._TipoAplicacion = StructuralObject.SetValidValue(value, false, "TipoAplicacion")
            Me.ReportPropertyChanged("TipoAplicacion")
        End Set
    End Property
    Private _TipoAplicacion As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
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
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Domicilio() As Global.System.String
        Get
            Return Me._Domicilio
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio")
            Me._Domicilio = StructuralObject.SetValidValue(value, true, "Domicilio")
            Me.ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal() As Global.System.String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, true, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Provincia() As Global.System.String
        Get
            Return Me._Provincia
        End Get
        Set
            Me.ReportPropertyChanging("Provincia")
            Me._Provincia = StructuralObject.SetValidValue(value, true, "Provincia")
            Me.ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Poblacion() As Global.System.String
        Get
            Return Me._Poblacion
        End Get
        Set
            Me.ReportPropertyChanging("Poblacion")
            Me._Poblacion = StructuralObject.SetValidValue(value, true, "Poblacion")
            Me.ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaErrorProcesado() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaErrorProcesado
        End Get
        Set
            Me.ReportPropertyChanging("FechaErrorProcesado")
            Me._FechaErrorProcesado = StructuralObject.SetValidValue(value, "FechaErrorProcesado")
            Me.ReportPropertyChanged("FechaErrorProcesado")
        End Set
    End Property
    Private _FechaErrorProcesado As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ErrorProcesado() As Global.System.String
        Get
            Return Me._ErrorProcesado
        End Get
        Set
            Me.ReportPropertyChanging("ErrorProcesado")
            Me._ErrorProcesado = StructuralObject.SetValidValue(value, true, "ErrorProcesado")
            Me.ReportPropertyChanged("ErrorProcesado")
        End Set
    End Property
    Private _ErrorProcesado As Global.System.String
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaProximoIntentoProcesado() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaProximoIntentoProcesado
        End Get
        Set
            Me.ReportPropertyChanging("FechaProximoIntentoProcesado")
            Me._FechaProximoIntentoProcesado = StructuralObject.SetValidValue(value, "FechaProximoIntentoProcesado")
            Me.ReportPropertyChanged("FechaProximoIntentoProcesado")
        End Set
    End Property
    Private _FechaProximoIntentoProcesado As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TipoPago() As Global.System.Int32
        Get
            Return Me._TipoPago
        End Get
        Set
            Me.ReportPropertyChanging("TipoPago")
            Me._TipoPago = StructuralObject.SetValidValue(value, "TipoPago")
            Me.ReportPropertyChanged("TipoPago")
        End Set
    End Property
    Private _TipoPago As Global.System.Int32
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaConfirmacionNavegador() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaConfirmacionNavegador
        End Get
        Set
            Me.ReportPropertyChanging("FechaConfirmacionNavegador")
            Me._FechaConfirmacionNavegador = StructuralObject.SetValidValue(value, "FechaConfirmacionNavegador")
            Me.ReportPropertyChanged("FechaConfirmacionNavegador")
        End Set
    End Property
    Private _FechaConfirmacionNavegador As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RespuestaPasarelaNavegador() As Global.System.String
        Get
            Return Me._RespuestaPasarelaNavegador
        End Get
        Set
            Me.ReportPropertyChanging("RespuestaPasarelaNavegador")
            Me._RespuestaPasarelaNavegador = StructuralObject.SetValidValue(value, true, "RespuestaPasarelaNavegador")
            Me.ReportPropertyChanged("RespuestaPasarelaNavegador")
        End Set
    End Property
    Private _RespuestaPasarelaNavegador As Global.System.String
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_pagostelematicos_Correos", "Correos")>  _
    Public Property Correos() As Correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_pagostelematicos_Correos", "Correos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_pagostelematicos_Correos", "Correos").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_pagostelematicos_Correos", "Correos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_pagostelematicos_Correos", "Correos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_pagostelematicos_Enumeraciones", "Enumeraciones")>  _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_pagostelematicos_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_pagostelematicos_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadocumentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property EnumeracionesReference() As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_pagostelematicos_Enumeraciones", "Enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_pagostelematicos_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
