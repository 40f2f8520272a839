Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Logs")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class Logs
    Inherits EntityObject
    #Region "Factoría miembro"
    
    Public Shared Function CreateLogs(ByVal idLog As Int32, ByVal aplicacion As String, ByVal id As Int32) As Logs
        Dim logs As New Logs()
        logs.idLog = idLog
        logs.Aplicacion = aplicacion
        logs.id = id
        Return logs
    End Function

    #End Region
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idLog() As Int32
        Get
            Return _idLog
        End Get
        Set
            If _idLog <> Value Then
                ReportPropertyChanging("idLog")
                _idLog = StructuralObject.SetValidValue(Value,"idLog")
                ReportPropertyChanged("idLog")
            End If
        End Set
    End Property
    Private _idLog As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tabla() As String
        Get
            Return _Tabla
        End Get
        Set
            ReportPropertyChanging("Tabla")
            _Tabla = StructuralObject.SetValidValue(Value,True,"Tabla")
            ReportPropertyChanged("Tabla")
        End Set
    End Property
    Private _Tabla As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Aplicacion() As String
        Get
            Return _Aplicacion
        End Get
        Set
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(Value,False,"Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property
    Private _Aplicacion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property id() As Int32
        Get
            Return _id
        End Get
        Set
            ReportPropertyChanging("id")
            _id = StructuralObject.SetValidValue(Value,"id")
            ReportPropertyChanged("id")
        End Set
    End Property
    Private _id As Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Usuario() As String
        Get
            Return _Usuario
        End Get
        Set
            ReportPropertyChanging("Usuario")
            _Usuario = StructuralObject.SetValidValue(Value,True,"Usuario")
            ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ip() As String
        Get
            Return _ip
        End Get
        Set
            ReportPropertyChanging("ip")
            _ip = StructuralObject.SetValidValue(Value,True,"ip")
            ReportPropertyChanged("ip")
        End Set
    End Property
    Private _ip As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaHora() As Global.System.Nullable(Of Date)
        Get
            Return _FechaHora
        End Get
        Set
            ReportPropertyChanging("FechaHora")
            _FechaHora = StructuralObject.SetValidValue(Value,"FechaHora")
            ReportPropertyChanged("FechaHora")
        End Set
    End Property
    Private _FechaHora As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property LogXML() As String
        Get
            Return _LogXML
        End Get
        Set
            ReportPropertyChanging("LogXML")
            _LogXML = StructuralObject.SetValidValue(Value,True,"LogXML")
            ReportPropertyChanged("LogXML")
        End Set
    End Property
    Private _LogXML As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idConexion() As Global.System.Nullable(Of Int32)
        Get
            Return _idConexion
        End Get
        Set
            ReportPropertyChanging("idConexion")
            _idConexion = StructuralObject.SetValidValue(Value,"idConexion")
            ReportPropertyChanged("idConexion")
        End Set
    End Property
    Private _idConexion As Global.System.Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTimeStamp() As Global.System.Nullable(Of Double)
        Get
            Return _idTimeStamp
        End Get
        Set
            ReportPropertyChanging("idTimeStamp")
            _idTimeStamp = StructuralObject.SetValidValue(Value,"idTimeStamp")
            ReportPropertyChanged("idTimeStamp")
        End Set
    End Property
    Private _idTimeStamp As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(Value,True,"Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idRelacionado() As Global.System.Nullable(Of Int32)
        Get
            Return _idRelacionado
        End Get
        Set
            ReportPropertyChanging("idRelacionado")
            _idRelacionado = StructuralObject.SetValidValue(Value,"idRelacionado")
            ReportPropertyChanged("idRelacionado")
        End Set
    End Property
    Private _idRelacionado As Global.System.Nullable(Of Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CIF() As String
        Get
            Return _CIF
        End Get
        Set
            ReportPropertyChanging("CIF")
            _CIF = StructuralObject.SetValidValue(Value,True,"CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As String
    #End Region

End Class
