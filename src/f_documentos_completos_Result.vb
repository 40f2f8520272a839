' Holds one row of the model's f_documentos_completos function result as an Entity Framework
' complex object, which the materializer or the shared factory fills and which can be serialized
' for WCF and binary transport. Each property keeps its own private backing field, and each setter
' reports the change, validates the value with StructuralObject.SetValidValue, then reports
' completion. The model marks only four members non-nullable: idDocumento, idTrabajo, Promotores
' and PendienteRevisionCOAS. These four are exactly the factory's parameters. All other strings
' accept Nothing, and all other numbers and dates are Nullable, so on a new object they start
' empty.
Option Strict On
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' The EdmComplexType name must match the complex type in the conceptual model, because Entity
''' Framework maps the function's columns onto these properties through it. IsReference:=True makes
''' the data-contract serializer write a shared instance once and refer to it after that.
''' </summary>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="f_documentos_completos_Result")>
<DataContract(IsReference:=True)>
<Serializable()> _
Public Class f_documentos_completos_Result
    Inherits ComplexObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new f_documentos_completos_Result object.
    ''' </summary>
    ''' <param name="idDocumento">Initial value of the idDocumento property.</param>
    ''' <param name="idTrabajo">Initial value of the idTrabajo property.</param>
    ''' <param name="promotores">Initial value of the Promotores property.</param>
    ''' <param name="pendienteRevisionCOAS">Initial value of the PendienteRevisionCOAS property.</param>
    Public Shared Function Createf_documentos_completos_Result(idDocumento As Integer, idTrabajo As Integer, promotores As String, pendienteRevisionCOAS As Boolean) As f_documentos_completos_Result
        ' The factory assigns through the setters, not the fields, so it applies the same checks
        ' as any later assignment. Passing Nothing for promotores throws, and the nullable
        ' properties are left at Nothing.
        Dim resultado As New f_documentos_completos_Result()
        resultado.idDocumento = idDocumento
        resultado.idTrabajo = idTrabajo
        resultado.Promotores = promotores
        ' PendienteRevisionCOAS is a plain Boolean, so it can never be Nothing. An object made
        ' with New and never assigned reads False.
        resultado.PendienteRevisionCOAS = pendienteRevisionCOAS
        Return resultado
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' An Integer cannot hold a missing value. An unassigned object reads 0 here, which looks the
    ''' same as a real 0.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property idDocumento() As Integer
        Get
            Return _idDocumento
        End Get
        Set
            ' The change is reported before the write and completion is reported after it, so
            ' listeners see the old value on the first notice and the new one on the second. The
            ' name string must match the property name exactly, or listeners keyed by name miss
            ' the change.
            ReportPropertyChanging("idDocumento")
            _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Integer

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property idTrabajo() As Integer
        Get
            Return _idTrabajo
        End Get
        Set
            ReportPropertyChanging("idTrabajo")
            _idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
            ReportPropertyChanged("idTrabajo")
        End Set
    End Property
    Private _idTrabajo As Integer

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property NumeroExpedienteDocumento() As String
        Get
            Return _NumeroExpedienteDocumento
        End Get
        Set
            ReportPropertyChanging("NumeroExpedienteDocumento")
            ' The true flag makes SetValidValue accept Nothing, so a row without this column value
            ' stores Nothing. An empty string is kept as an empty string, which is distinct from
            ' Nothing.
            _NumeroExpedienteDocumento = StructuralObject.SetValidValue(value, true, "NumeroExpedienteDocumento")
            ReportPropertyChanged("NumeroExpedienteDocumento")
        End Set
    End Property
    Private _NumeroExpedienteDocumento As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property NumeroExpediente() As String
        Get
            Return _NumeroExpediente
        End Get
        Set
            ReportPropertyChanging("NumeroExpediente")
            ' NumeroExpediente is kept apart from NumeroExpedienteDocumento. Nothing in this class
            ' copies one into the other, so each holds only what was assigned to it.
            _NumeroExpediente = StructuralObject.SetValidValue(value, true, "NumeroExpediente")
            ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property
    Private _NumeroExpediente As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property NRL() As String
        Get
            Return _NRL
        End Get
        Set
            ReportPropertyChanging("NRL")
            _NRL = StructuralObject.SetValidValue(value, true, "NRL")
            ReportPropertyChanged("NRL")
        End Set
    End Property
    Private _NRL As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property NTL() As String
        Get
            Return _NTL
        End Get
        Set
            ReportPropertyChanging("NTL")
            _NTL = StructuralObject.SetValidValue(value, true, "NTL")
            ReportPropertyChanged("NTL")
        End Set
    End Property
    Private _NTL As String

    ''' <summary>
    ''' The three date properties are Nullable(Of Date). Check HasValue before reading Value,
    ''' because Value on an empty instance throws InvalidOperationException.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property FechaEntrada() As Nullable(Of Date)
        Get
            Return _FechaEntrada
        End Get
        Set
            ReportPropertyChanging("FechaEntrada")
            ' SetValidValue passes a Nullable(Of Date) through unchanged. Nothing clears the date,
            ' and any Date, including Date.MinValue, is stored as given.
            _FechaEntrada = StructuralObject.SetValidValue(value, "FechaEntrada")
            ReportPropertyChanged("FechaEntrada")
        End Set
    End Property
    Private _FechaEntrada As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property FechaEstado() As Nullable(Of Date)
        Get
            Return _FechaEstado
        End Get
        Set
            ReportPropertyChanging("FechaEstado")
            _FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            ReportPropertyChanged("FechaEstado")
        End Set
    End Property
    Private _FechaEstado As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property FechaVisado() As Nullable(Of Date)
        Get
            Return _FechaVisado
        End Get
        Set
            ReportPropertyChanging("FechaVisado")
            _FechaVisado = StructuralObject.SetValidValue(value, "FechaVisado")
            ReportPropertyChanged("FechaVisado")
        End Set
    End Property
    Private _FechaVisado As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property DescripcionTrabajo() As String
        Get
            Return _DescripcionTrabajo
        End Get
        Set
            ReportPropertyChanging("DescripcionTrabajo")
            _DescripcionTrabajo = StructuralObject.SetValidValue(value, true, "DescripcionTrabajo")
            ReportPropertyChanged("DescripcionTrabajo")
        End Set
    End Property
    Private _DescripcionTrabajo As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property DescripcionFases() As String
        Get
            Return _DescripcionFases
        End Get
        Set
            ReportPropertyChanging("DescripcionFases")
            _DescripcionFases = StructuralObject.SetValidValue(value, true, "DescripcionFases")
            ReportPropertyChanged("DescripcionFases")
        End Set
    End Property
    Private _DescripcionFases As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property Poblacion() As String
        Get
            Return _Poblacion
        End Get
        Set
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, true, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, true, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property Direccion() As String
        Get
            Return _Direccion
        End Get
        Set
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(value, true, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property
    Private _Direccion As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property PersonaAsignada() As String
        Get
            Return _PersonaAsignada
        End Get
        Set
            ReportPropertyChanging("PersonaAsignada")
            _PersonaAsignada = StructuralObject.SetValidValue(value, true, "PersonaAsignada")
            ReportPropertyChanged("PersonaAsignada")
        End Set
    End Property
    Private _PersonaAsignada As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property Arquitectos() As String
        Get
            Return _Arquitectos
        End Get
        Set
            ReportPropertyChanging("Arquitectos")
            _Arquitectos = StructuralObject.SetValidValue(value, true, "Arquitectos")
            ReportPropertyChanged("Arquitectos")
        End Set
    End Property
    Private _Arquitectos As String

    ''' <summary>
    ''' Promotores is the only string here that the model marks non-nullable. Its setter passes
    ''' false, so assigning Nothing throws after the Changing notice has gone out, and the old value
    ''' stays in place.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property Promotores() As String
        Get
            Return _Promotores
        End Get
        Set
            ReportPropertyChanging("Promotores")
            _Promotores = StructuralObject.SetValidValue(value, false, "Promotores")
            ReportPropertyChanged("Promotores")
        End Set
    End Property
    Private _Promotores As String

    ''' <summary>
    ''' EstadoCOAS is stored independently of idEstado and idEstadoActual. No setter keeps the text
    ''' and the numbers in step with each other.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property EstadoCOAS() As String
        Get
            Return _EstadoCOAS
        End Get
        Set
            ReportPropertyChanging("EstadoCOAS")
            _EstadoCOAS = StructuralObject.SetValidValue(value, true, "EstadoCOAS")
            ReportPropertyChanged("EstadoCOAS")
        End Set
    End Property
    Private _EstadoCOAS As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMember()>
    Public Property PendienteRevisionCOAS() As Boolean
        Get
            Return _PendienteRevisionCOAS
        End Get
        Set
            ReportPropertyChanging("PendienteRevisionCOAS")
            _PendienteRevisionCOAS = StructuralObject.SetValidValue(value, "PendienteRevisionCOAS")
            ReportPropertyChanged("PendienteRevisionCOAS")
        End Set
    End Property
    Private _PendienteRevisionCOAS As Boolean

    ''' <summary>
    ''' idEstado and idEstadoActual are separate Nullable(Of Integer) values. Either may be empty
    ''' while the other is not, and nothing here compares them.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property idEstado() As Nullable(Of Integer)
        Get
            Return _idEstado
        End Get
        Set
            ReportPropertyChanging("idEstado")
            ' For a Nullable(Of Integer), SetValidValue stores the value as given. Nothing clears
            ' it, and any number, including 0, counts as present, so HasValue is True.
            _idEstado = StructuralObject.SetValidValue(value, "idEstado")
            ReportPropertyChanged("idEstado")
        End Set
    End Property
    Private _idEstado As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property idEstadoActual() As Nullable(Of Integer)
        Get
            Return _idEstadoActual
        End Get
        Set
            ReportPropertyChanging("idEstadoActual")
            _idEstadoActual = StructuralObject.SetValidValue(value, "idEstadoActual")
            ReportPropertyChanged("idEstadoActual")
        End Set
    End Property
    Private _idEstadoActual As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property idTipoActuacion() As Nullable(Of Integer)
        Get
            Return _idTipoActuacion
        End Get
        Set
            ReportPropertyChanging("idTipoActuacion")
            _idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    Private _idTipoActuacion As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property ClaseTrabajo() As String
        Get
            Return _ClaseTrabajo
        End Get
        Set
            ReportPropertyChanging("ClaseTrabajo")
            _ClaseTrabajo = StructuralObject.SetValidValue(value, true, "ClaseTrabajo")
            ReportPropertyChanged("ClaseTrabajo")
        End Set
    End Property
    Private _ClaseTrabajo As String

    ''' <summary>
    ''' idTipoDocumento, TipoDocumento and DescripcionTipoDocumento are three independent values.
    ''' Assigning one leaves the other two unchanged.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property idTipoDocumento() As Nullable(Of Integer)
        Get
            Return _idTipoDocumento
        End Get
        Set
            ReportPropertyChanging("idTipoDocumento")
            _idTipoDocumento = StructuralObject.SetValidValue(value, "idTipoDocumento")
            ReportPropertyChanged("idTipoDocumento")
        End Set
    End Property
    Private _idTipoDocumento As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property TipoDocumento() As String
        Get
            Return _TipoDocumento
        End Get
        Set
            ReportPropertyChanging("TipoDocumento")
            _TipoDocumento = StructuralObject.SetValidValue(value, true, "TipoDocumento")
            ReportPropertyChanged("TipoDocumento")
        End Set
    End Property
    Private _TipoDocumento As String

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property DescripcionTipoDocumento() As String
        Get
            Return _DescripcionTipoDocumento
        End Get
        Set
            ReportPropertyChanging("DescripcionTipoDocumento")
            _DescripcionTipoDocumento = StructuralObject.SetValidValue(value, true, "DescripcionTipoDocumento")
            ReportPropertyChanged("DescripcionTipoDocumento")
        End Set
    End Property
    Private _DescripcionTipoDocumento As String

    ''' <summary>
    ''' idTipoDocumentoCOAS is held apart from idTipoDocumento. Either may be Nothing, and this
    ''' class derives neither one from the other.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property idTipoDocumentoCOAS() As Nullable(Of Integer)
        Get
            Return _idTipoDocumentoCOAS
        End Get
        Set
            ReportPropertyChanging("idTipoDocumentoCOAS")
            _idTipoDocumentoCOAS = StructuralObject.SetValidValue(value, "idTipoDocumentoCOAS")
            ReportPropertyChanged("idTipoDocumentoCOAS")
        End Set
    End Property
    Private _idTipoDocumentoCOAS As Nullable(Of Integer)

    #End Region

End Class
