' Defines the RegistroSalida entity for the BRISATRAModel conceptual model as an Entity Framework
' EntityObject. Scalar properties keep their values in private backing fields. Every setter
' notifies change tracking through ReportPropertyChanging/ReportPropertyChanged, so the owning
' context can detect modifications. Navigation properties delegate to the RelationshipManager,
' including several self-referencing associations that link one RegistroSalida to others.
' Read-only helpers build display text (recipient, sender, status, corrected-record number,
' validator names) from scalars and loaded relations. The shared GuardandoCambios routine is given
' a context; it reads the stored version of each modified RegistroSalida through a second context
' and writes it, with its validators and related mail, to the log.
Imports System.Runtime.Serialization
Imports tsl5
Imports tsl5.Extensiones
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel
Imports System.Xml.Serialization

''' <summary>
''' The Edm attribute binds this class to the RegistroSalida entity type of the BRISATRAModel model.
''' DataContract with IsReference:=True makes the DataContractSerializer write each object once and
''' refer back to it afterwards. That matters here because the self-associations and the inverse
''' collections form cycles between instances.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="RegistroSalida")>
<DataContract(IsReference:=True)>
Public Class RegistroSalida
   Inherits EntityObject

#Region "Factories"

    ''' <summary>
    ''' Crear una nueva entidad RegistroSalida con los parámetros obligatorios inicializados.
    ''' </summary>
    ''' <param name="idRegistroSalida">Valor inicial de la propiedad idRegistroSalida.</param>
    ''' <param name="fechaDocumento">Valor inicial de la propiedad fechaDocumento.</param>
    ''' <param name="fechaCreacion">Valor inicial de la propiedad fechaCreacion.</param>
    ''' <param name="idDepartamento">Valor inicial de la propiedad idDepartamento.</param>
    ''' <param name="confidencial">Valor inicial de la propiedad confidencial.</param>
    Public Shared Function CreateRegistroSalida(ByVal idRegistroSalida As Int32, ByVal fechaDocumento As Date, ByVal fechaCreacion As Date, ByVal idDepartamento As Int32, ByVal confidencial As Boolean) As RegistroSalida
        ' Only the five non-nullable scalars (the key, both mandatory dates, the department and
        ' the confidential flag) are set. Every other scalar keeps its CLR default: Nothing for
        ' strings and nullable types. All navigation properties start empty until the instance is
        ' attached or relations are assigned.
        Dim nuevoRegistroSalida As New RegistroSalida
        ' Because the key setter only notifies when the value differs from the current one,
        ' passing 0 here leaves _idRegistroSalida at its default without raising any change
        ' notification.
        nuevoRegistroSalida.idRegistroSalida = idRegistroSalida
        nuevoRegistroSalida.FechaDocumento = fechaDocumento
        nuevoRegistroSalida.FechaCreacion = fechaCreacion
        nuevoRegistroSalida.idDepartamento = idDepartamento
        nuevoRegistroSalida.Confidencial = confidencial
        Return nuevoRegistroSalida
    End Function

#End Region

#Region "Propiedades escalares"

    ''' <summary>
    ''' The key property. EntityKeyProperty:=True makes it part of the EntityKey, and
    ''' IsNullable:=False means it always holds an Int32 value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idRegistroSalida() As Int32
        Get
            Return _idRegistroSalida
        End Get
        Set(ByVal value As Int32)
            ' Only this key setter compares before notifying. Assigning the same id again
            ' therefore produces no change notification, while a different id is reported and
            ' stored as usual.
            If _idRegistroSalida <> value Then
                ' The Changing call must come before the field is written so the tracker can
                ' capture the old value. The Changed call after the assignment records the new
                ' one. Reversing or dropping either would leave tracking with wrong or missing
                ' values.
                ReportPropertyChanging("idRegistroSalida")
                ' SetValidValue for an Int32 just returns the value with the property name
                ' attached for error reporting. A value type has no null case to reject.
                _idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
                ReportPropertyChanged("idRegistroSalida")
            End If
        End Set
    End Property
    Private _idRegistroSalida As Int32

    ''' <summary>
    ''' Nullable string column. The setter passes True as the isNullable argument of SetValidValue,
    ''' so Nothing is accepted and stored. NumOidRegistroCorregido reads this value on the corrected
    ''' record to decide what text to show.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NumeroRegistro() As String
        Get
            Return _NumeroRegistro
        End Get
        Set(ByVal value As String)
            ' Unlike the key, this setter reports a change even when the new value equals the old
            ' one. Every assignment goes through the tracker's changing/changed sequence.
            ReportPropertyChanging("NumeroRegistro")
            _NumeroRegistro = StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property
    Private _NumeroRegistro As String

    ''' <summary>
    ''' Nullable date. Estado tests it first, so once it has a value the status is "REGISTRADO"
    ''' regardless of the error, validation and preparation dates.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaRegistro() As Global.System.Nullable(Of Date)
        Get
            Return _FechaRegistro
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaRegistro")
            _FechaRegistro = StructuralObject.SetValidValue(value, "FechaRegistro")
            ReportPropertyChanged("FechaRegistro")
        End Set
    End Property
    Private _FechaRegistro As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' Non-nullable Date column set by the factory. A Date can't be Nothing, so an instance built
    ''' without the factory holds Date's default value until assigned.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property FechaDocumento() As Date
        Get
            Return _FechaDocumento
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaDocumento")
            _FechaDocumento = StructuralObject.SetValidValue(value, "FechaDocumento")
            ReportPropertyChanged("FechaDocumento")
        End Set
    End Property
    Private _FechaDocumento As Date

    ''' <summary>
    ''' Nullable id. Destinatario checks it only when idEntidad has no value, and then reads the
    ''' loaded Colegiados navigation for the display name.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idColegiado() As Global.System.Nullable(Of Int32)
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Int32)

    ''' <summary>
    ''' Nullable id. When it has a value, Destinatario uses Entidades.RazonSocial and ignores
    ''' idColegiado completely.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idEntidad() As Global.System.Nullable(Of Int32)
        Get
            Return _idEntidad
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property
    Private _idEntidad As Global.System.Nullable(Of Int32)

    ''' <summary>
    ''' Nullable id. Together with idAgrupacion it decides which of the four cases Remitente
    ''' returns.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idPersona() As Global.System.Nullable(Of Int32)
        Get
            Return _idPersona
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idPersona")
            _idPersona = StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Nullable(Of Int32)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Ubicacion() As String
        Get
            Return _Ubicacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Ubicacion")
            _Ubicacion = StructuralObject.SetValidValue(value, True, "Ubicacion")
            ReportPropertyChanged("Ubicacion")
        End Set
    End Property
    Private _Ubicacion As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Contenido() As String
        Get
            Return _Contenido
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Contenido")
            _Contenido = StructuralObject.SetValidValue(value, True, "Contenido")
            ReportPropertyChanged("Contenido")
        End Set
    End Property
    Private _Contenido As String

    ''' <summary>
    ''' Nullable string column, stored through SetValidValue with nullability allowed. Nothing in
    ''' this class reads or computes it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property SHA256FicheroPendienteFirma() As String
        Get
            Return _SHA256FicheroPendienteFirma
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("SHA256FicheroPendienteFirma")
            _SHA256FicheroPendienteFirma = StructuralObject.SetValidValue(value, True, "SHA256FicheroPendienteFirma")
            ReportPropertyChanged("SHA256FicheroPendienteFirma")
        End Set
    End Property
    Private _SHA256FicheroPendienteFirma As String

    ''' <summary>
    ''' Nullable string column with the same setter pattern. No code here reads it or links it to
    ''' idRegistroAnterior.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property SHA256RegistroAnterior() As String
        Get
            Return _SHA256RegistroAnterior
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("SHA256RegistroAnterior")
            _SHA256RegistroAnterior = StructuralObject.SetValidValue(value, True, "SHA256RegistroAnterior")
            ReportPropertyChanged("SHA256RegistroAnterior")
        End Set
    End Property
    Private _SHA256RegistroAnterior As String

    ''' <summary>
    ''' Nullable integer id with the usual tracked setter. The class never compares it with
    ''' RegistroSalida2; both are only stored and exposed.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idRegistroAnterior() As Global.System.Nullable(Of Int32)
        Get
            Return _idRegistroAnterior
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idRegistroAnterior")
            _idRegistroAnterior = StructuralObject.SetValidValue(value, "idRegistroAnterior")
            ReportPropertyChanged("idRegistroAnterior")
        End Set
    End Property
    Private _idRegistroAnterior As Global.System.Nullable(Of Int32)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idUsuarioRegistro() As Global.System.Nullable(Of Int32)
        Get
            Return _idUsuarioRegistro
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idUsuarioRegistro")
            _idUsuarioRegistro = StructuralObject.SetValidValue(value, "idUsuarioRegistro")
            ReportPropertyChanged("idUsuarioRegistro")
        End Set
    End Property
    Private _idUsuarioRegistro As Global.System.Nullable(Of Int32)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idUsuarioModificador() As Global.System.Nullable(Of Int32)
        Get
            Return _idUsuarioModificador
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Int32)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ipUsuarioRegistro() As String
        Get
            Return _ipUsuarioRegistro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ipUsuarioRegistro")
            _ipUsuarioRegistro = StructuralObject.SetValidValue(value, True, "ipUsuarioRegistro")
            ReportPropertyChanged("ipUsuarioRegistro")
        End Set
    End Property
    Private _ipUsuarioRegistro As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ipUsuarioModificador() As String
        Get
            Return _ipUsuarioModificador
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ipUsuarioModificador")
            _ipUsuarioModificador = StructuralObject.SetValidValue(value, True, "ipUsuarioModificador")
            ReportPropertyChanged("ipUsuarioModificador")
        End Set
    End Property
    Private _ipUsuarioModificador As String

    ''' <summary>
    ''' Nullable date with the standard always-notify setter. GuardandoCambios does not set it; that
    ''' method only reads stored data and writes log entries.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaUltimaModificacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaUltimaModificacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaUltimaModificacion")
            _FechaUltimaModificacion = StructuralObject.SetValidValue(value, "FechaUltimaModificacion")
            ReportPropertyChanged("FechaUltimaModificacion")
        End Set
    End Property
    Private _FechaUltimaModificacion As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable id. Remitente uses it together with idPersona and reads Agrupaciones.Nombre
    ''' whenever it has a value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idAgrupacion() As Global.System.Nullable(Of Int32)
        Get
            Return _idAgrupacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idAgrupacion")
            _idAgrupacion = StructuralObject.SetValidValue(value, "idAgrupacion")
            ReportPropertyChanged("idAgrupacion")
        End Set
    End Property
    Private _idAgrupacion As Global.System.Nullable(Of Int32)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaAnulacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaAnulacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property
    Private _FechaAnulacion As Global.System.Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idRegistroCorregido() As Global.System.Nullable(Of Int32)
        Get
            Return _idRegistroCorregido
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idRegistroCorregido")
            _idRegistroCorregido = StructuralObject.SetValidValue(value, "idRegistroCorregido")
            ReportPropertyChanged("idRegistroCorregido")
        End Set
    End Property
    Private _idRegistroCorregido As Global.System.Nullable(Of Int32)

    ''' <summary>
    ''' Nullable id, stored like the other foreign-key-style integers. The related object is reached
    ''' through RegistroSalida3 and RegistroAlQueAnula, not through this field.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idRegistroAlQueAnula() As Global.System.Nullable(Of Int32)
        Get
            Return _idRegistroAlQueAnula
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idRegistroAlQueAnula")
            _idRegistroAlQueAnula = StructuralObject.SetValidValue(value, "idRegistroAlQueAnula")
            ReportPropertyChanged("idRegistroAlQueAnula")
        End Set
    End Property
    Private _idRegistroAlQueAnula As Global.System.Nullable(Of Int32)

    ''' <summary>
    ''' Nullable string kept independently of FechaError. Estado looks only at the date, so a text
    ''' here with no FechaError does not change the status.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ErrorEnRegistro() As String
        Get
            Return _ErrorEnRegistro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ErrorEnRegistro")
            _ErrorEnRegistro = StructuralObject.SetValidValue(value, True, "ErrorEnRegistro")
            ReportPropertyChanged("ErrorEnRegistro")
        End Set
    End Property
    Private _ErrorEnRegistro As String

    ''' <summary>
    ''' Estado checks this date second. It yields "CON ERRORES" only when FechaRegistro has no
    ''' value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaError() As Global.System.Nullable(Of Date)
        Get
            Return _FechaError
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaError")
            _FechaError = StructuralObject.SetValidValue(value, "FechaError")
            ReportPropertyChanged("FechaError")
        End Set
    End Property
    Private _FechaError As Global.System.Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idCorreo() As Global.System.Nullable(Of Int32)
        Get
            Return _idCorreo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Global.System.Nullable(Of Int32)

    ''' <summary>
    ''' Estado checks this date last among the dates. It therefore yields "PREPARADO, PENDIENTE DE
    ''' VALIDACIÓN" only when no registration, error or validation date is set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaPreparacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaPreparacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaPreparacion")
            _FechaPreparacion = StructuralObject.SetValidValue(value, "FechaPreparacion")
            ReportPropertyChanged("FechaPreparacion")
        End Set
    End Property
    Private _FechaPreparacion As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' Estado checks this date third. Example: FechaValidacion and FechaPreparacion both set with
    ''' no registration or error date gives "VALIDADO, PENDIENTE DE REGISTRO".
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaValidacion() As Global.System.Nullable(Of Date)
        Get
            Return _FechaValidacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaValidacion")
            _FechaValidacion = StructuralObject.SetValidValue(value, "FechaValidacion")
            ReportPropertyChanged("FechaValidacion")
        End Set
    End Property
    Private _FechaValidacion As Global.System.Nullable(Of Date)

    ''' <summary>
    ''' Non-nullable creation date, also required by the factory. As a Date it always holds a value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property FechaCreacion() As Date
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idTipoRegistroSalida() As Global.System.Nullable(Of Int32)
        Get
            Return _idTipoRegistroSalida
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idTipoRegistroSalida")
            _idTipoRegistroSalida = StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
            ReportPropertyChanged("idTipoRegistroSalida")
        End Set
    End Property
    Private _idTipoRegistroSalida As Global.System.Nullable(Of Int32)

    ''' <summary>
    ''' Nullable view over the non-nullable idDepartamento. It has no Edm or DataMember attributes,
    ''' so it is not mapped to the model and the DataContractSerializer does not write it.
    ''' </summary>
    Public Property idDepartamento_Nulable() As Global.System.Nullable(Of Int32)
        Get
            ' The getter always wraps the current Int32, so HasValue is always True here. Example:
            ' with idDepartamento = 0 it returns a nullable holding 0, not Nothing.
            Return New Global.System.Nullable(Of Int32)(idDepartamento)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ' Assigning Nothing is ignored and the existing department stays. Only a value
            ' actually reaches the tracked idDepartamento setter, which then notifies change
            ' tracking.
            If value.HasValue Then idDepartamento = value.Value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable department id, required by the factory. The idDepartamento_Nulable wrapper
    ''' above reads and writes through this property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idDepartamento() As Int32
        Get
            Return _idDepartamento
        End Get
        Set(ByVal value As Int32)
            ReportPropertyChanging("idDepartamento")
            _idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Int32

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idGeneracion() As String
        Get
            Return _idGeneracion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("idGeneracion")
            _idGeneracion = StructuralObject.SetValidValue(value, True, "idGeneracion")
            ReportPropertyChanged("idGeneracion")
        End Set
    End Property
    Private _idGeneracion As String

    ''' <summary>
    ''' Non-nullable Boolean flag, required by the factory. It defaults to False on an instance
    ''' created any other way.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Confidencial() As Boolean
        Get
            Return _Confidencial
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Confidencial")
            _Confidencial = StructuralObject.SetValidValue(value, "Confidencial")
            ReportPropertyChanged("Confidencial")
        End Set
    End Property
    Private _Confidencial As Boolean

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    ''' <summary>
    ''' Nullable id with the same tracked setter. These last three scalar properties put their
    ''' attributes on separate lines without line-continuation characters, which VB accepts; the
    ''' mapping is the same.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTramite() As Global.System.Nullable(Of Int32)
        Get
            Return _idTramite
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idTramite")
            _idTramite = StructuralObject.SetValidValue(value, "idTramite")
            ReportPropertyChanged("idTramite")
        End Set
    End Property
    Private _idTramite As Global.System.Nullable(Of Int32)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoVerificacionSeguro() As String
        Get
            Return _CodigoVerificacionSeguro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoVerificacionSeguro")
            _CodigoVerificacionSeguro = StructuralObject.SetValidValue(value, True, "CodigoVerificacionSeguro")
            ReportPropertyChanged("CodigoVerificacionSeguro")
        End Set
    End Property
    Private _CodigoVerificacionSeguro As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPlantilla() As Global.System.Nullable(Of Int32)
        Get
            Return _idPlantilla
        End Get
        Set(ByVal value As Global.System.Nullable(Of Int32))
            ReportPropertyChanging("idPlantilla")
            _idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
            ReportPropertyChanged("idPlantilla")
        End Set
    End Property
    Private _idPlantilla As Global.System.Nullable(Of Int32)

#End Region

#Region "Propiedades de navegación"

    ''' <summary>
    ''' Single-valued navigation over the FK_RegistroSalida_Agrupaciones association. XmlIgnore and
    ''' SoapIgnore keep it out of XML and SOAP serialization, while DataMember still includes it for
    ''' DataContract serialization. Every reference navigation below repeats this same pattern.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Agrupaciones", "Agrupaciones")> _
    Public Property Agrupaciones() As Agrupaciones
        Get
            ' The getter asks the RelationshipManager for the EntityReference of this association
            ' and role and returns its Value. The result is whatever the reference currently
            ' holds, so it is Nothing when no related Agrupaciones is present.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_RegistroSalida_Agrupaciones", "Agrupaciones").Value
        End Get
        Set(ByVal value As Agrupaciones)
            ' Setting Value through the EntityReference lets the RelationshipManager keep both
            ' ends of the association consistent. It is the same object that AgrupacionesReference
            ' exposes.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_RegistroSalida_Agrupaciones", "Agrupaciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for example so callers can check IsLoaded or call Load.
    ''' Browsable(False) hides it from designers and property grids.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property AgrupacionesReference() As EntityReference(Of Agrupaciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_RegistroSalida_Agrupaciones", "Agrupaciones")
        End Get
        Set(ByVal value As EntityReference(Of Agrupaciones))
            ' InitializeRelatedReference is only called with a non-Nothing reference. Assigning
            ' Nothing is silently ignored and the existing reference stays. This path is how a
            ' deserialized reference is attached back to the entity.
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of Agrupaciones)("BRISATRAModel.FK_RegistroSalida_Agrupaciones", "Agrupaciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroSalida_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroSalida_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroSalida_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As EntityReference(Of Colegiados))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroSalida_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Correos", "Correos")> _
    Public Property Correos() As Correos
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroSalida_Correos", "Correos").Value
        End Get
        Set(ByVal value As Correos)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroSalida_Correos", "Correos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroSalida_Correos", "Correos")
        End Get
        Set(ByVal value As EntityReference(Of Correos))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroSalida_Correos", "Correos", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Departamentos", "Departamentos")> _
    Public Property Departamentos() As Departamentos
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_RegistroSalida_Departamentos", "Departamentos").Value
        End Get
        Set(ByVal value As Departamentos)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_RegistroSalida_Departamentos", "Departamentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_RegistroSalida_Departamentos", "Departamentos")
        End Get
        Set(ByVal value As EntityReference(Of Departamentos))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_RegistroSalida_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Entidades", "Entidades")> _
    Public Property Entidades() As Entidades
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroSalida_Entidades", "Entidades").Value
        End Get
        Set(ByVal value As Entidades)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroSalida_Entidades", "Entidades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property EntidadesReference() As EntityReference(Of Entidades)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroSalida_Entidades", "Entidades")
        End Get
        Set(ByVal value As EntityReference(Of Entidades))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroSalida_Entidades", "Entidades", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Personas", "Personas")> _
    Public Property Personas() As Personas
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Personas)("BRISATRAModel.FK_RegistroSalida_Personas", "Personas").Value
        End Get
        Set(ByVal value As Personas)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of Personas)("BRISATRAModel.FK_RegistroSalida_Personas", "Personas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of Personas)("BRISATRAModel.FK_RegistroSalida_Personas", "Personas")
        End Get
        Set(ByVal value As EntityReference(Of Personas))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_RegistroSalida_Personas", "Personas", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_plantillas", "plantillas")>
    Public Property plantillas() As plantillas
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.
               GetRelatedReference(Of plantillas)("BRISATRAModel.FK_RegistroSalida_plantillas", "plantillas").Value
        End Get
        Set(ByVal value As plantillas)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.
               GetRelatedReference(Of plantillas)("BRISATRAModel.FK_RegistroSalida_plantillas", "plantillas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMember()>
    Public Property plantillasReference() As EntityReference(Of plantillas)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.
                    GetRelatedReference(Of plantillas)("BRISATRAModel.FK_RegistroSalida_plantillas", "plantillas")
        End Get
        Set(ByVal value As EntityReference(Of plantillas))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.
                    InitializeRelatedReference(Of plantillas)("BRISATRAModel.FK_RegistroSalida_plantillas", "plantillas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of the FK_RegistroSalida_RegistroAnterior self-association, role
    ''' RegistroSalida1. RegistroSalida2 below is the single-valued end of the same association.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroAnterior", "RegistroSalida1")> _
    Public Property RegistroSalida1() As EntityCollection(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnterior", "RegistroSalida1")
        End Get
        Set(ByVal value As EntityCollection(Of RegistroSalida))
            ' As with references, a Nothing collection is ignored. A non-Nothing one is handed to
            ' InitializeRelatedCollection, which attaches a deserialized collection to this
            ' entity.
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                   InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnterior", "RegistroSalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference end of FK_RegistroSalida_RegistroAnterior, exposed under the clearer name
    ''' RegistroEncadenadoAnterior. Its EntityReference is RegistroSalida2Reference.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroAnterior", "RegistroSalida")> _
    Public Property RegistroSalida2() As RegistroSalida
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnterior", "RegistroSalida").Value
        End Get
        Set(ByVal value As RegistroSalida)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnterior", "RegistroSalida").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property RegistroSalida2Reference() As EntityReference(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnterior", "RegistroSalida")
        End Get
        Set(ByVal value As EntityReference(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnterior", "RegistroSalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of the FK_RegistroSalida_RegistroAnulado self-association. RegistroSalida3 is
    ''' the reference end, also exposed as RegistroAlQueAnula.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroAnulado", "RegistroSalida1")> _
    Public Property RegistroSalida11() As EntityCollection(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnulado", "RegistroSalida1")
        End Get
        Set(ByVal value As EntityCollection(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                   InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnulado", "RegistroSalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference end of FK_RegistroSalida_RegistroAnulado. Its role name is the same
    ''' "RegistroSalida" string used by the other self-associations, so the association name alone
    ''' tells these properties apart.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroAnulado", "RegistroSalida")> _
    Public Property RegistroSalida3() As RegistroSalida
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnulado", "RegistroSalida").Value
        End Get
        Set(ByVal value As RegistroSalida)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnulado", "RegistroSalida").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property RegistroSalida3Reference() As EntityReference(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnulado", "RegistroSalida")
        End Get
        Set(ByVal value As EntityReference(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroAnulado", "RegistroSalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of FK_RegistroSalida_RegistroCorregido. Its counterpart RegistroSalida4 is
    ''' what RegistroCorregido and NumOidRegistroCorregido read.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroCorregido", "RegistroSalida1")> _
    Public Property RegistroSalida12() As EntityCollection(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroCorregido", "RegistroSalida1")
        End Get
        Set(ByVal value As EntityCollection(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                   InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroCorregido", "RegistroSalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference end of FK_RegistroSalida_RegistroCorregido. It is returned unchanged by
    ''' RegistroCorregido.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroCorregido", "RegistroSalida")> _
    Public Property RegistroSalida4() As RegistroSalida
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroCorregido", "RegistroSalida").Value
        End Get
        Set(ByVal value As RegistroSalida)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroCorregido", "RegistroSalida").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property RegistroSalida4Reference() As EntityReference(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroCorregido", "RegistroSalida")
        End Get
        Set(ByVal value As EntityReference(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroCorregido", "RegistroSalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' In FK_RegistroSalida_RegistroSalida both ends are single-valued. This property uses role
    ''' RegistroSalida1, and RegistroSalida5 uses role RegistroSalida of the same association.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroSalida", "RegistroSalida1")> _
    Public Property RegistroSalida13() As RegistroSalida
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida1").Value
        End Get
        Set(ByVal value As RegistroSalida)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida1").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property RegistroSalida13Reference() As EntityReference(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida1")
        End Get
        Set(ByVal value As EntityReference(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Other single-valued end of FK_RegistroSalida_RegistroSalida. Its EntityReference is
    ''' RegistroSalida5Reference, separate from the one behind RegistroSalida13.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_RegistroSalida", "RegistroSalida")> _
    Public Property RegistroSalida5() As RegistroSalida
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida").Value
        End Get
        Set(ByVal value As RegistroSalida)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property RegistroSalida5Reference() As EntityReference(Of RegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida")
        End Get
        Set(ByVal value As EntityReference(Of RegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_RegistroSalida", "RegistroSalida", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_TiposRegistroSalida", "TiposRegistroSalida")> _
    Public Property TiposRegistroSalida() As TiposRegistroSalida
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_RegistroSalida_TiposRegistroSalida", "TiposRegistroSalida").Value
        End Get
        Set(ByVal value As TiposRegistroSalida)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_RegistroSalida_TiposRegistroSalida", "TiposRegistroSalida").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property TiposRegistroSalidaReference() As EntityReference(Of TiposRegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_RegistroSalida_TiposRegistroSalida", "TiposRegistroSalida")
        End Get
        Set(ByVal value As EntityReference(Of TiposRegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_RegistroSalida_TiposRegistroSalida", "TiposRegistroSalida", value)
            End If
        End Set
    End Property

    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_tramites", "tramites")> _
    Public Property tramites() As tramites
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroSalida_tramites", "tramites").Value
        End Get
        Set(ByVal value As tramites)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroSalida_tramites", "tramites").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property tramitesReference() As EntityReference(Of tramites)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroSalida_tramites", "tramites")
        End Get
        Set(ByVal value As EntityReference(Of tramites))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroSalida_tramites", "tramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' First of two associations to usuarios. The two properties share the target role name
    ''' "usuarios", so only the association name (FK_RegistroSalida_usuarios vs
    ''' FK_RegistroSalida_usuarios1) distinguishes them.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second association to usuarios, with its own EntityReference. Changing usuarios does not
    ''' affect usuarios1, and the reverse also holds.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_usuarios1", "usuarios")> _
    Public Property usuarios1() As usuarios
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios1", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
               GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios1", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios1", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroSalida_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection of related-record rows that point at this record through
    ''' FK_registrossalidarelacionados_RegistroSalida. The getter returns the live EntityCollection
    ''' from the RelationshipManager.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_registrossalidarelacionados_RegistroSalida", "registrossalidarelacionados")> _
    Public Property registrossalidarelacionados() As EntityCollection(Of registrossalidarelacionados)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                GetRelatedCollection(Of registrossalidarelacionados)("BRISATRAModel.FK_registrossalidarelacionados_RegistroSalida", "registrossalidarelacionados")
        End Get
        Set(ByVal value As EntityCollection(Of registrossalidarelacionados))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedCollection(Of registrossalidarelacionados)("BRISATRAModel.FK_registrossalidarelacionados_RegistroSalida", "registrossalidarelacionados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection of talones linked through FK_talones_RegistroSalida. The setter, like the other
    ''' collection setters, only initializes when given a non-Nothing collection.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_talones_RegistroSalida", "talones")> _
    Public Property talones() As EntityCollection(Of talones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                GetRelatedCollection(Of talones)("BRISATRAModel.FK_talones_RegistroSalida", "talones")
        End Get
        Set(ByVal value As EntityCollection(Of talones))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedCollection(Of talones)("BRISATRAModel.FK_talones_RegistroSalida", "talones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection that both Validadores and GuardandoCambios enumerate. The rows it holds determine
    ''' the validator names shown and whether a validators log entry is written.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_ValidadoresRegistroSalida_RegistroSalida", "ValidadoresRegistroSalida")> _
    Public Property ValidadoresRegistroSalida() As EntityCollection(Of ValidadoresRegistroSalida)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                GetRelatedCollection(Of ValidadoresRegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_RegistroSalida", "ValidadoresRegistroSalida")
        End Get
        Set(ByVal value As EntityCollection(Of ValidadoresRegistroSalida))
            If (Not value Is Nothing) Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager. _
                    InitializeRelatedCollection(Of ValidadoresRegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_RegistroSalida", "ValidadoresRegistroSalida", value)
            End If
        End Set
    End Property

#End Region


#Region "Propiedades que devuelven otras cosas"

    ''' <summary>
    ''' Text for the recipient. The entity takes priority over the colegiado, and "** DESCONOCIDO
    ''' **" is returned when neither id is set. The navigation for the chosen id must already hold
    ''' the related object; otherwise reading its name fails.
    ''' </summary>
    Public ReadOnly Property Destinatario() As String
        Get
            ' Example: idEntidad = 5 and idColegiado = 9 returns the Entidades RazonSocial,
            ' because the colegiado branch is reached only when idEntidad has no value.
            If idEntidad.HasValue Then : Return Me.Entidades.RazonSocial
            ElseIf idColegiado.HasValue Then : Return Me.Colegiados.ApellidosNombreNumeroColegiado
            Else : Return "** DESCONOCIDO **"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Text for the sender, built from the loaded Agrupaciones and Personas navigations. Both ids
    ''' set gives "Nombre (ApellidosNombre)", neither gives an empty string, and exactly one gives
    ''' that single name.
    ''' </summary>
    Public ReadOnly Property Remitente() As String
        Get
            ' This uses the non-short-circuit And, but both operands are only HasValue checks, so
            ' evaluating both has no side effect.
            If idAgrupacion.HasValue And idPersona.HasValue Then
                Return Me.Agrupaciones.Nombre & " (" & Me.Personas.ApellidosNombre & ")"
            ElseIf Not idAgrupacion.HasValue And Not idPersona.HasValue Then : Return ""
            Else
                ' Reached only when exactly one id has a value. Example: idAgrupacion = 3 with no
                ' idPersona returns only Agrupaciones.Nombre, and the reverse case returns
                ' Personas.ApellidosNombre.
                If idAgrupacion.HasValue Then : Return Me.Agrupaciones.Nombre
                Else : Return Me.Personas.ApellidosNombre
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Status text derived only from four nullable dates, tested in a fixed order. The first date
    ''' with a value decides the result, so later stages never override earlier checks.
    ''' </summary>
    Public ReadOnly Property Estado() As String
        Get
            ' Order: registration, error, validation, preparation. Example: a record with both
            ' FechaError and FechaRegistro set reports "REGISTRADO", and one with no dates reports
            ' "PENDIENTE DE ASIGNAR DOCUMENTO".
            If FechaRegistro.HasValue Then : Return "REGISTRADO"
            ElseIf FechaError.HasValue Then : Return "CON ERRORES"
            ElseIf FechaValidacion.HasValue Then : Return "VALIDADO, PENDIENTE DE REGISTRO"
            ElseIf FechaPreparacion.HasValue Then : Return "PREPARADO, PENDIENTE DE VALIDACIÓN"
            Else : Return "PENDIENTE DE ASIGNAR DOCUMENTO"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Clearer alias for the reference end of FK_RegistroSalida_RegistroAnterior. It returns the
    ''' same object as RegistroSalida2 without any loading of its own.
    ''' </summary>
    Public ReadOnly Property RegistroEncadenadoAnterior() As RegistroSalida
        Get
            Return RegistroSalida2
        End Get
    End Property
    ''' <summary>
    ''' Registro al que anula este
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property RegistroAlQueAnula() As RegistroSalida
        Get
            ' Returns the reference end of FK_RegistroSalida_RegistroAnulado as it currently
            ' stands.
            Return RegistroSalida3
        End Get
    End Property
    ''' <summary>
    ''' Registro al que corrige este
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property RegistroCorregido() As RegistroSalida
        Get
            ' Returns the reference end of FK_RegistroSalida_RegistroCorregido.
            ' NumOidRegistroCorregido builds its text from this.
            Return RegistroSalida4
        End Get
    End Property
    ''' <summary>
    ''' Nos da una cadena de texto con la identificación del registro corregido.
    ''' </summary>
    Public ReadOnly Property NumOidRegistroCorregido() As String
        Get
            ' No corrected record present gives an empty string. The check is against the
            ' navigation, not against idRegistroCorregido.
            If Me.RegistroCorregido IsNot Nothing Then
                ' The corrected record's number goes through the NothingAVacio extension before
                ' being compared with "". When that comparison holds, the text falls back to a
                ' pending marker plus this record's idRegistroCorregido.
                If Me.RegistroCorregido.NumeroRegistro.NothingAVacio = "" Then
                    ' Example: a corrected record without a number, with idRegistroCorregido = 42,
                    ' gives "« Nº Reg. Pendiente  » (42)". If idRegistroCorregido has no value,
                    ' its ToString is empty and the parentheses come out empty.
                    Return "« Nº Reg. Pendiente  » (" & idRegistroCorregido.ToString & ")"
                Else
                    ' Otherwise the corrected record's NumeroRegistro is returned unchanged.
                    Return Me.RegistroCorregido.NumeroRegistro
                End If
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Builds one "; "-separated list of validator names by walking ValidadoresRegistroSalida. Each
    ''' element's FirmantesRegistro and its Personas must be reachable for the name to be read.
    ''' </summary>
    Public ReadOnly Property Validadores() As String
        Get
            ' The function name itself serves as the accumulator, so it is initialised to "" and
            ' the final value is returned implicitly at the end of the getter.
            Validadores = ""
            For Each v In ValidadoresRegistroSalida
                ' Each name is prefixed with "; ", so the string always starts with an extra
                ' separator that the next step removes.
                Validadores &= "; " & v.FirmantesRegistro.Personas.ApellidosNombre
            Next
            ' Substring(2) drops the leading "; ". Example: validators A and B build "; A; B",
            ' which becomes "A; B". With no validators the string stays "" and Substring is
            ' skipped, which avoids an out-of-range call.
            If Validadores <> "" Then : Validadores = Validadores.Substring(2) : End If
        End Get
    End Property

    ''' <summary>
    ''' Guarda el log de todos los cambios realizados en la bd
    ''' </summary>
    ''' <param name="bd"></param>
    ''' <remarks></remarks>
    Public Shared Sub GuardandoCambios(ByVal bd As BRISATRAEntities)
        ' Takes the context whose pending changes are being saved. For each RegistroSalida that
        ' context has marked Modified, it logs the version currently stored in the database, read
        ' through a separate context. Every exception is caught here, so this method never passes
        ' an error to its caller.
        Dim modifiedEntities As IEnumerable(Of ObjectStateEntry) = Nothing
        ' Only entries in the Modified state are taken, and the entity set name is compared
        ' case-insensitively with "registrosalida". The Where is lazy, so the query runs when
        ' Count and the For Each enumerate it, both inside the Try.
        modifiedEntities = bd.ObjectStateManager.GetObjectStateEntries(System.Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "registrosalida")
        ' Everything below, including evaluating the filtered query, sits inside this Try. A
        ' failure anywhere ends all logging for this call.
        Try
            ' When nothing relevant was modified, no second connection is opened and no log is
            ' written.
            If modifiedEntities.Count > 0 Then
                ' A second context reads rows independently of bd, so the loaded record has the
                ' stored values and not bd's pending edits. The Using disposes it after all
                ' modified records are processed.
                Using bd2 = Utilidades.NuevaConexion(False, False, Nothing)
                For Each smodifiedEntity As ObjectStateEntry In modifiedEntities
                    ' TryCast yields Nothing if an entry's entity is not a RegistroSalida. The
                    ' following query then matches on its id. First throws when no stored row
                    ' matches, and the catch below handles that exception.
                    Dim registroModificado As RegistroSalida = TryCast(smodifiedEntity.Entity, RegistroSalida)
                    ' Comprobar si ya existe un registro con todos los datos
                    Dim registroYaExiste As RegistroSalida = (From r As RegistroSalida In bd2.RegistroSalida Where (r.idRegistroSalida = registroModificado.idRegistroSalida)).First
                    Dim idRegistroLog As Integer 'Almacena el identificador del último registro que guarda los datos completos para registrarlo en el campo idPadre
                    ' Guardar el log

                    idRegistroLog = Logs.GeneraLog(bd2, "REGISTROSALIDA", registroYaExiste.idRegistroSalida, Nothing,
                                         "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(registroYaExiste), False)
                    'también grabamos los Validadores
                    Dim lvalidadores As List(Of ValidadoresRegistroSalida) = registroYaExiste.ValidadoresRegistroSalida.ToList
                    ' The validators entry is written only when the stored record has at least one
                    ' validator. It uses idRegistroLog as its parent, so it points at the
                    ' full-record entry just written.
                    If lvalidadores.Count > 0 Then
                        Logs.GeneraLog(bd2, "VALIDADORESREGISTROSALIDA", registroYaExiste.idRegistroSalida, idRegistroLog, "REGISTRO_COMPLETO",
                                       tsl5.Utilidades.Serializar(lvalidadores), False)
                    End If
                    ' Grabar el log con el objeto completo del correo asociado a este, en el caso de existir
                    If registroYaExiste.idCorreo.HasValue Then
                        ' Written only when the stored record has an idCorreo. It serializes the
                        ' Correos navigation of the record loaded in the second context and uses
                        ' the same idRegistroLog as its parent entry.
                        Logs.GeneraLog(bd2, "CORREO", registroYaExiste.idCorreo.Value, idRegistroLog, "REGISTRO_COMPLETO",
                                       tsl5.Utilidades.Serializar(registroYaExiste.Correos), False)
                    End If
                Next
                End Using
            End If
        Catch ex As Exception
            ' Exceptions that the exception helper matches against the wildcard pattern
            ' "ERROR_GENERICO.*" are dropped silently. All others go to
            ' Utilidades.ErrorNoControlado with this method's name. In both cases execution
            ' continues after the Try.
            If Not PKICOAS.TSException.Es(ex, "ERROR_GENERICO.*", PKICOAS.TSException.ModoBusquedaEnum.Comodines) Then : Utilidades.ErrorNoControlado("RegistroSalida.GuardandoCambios", ex, Nothing) : End If
        End Try
    End Sub

#End Region
End Class
