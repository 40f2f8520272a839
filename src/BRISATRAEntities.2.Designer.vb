Imports System
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

    
'''<summary>
'''No documentation is available.
'''</summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_documentos_completosn")>  _
Public Class v_documentos_completosn
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_documentos_completosn object.
    '''</summary>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    '''<param name="idTrabajo">Initial value of the idTrabajo property.</param>
    '''<param name="pendienteRevisionSOLDEREL">Initial value of the PendienteRevisionSOLDEREL property.</param>
    Public Shared Function Createv_documentos_completosn(ByVal idDocumento As Integer, ByVal idTrabajo As Integer, ByVal pendienteRevisionSOLDEREL As Boolean) As v_documentos_completosn
        Dim v_documentos_completosn As New v_documentos_completosn()
        v_documentos_completosn.idDocumento = idDocumento
        v_documentos_completosn.idTrabajo = idTrabajo
        v_documentos_completosn.PendienteRevisionSOLDEREL = pendienteRevisionSOLDEREL
        Return v_documentos_completosn
    End Function
    '''<summary>
    '''There are no comments for Property idDocumento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Integer
    
    '''<summary>
    '''There are no comments for Property idTrabajo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTrabajo() As Integer
        Get
            Return Me._idTrabajo
        End Get
        Set
            If (Me._idTrabajo <> value) Then
                Me.ReportPropertyChanging("idTrabajo")
                Me._idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                Me.ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property
    Private _idTrabajo As Integer
    
    '''<summary>
    '''There are no comments for Property NumeroExpedienteDocumento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroExpedienteDocumento() As String
        Get
            Return Me._NumeroExpedienteDocumento
        End Get
        Set
            Me.ReportPropertyChanging("NumeroExpedienteDocumento")
            Me._NumeroExpedienteDocumento = StructuralObject.SetValidValue(value, true, "NumeroExpedienteDocumento")
            Me.ReportPropertyChanged("NumeroExpedienteDocumento")
        End Set
    End Property
    Private _NumeroExpedienteDocumento As String
    
    '''<summary>
    '''There are no comments for Property NRL in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NRL() As String
        Get
            Return Me._NRL
        End Get
        Set
            Me.ReportPropertyChanging("NRL")
            Me._NRL = StructuralObject.SetValidValue(value, true, "NRL")
            Me.ReportPropertyChanged("NRL")
        End Set
    End Property
    Private _NRL As String
    
    '''<summary>
    '''There are no comments for Property FechaEntrada in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEntrada() As System.Nullable(Of Date)
        Get
            Return Me._FechaEntrada
        End Get
        Set
            Me.ReportPropertyChanging("FechaEntrada")
            Me._FechaEntrada = StructuralObject.SetValidValue(value, "FechaEntrada")
            Me.ReportPropertyChanged("FechaEntrada")
        End Set
    End Property
    Private _FechaEntrada As System.Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaEstado in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEstado() As System.Nullable(Of Date)
        Get
            Return Me._FechaEstado
        End Get
        Set
            Me.ReportPropertyChanging("FechaEstado")
            Me._FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            Me.ReportPropertyChanged("FechaEstado")
        End Set
    End Property
    Private _FechaEstado As System.Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaVisado in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaVisado() As System.Nullable(Of Date)
        Get
            Return Me._FechaVisado
        End Get
        Set
            Me.ReportPropertyChanging("FechaVisado")
            Me._FechaVisado = StructuralObject.SetValidValue(value, "FechaVisado")
            Me.ReportPropertyChanged("FechaVisado")
        End Set
    End Property
    Private _FechaVisado As System.Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property PendienteRevisionSOLDEREL in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PendienteRevisionSOLDEREL() As Boolean
        Get
            Return Me._PendienteRevisionSOLDEREL
        End Get
        Set
            If (Me._PendienteRevisionSOLDEREL <> value) Then
                Me.ReportPropertyChanging("PendienteRevisionSOLDEREL")
                Me._PendienteRevisionSOLDEREL = StructuralObject.SetValidValue(value, "PendienteRevisionSOLDEREL")
                Me.ReportPropertyChanged("PendienteRevisionSOLDEREL")
            End If
        End Set
    End Property
    Private _PendienteRevisionSOLDEREL As Boolean
End Class

'''<summary>
'''No documentation is available.
'''</summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_documentos_promotores")>  _
Public Class v_documentos_promotores
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_documentos_promotores object.
    '''</summary>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    Public Shared Function Createv_documentos_promotores(ByVal idDocumento As Integer) As v_documentos_promotores
        Dim v_documentos_promotores As New v_documentos_promotores()
        v_documentos_promotores.idDocumento = idDocumento
        Return v_documentos_promotores
    End Function
    '''<summary>
    '''There are no comments for Property idDocumento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Integer
    
    '''<summary>
    '''There are no comments for Property Promotores in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Promotores() As String
        Get
            Return Me._Promotores
        End Get
        Set
            Me.ReportPropertyChanging("Promotores")
            Me._Promotores = StructuralObject.SetValidValue(value, true, "Promotores")
            Me.ReportPropertyChanged("Promotores")
        End Set
    End Property
    Private _Promotores As String
End Class

'''<summary>
'''No documentation is available.
'''</summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_DocumentosAgrupadosPromotores")>  _
Public Class v_DocumentosAgrupadosPromotores
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_DocumentosAgrupadosPromotores object.
    '''</summary>
    '''<param name="idtrabajo">Initial value of the idtrabajo property.</param>
    Public Shared Function Createv_DocumentosAgrupadosPromotores(ByVal idtrabajo As Integer) As v_DocumentosAgrupadosPromotores
        Dim v_DocumentosAgrupadosPromotores As New v_DocumentosAgrupadosPromotores()
        v_DocumentosAgrupadosPromotores.idtrabajo = idtrabajo
        Return v_DocumentosAgrupadosPromotores
    End Function
    '''<summary>
    '''There are no comments for Property idtrabajo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idtrabajo() As Integer
        Get
            Return Me._idtrabajo
        End Get
        Set
            If (Me._idtrabajo <> value) Then
                Me.ReportPropertyChanging("idtrabajo")
                Me._idtrabajo = StructuralObject.SetValidValue(value, "idtrabajo")
                Me.ReportPropertyChanged("idtrabajo")
            End If
        End Set
    End Property
    Private _idtrabajo As Integer
    
    '''<summary>
    '''There are no comments for Property iddocumentomax in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property iddocumentomax() As System.Nullable(Of Integer)
        Get
            Return Me._iddocumentomax
        End Get
        Set
            Me.ReportPropertyChanging("iddocumentomax")
            Me._iddocumentomax = StructuralObject.SetValidValue(value, "iddocumentomax")
            Me.ReportPropertyChanged("iddocumentomax")
        End Set
    End Property
    Private _iddocumentomax As System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for Property Promotores in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Promotores() As String
        Get
            Return Me._Promotores
        End Get
        Set
            Me.ReportPropertyChanging("Promotores")
            Me._Promotores = StructuralObject.SetValidValue(value, true, "Promotores")
            Me.ReportPropertyChanged("Promotores")
        End Set
    End Property
    Private _Promotores As String
End Class

'''<summary>
'''No documentation is available.
'''</summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_DocumentosPromotores")>  _
Public Class v_DocumentosPromotores
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_DocumentosPromotores object.
    '''</summary>
    '''<param name="idtrabajo">Initial value of the idtrabajo property.</param>
    '''<param name="iddocumento">Initial value of the iddocumento property.</param>
    Public Shared Function Createv_DocumentosPromotores(ByVal idtrabajo As Integer, ByVal iddocumento As Integer) As v_DocumentosPromotores
        Dim v_DocumentosPromotores As New v_DocumentosPromotores()
        v_DocumentosPromotores.idtrabajo = idtrabajo
        v_DocumentosPromotores.iddocumento = iddocumento
        Return v_DocumentosPromotores
    End Function
    '''<summary>
    '''There are no comments for Property idtrabajo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idtrabajo() As Integer
        Get
            Return Me._idtrabajo
        End Get
        Set
            If (Me._idtrabajo <> value) Then
                Me.ReportPropertyChanging("idtrabajo")
                Me._idtrabajo = StructuralObject.SetValidValue(value, "idtrabajo")
                Me.ReportPropertyChanged("idtrabajo")
            End If
        End Set
    End Property
    Private _idtrabajo As Integer
    
    '''<summary>
    '''There are no comments for Property iddocumento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property iddocumento() As Integer
        Get
            Return Me._iddocumento
        End Get
        Set
            If (Me._iddocumento <> value) Then
                Me.ReportPropertyChanging("iddocumento")
                Me._iddocumento = StructuralObject.SetValidValue(value, "iddocumento")
                Me.ReportPropertyChanged("iddocumento")
            End If
        End Set
    End Property
    Private _iddocumento As Integer
    
    '''<summary>
    '''There are no comments for Property Promotores in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Promotores() As String
        Get
            Return Me._Promotores
        End Get
        Set
            Me.ReportPropertyChanging("Promotores")
            Me._Promotores = StructuralObject.SetValidValue(value, true, "Promotores")
            Me.ReportPropertyChanged("Promotores")
        End Set
    End Property
    Private _Promotores As String
End Class

'''<summary>
'''No documentation is available.
'''</summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_FacturasColegiadoEmitidas")>  _
Public Class v_FacturasColegiadoEmitidas
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_FacturasColegiadoEmitidas object.
    '''</summary>
    '''<param name="idFactura">Initial value of the idFactura property.</param>
    '''<param name="numeroFactura">Initial value of the NumeroFactura property.</param>
    '''<param name="razonSocial">Initial value of the RazonSocial property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    '''<param name="baseImponible1">Initial value of the BaseImponible1 property.</param>
    '''<param name="baseImponible2">Initial value of the BaseImponible2 property.</param>
    '''<param name="baseImponible3">Initial value of the BaseImponible3 property.</param>
    '''<param name="importeIVA1">Initial value of the ImporteIVA1 property.</param>
    '''<param name="importeIVA2">Initial value of the ImporteIVA2 property.</param>
    '''<param name="importeIVA3">Initial value of the ImporteIVA3 property.</param>
    '''<param name="totalFactura">Initial value of the TotalFactura property.</param>
    '''<param name="fechaEmision">Initial value of the FechaEmision property.</param>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    Public Shared Function Createv_FacturasColegiadoEmitidas(ByVal idFactura As Integer, ByVal numeroFactura As String, ByVal razonSocial As String, ByVal nIF As String, ByVal baseImponible1 As Double, ByVal baseImponible2 As Double, ByVal baseImponible3 As Double, ByVal importeIVA1 As Double, ByVal importeIVA2 As Double, ByVal importeIVA3 As Double, ByVal totalFactura As Double, ByVal fechaEmision As Date, ByVal idDocumento As Integer) As v_FacturasColegiadoEmitidas
        Dim v_FacturasColegiadoEmitidas As New v_FacturasColegiadoEmitidas()
        v_FacturasColegiadoEmitidas.idFactura = idFactura
        v_FacturasColegiadoEmitidas.NumeroFactura = numeroFactura
        v_FacturasColegiadoEmitidas.RazonSocial = razonSocial
        v_FacturasColegiadoEmitidas.NIF = nIF
        v_FacturasColegiadoEmitidas.BaseImponible1 = baseImponible1
        v_FacturasColegiadoEmitidas.BaseImponible2 = baseImponible2
        v_FacturasColegiadoEmitidas.BaseImponible3 = baseImponible3
        v_FacturasColegiadoEmitidas.ImporteIVA1 = importeIVA1
        v_FacturasColegiadoEmitidas.ImporteIVA2 = importeIVA2
        v_FacturasColegiadoEmitidas.ImporteIVA3 = importeIVA3
        v_FacturasColegiadoEmitidas.TotalFactura = totalFactura
        v_FacturasColegiadoEmitidas.FechaEmision = fechaEmision
        v_FacturasColegiadoEmitidas.idDocumento = idDocumento
        Return v_FacturasColegiadoEmitidas
    End Function
    '''<summary>
    '''There are no comments for Property idFactura in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFactura() As Integer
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
    Private _idFactura As Integer
    
    '''<summary>
    '''There are no comments for Property NumeroFactura in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroFactura() As String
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
    Private _NumeroFactura As String
    
    '''<summary>
    '''There are no comments for Property RazonSocial in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial() As String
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
    Private _RazonSocial As String
    
    '''<summary>
    '''There are no comments for Property NIF in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NIF() As String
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
    Private _NIF As String
    
    '''<summary>
    '''There are no comments for Property BaseImponible1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible1() As Double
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
    Private _BaseImponible1 As Double
    
    '''<summary>
    '''There are no comments for Property BaseImponible2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible2() As Double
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
    Private _BaseImponible2 As Double
    
    '''<summary>
    '''There are no comments for Property BaseImponible3 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible3() As Double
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
    Private _BaseImponible3 As Double
    
    '''<summary>
    '''There are no comments for Property ImporteIVA1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImporteIVA1() As Double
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
    Private _ImporteIVA1 As Double
    
    '''<summary>
    '''There are no comments for Property ImporteIVA2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImporteIVA2() As Double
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
    Private _ImporteIVA2 As Double
    
    '''<summary>
    '''There are no comments for Property ImporteIVA3 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ImporteIVA3() As Double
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
    Private _ImporteIVA3 As Double
    
    '''<summary>
    '''There are no comments for Property TotalFactura in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TotalFactura() As Double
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
    Private _TotalFactura As Double
    
    '''<summary>
    '''There are no comments for Property FechaFactura in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFactura() As System.Nullable(Of Date)
        Get
            Return Me._FechaFactura
        End Get
        Set
            Me.ReportPropertyChanging("FechaFactura")
            Me._FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            Me.ReportPropertyChanged("FechaFactura")
        End Set
    End Property
    Private _FechaFactura As System.Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaEmision in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaEmision() As Date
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
    Private _FechaEmision As Date
    
    '''<summary>
    '''There are no comments for Property idDocumento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Integer
End Class

'''<summary>
'''No documentation is available.
'''</summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_ficherosreducidos")>  _
Public Class v_ficherosreducidos
    Inherits EntityObject
    
    '''<summary>
    '''Create a new v_ficherosreducidos object.
    '''</summary>
    '''<param name="idFichero">Initial value of the idFichero property.</param>
    Public Shared Function Createv_ficherosreducidos(ByVal idFichero As Integer) As v_ficherosreducidos
        Dim v_ficherosreducidos As New v_ficherosreducidos()
        v_ficherosreducidos.idFichero = idFichero
        Return v_ficherosreducidos
    End Function
    '''<summary>
    '''There are no comments for Property idFichero in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFichero() As Integer
        Get
            Return Me._idFichero
        End Get
        Set
            If (Me._idFichero <> value) Then
                Me.ReportPropertyChanging("idFichero")
                Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
                Me.ReportPropertyChanged("idFichero")
            End If
        End Set
    End Property
    Private _idFichero As Integer
    
    '''<summary>
    '''There are no comments for Property idTipo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for Property FechaCreacion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As System.Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property Descripcion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    '''<summary>
    '''There are no comments for Property NombreFichero in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
End Class
