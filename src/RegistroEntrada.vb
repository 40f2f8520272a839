' Represents the BRISATRAModel.RegistroEntrada entity as an Entity Framework ObjectContext object:
' scalar columns held in private fields, navigations resolved through the relationship manager,
' and display properties computed from both. Every scalar setter brackets its assignment with
' ReportPropertyChanging and ReportPropertyChanged, which is how the owning context learns what to
' save. Navigation properties keep no state of their own and ask the relationship manager on every
' access. The computed properties therefore return whatever related entities happen to be loaded,
' and Visualizado also depends on the shared department list in Utilidades. GuardandoCambios is a
' separate shared routine: given a context with pending edits, it rereads each modified entry
' through a second context and writes log records of the entry, its recipients and its
' attachments.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports PKICOAS
Imports tsl5
Imports tsl5.Extensiones
''' <summary>
''' Entity Framework entity for BRISATRAModel.RegistroEntrada. IsReference:=True makes the data
''' contract serializer write each instance once and refer back to it afterwards. The self-relations
''' below (cancelled, previous and corrected entries) and the two-way links need this to avoid
''' endless recursion. Only members marked DataMember are carried, so the computed properties at the
''' end of the class are not serialized this way.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="RegistroEntrada")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class RegistroEntrada
    Inherits EntityObject

    ''' <summary>
    ''' Its values are stored as plain integers in Tipo, and DescripcionClase turns them back into
    ''' text. Member names become display text with underscores replaced by spaces, so renaming a
    ''' member changes what users see. Renumbering a member changes the meaning of rows that are
    ''' already saved.
    ''' </summary>
    Public Enum TipoRegistroEntradaEnum
        INSTANCIA_GENERAL = 0
        QUEJAS_O_RECLAMACIONES = 1
        CONSULTAS_A_ARCHIVO = 2
        RESPUESTA = 3
        TRAMITACION_LICENCIA = 4
    End Enum

#Region "Propiedades del modelo"

    ''' <summary>
    ''' Builds a detached entity and sets each of the six columns marked IsNullable:=False. It goes
    ''' through the property setters, so change reporting runs exactly as for any other assignment.
    ''' Every other scalar keeps its default (Nothing for nullable and string fields), and no
    ''' navigation is set. The caller still has to add the result to a context before anything is
    ''' saved.
    ''' </summary>
    Public Shared Function CreateRegistroEntrada(idRegistroEntrada As Integer, fechaEntrada As Date, confidencial As Boolean, posicionSello As Integer, recibidoPorVentanillaUnica As Boolean, solicitaCopiaRegistrada As Boolean) As RegistroEntrada
        Dim nuevoRegistro As RegistroEntrada = New RegistroEntrada()
        nuevoRegistro.idRegistroEntrada = idRegistroEntrada
        nuevoRegistro.FechaEntrada = fechaEntrada
        nuevoRegistro.Confidencial = confidencial
        nuevoRegistro.PosicionSello = posicionSello
        nuevoRegistro.RecibidoPorVentanillaUnica = recibidoPorVentanillaUnica
        nuevoRegistro.SolicitaCopiaRegistrada = solicitaCopiaRegistrada
        Return nuevoRegistro
    End Function

    ''' <summary>
    ''' These are the backing fields for the scalar properties below, one per property. They should
    ''' only be written through the setters: assigning a field directly skips ReportPropertyChanging
    ''' and ReportPropertyChanged, and the context would not treat the column as changed.
    ''' Nullable(Of ...) fields correspond to columns declared IsNullable:=True.
    ''' </summary>
    Private _idRegistroEntrada As Integer
    Private _NumeroRegistro As String
    Private _FechaEntrada As Date
    Private _FechaDocumento As Nullable(Of Date)
    Private _idColegiado As Nullable(Of Integer)
    Private _idComunicante As Nullable(Of Integer)
    Private _Ubicacion As String
    Private _Contenido As String
    Private _FechaPreparacion As Nullable(Of Date)
    Private _SHA256FicheroPendienteFirma As String
    Private _FechaRegistro As Nullable(Of Date)
    Private _SHA256RegistroAnterior As String
    Private _idRegistroAnterior As Nullable(Of Integer)
    Private _idUsuarioRegistro As Nullable(Of Integer)
    Private _idUsuarioModificador As Nullable(Of Integer)
    Private _ipUsuarioRegistro As String
    Private _ipUsuarioModificador As String
    Private _FechaUltimaModificacion As Nullable(Of Date)
    Private _ErrorEnRegistro As String
    Private _FechaError As Nullable(Of Date)
    Private _FechaAnulacion As Nullable(Of Date)
    Private _idRegistroCorregido As Nullable(Of Integer)
    Private _idRegistroAlQueAnula As Nullable(Of Integer)
    Private _idTipoRegistroEntrada As Nullable(Of Integer)
    Private _Confidencial As Boolean
    Private _Observaciones As String
    Private _PosicionSello As Integer
    Private _RecibidoPorVentanillaUnica As Boolean
    Private _EmailAcuseRecibo As String
    Private _idCorreoAcuseRecibo As Nullable(Of Integer)
    Private _SolicitaCopiaRegistrada As Boolean
    Private _Version As Nullable(Of Integer)
    Private _Tipo As Nullable(Of Integer)
    Private _Expone As String
    Private _Solicita As String
    Private _Telefono As String
    Private _FechaVistoDepartamento As Nullable(Of Date)
    Private _idTramite As Nullable(Of Integer)
    Private _idServicio As Nullable(Of Integer)

    ''' <summary>
    ''' This is the entity key, the only property marked EntityKeyProperty:=True.
    ''' CreateRegistroEntrada and GuardandoCambios both identify an entry by this value;
    ''' GuardandoCambios uses it to find the same row in a second context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegistroEntrada() As Integer
        Get
            Return _idRegistroEntrada
        End Get
        Set(value As Integer)
            ' This setter is the only one that compares before reporting, so assigning the same id
            ' is a no-op with no change report. Entity Framework refuses a different key on an
            ' entity its context already tracks, and it does so at the ReportPropertyChanging
            ' call.
            If Not _idRegistroEntrada = value Then
                ReportPropertyChanging("idRegistroEntrada")
                _idRegistroEntrada = StructuralObject.SetValidValue(value, "idRegistroEntrada")
                ReportPropertyChanged("idRegistroEntrada")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The True argument to SetValidValue marks the string as nullable, so Nothing is accepted
    ''' rather than rejected. Like every non-key setter here, it reports a change even when the same
    ''' value is assigned again. NumOidRegistroCorregido treats an empty number on a corrected entry
    ''' as still pending.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroRegistro() As String
        Get
            Return _NumeroRegistro
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroRegistro")
            _NumeroRegistro = StructuralObject.SetValidValue(value, True, "NumeroRegistro")
            ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property

    ''' <summary>
    ''' This is a required column held as a plain Date. An entity never given one therefore carries
    ''' Date's default value rather than Nothing. CreateRegistroEntrada takes it as one of its
    ''' parameters.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEntrada() As Date
        Get
            Return _FechaEntrada
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaEntrada")
            _FechaEntrada = StructuralObject.SetValidValue(value, "FechaEntrada")
            ReportPropertyChanged("FechaEntrada")
        End Set
    End Property

    ''' <summary>
    ''' Nullable date column: Nothing means the column is empty in the database. The same pattern
    ''' holds for every Nullable(Of Date) property below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaDocumento() As Nullable(Of Date)
        Get
            Return _FechaDocumento
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaDocumento")
            _FechaDocumento = StructuralObject.SetValidValue(value, "FechaDocumento")
            ReportPropertyChanged("FechaDocumento")
        End Set
    End Property

    ''' <summary>
    ''' Comunicante checks this only when idComunicante has no value, so an entry with both ids set
    ''' is shown by its Entidades name. The setter changes only this scalar; the Colegiados
    ''' navigation further down is read and written separately through the relationship manager.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idColegiado() As Nullable(Of Integer)
        Get
            Return _idColegiado
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property

    ''' <summary>
    ''' Whether this has a value, not whether Entidades is loaded, decides the branch Comunicante
    ''' takes. With a value, Comunicante reads Entidades.RazonSocial, so the related Entidades must
    ''' be available whenever this is set and Comunicante is read.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idComunicante() As Nullable(Of Integer)
        Get
            Return _idComunicante
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idComunicante")
            _idComunicante = StructuralObject.SetValidValue(value, "idComunicante")
            ReportPropertyChanged("idComunicante")
        End Set
    End Property

    ''' <summary>
    ''' Free-text column accepting Nothing through the True argument, as do all String properties in
    ''' this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Ubicacion() As String
        Get
            Return _Ubicacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Ubicacion")
            _Ubicacion = StructuralObject.SetValidValue(value, True, "Ubicacion")
            ReportPropertyChanged("Ubicacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Contenido() As String
        Get
            Return _Contenido
        End Get
        Set(value As String)
            ReportPropertyChanging("Contenido")
            _Contenido = StructuralObject.SetValidValue(value, True, "Contenido")
            ReportPropertyChanged("Contenido")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPreparacion() As Nullable(Of Date)
        Get
            Return _FechaPreparacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaPreparacion")
            _FechaPreparacion = StructuralObject.SetValidValue(value, "FechaPreparacion")
            ReportPropertyChanged("FechaPreparacion")
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as assigned. This class neither computes nor checks a hash; it only carries
    ''' the column.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SHA256FicheroPendienteFirma() As String
        Get
            Return _SHA256FicheroPendienteFirma
        End Get
        Set(value As String)
            ReportPropertyChanging("SHA256FicheroPendienteFirma")
            _SHA256FicheroPendienteFirma = StructuralObject.SetValidValue(value, True, "SHA256FicheroPendienteFirma")
            ReportPropertyChanged("SHA256FicheroPendienteFirma")
        End Set
    End Property

    ''' <summary>
    ''' Nullable date like FechaEntrada's counterparts. Nothing in this class fills it in or
    ''' compares it with FechaEntrada.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaRegistro() As Nullable(Of Date)
        Get
            Return _FechaRegistro
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaRegistro")
            _FechaRegistro = StructuralObject.SetValidValue(value, "FechaRegistro")
            ReportPropertyChanged("FechaRegistro")
        End Set
    End Property

    ''' <summary>
    ''' Held as text only. Nothing in this class links it to idRegistroAnterior or to the
    ''' RegistroEntrada3 navigation; any consistency between them depends on the code that assigns
    ''' them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SHA256RegistroAnterior() As String
        Get
            Return _SHA256RegistroAnterior
        End Get
        Set(value As String)
            ReportPropertyChanging("SHA256RegistroAnterior")
            _SHA256RegistroAnterior = StructuralObject.SetValidValue(value, True, "SHA256RegistroAnterior")
            ReportPropertyChanged("SHA256RegistroAnterior")
        End Set
    End Property

    ''' <summary>
    ''' This scalar is kept apart from the RegistroEntrada3 navigation that
    ''' RegistroEncadenadoAnterior returns. Assigning it here does not change that navigation, and
    ''' vice versa.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroAnterior() As Nullable(Of Integer)
        Get
            Return _idRegistroAnterior
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroAnterior")
            _idRegistroAnterior = StructuralObject.SetValidValue(value, "idRegistroAnterior")
            ReportPropertyChanged("idRegistroAnterior")
        End Set
    End Property

    ''' <summary>
    ''' The user ids and IP strings in this group are set by callers; no member of this class
    ''' assigns them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioRegistro() As Nullable(Of Integer)
        Get
            Return _idUsuarioRegistro
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioRegistro")
            _idUsuarioRegistro = StructuralObject.SetValidValue(value, "idUsuarioRegistro")
            ReportPropertyChanged("idUsuarioRegistro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ipUsuarioRegistro() As String
        Get
            Return _ipUsuarioRegistro
        End Get
        Set(value As String)
            ReportPropertyChanging("ipUsuarioRegistro")
            _ipUsuarioRegistro = StructuralObject.SetValidValue(value, True, "ipUsuarioRegistro")
            ReportPropertyChanged("ipUsuarioRegistro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ipUsuarioModificador() As String
        Get
            Return _ipUsuarioModificador
        End Get
        Set(value As String)
            ReportPropertyChanging("ipUsuarioModificador")
            _ipUsuarioModificador = StructuralObject.SetValidValue(value, True, "ipUsuarioModificador")
            ReportPropertyChanged("ipUsuarioModificador")
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable date column. This class does not stamp it when other properties change; any
    ''' update has to be made by the caller.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimaModificacion() As Nullable(Of Date)
        Get
            Return _FechaUltimaModificacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaUltimaModificacion")
            _FechaUltimaModificacion = StructuralObject.SetValidValue(value, "FechaUltimaModificacion")
            ReportPropertyChanged("FechaUltimaModificacion")
        End Set
    End Property

    ''' <summary>
    ''' By its name this pairs with FechaError below, but nothing here makes the two be set or
    ''' cleared together.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ErrorEnRegistro() As String
        Get
            Return _ErrorEnRegistro
        End Get
        Set(value As String)
            ReportPropertyChanging("ErrorEnRegistro")
            _ErrorEnRegistro = StructuralObject.SetValidValue(value, True, "ErrorEnRegistro")
            ReportPropertyChanged("ErrorEnRegistro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaError() As Nullable(Of Date)
        Get
            Return _FechaError
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaError")
            _FechaError = StructuralObject.SetValidValue(value, "FechaError")
            ReportPropertyChanged("FechaError")
        End Set
    End Property

    ''' <summary>
    ''' Nullable date column. The class does not derive it from, or tie it to, idRegistroAlQueAnula
    ''' or the RegistroEntrada2 navigation.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacion() As Nullable(Of Date)
        Get
            Return _FechaAnulacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property

    ''' <summary>
    ''' NumOidRegistroCorregido also prints this value when the corrected entry is loaded but has no
    ''' number yet. For example, with 42 here and an empty number on RegistroEntrada4, it returns "«
    ''' Nº Reg. Pendiente  » (42)".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroCorregido() As Nullable(Of Integer)
        Get
            Return _idRegistroCorregido
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroCorregido")
            _idRegistroCorregido = StructuralObject.SetValidValue(value, "idRegistroCorregido")
            ReportPropertyChanged("idRegistroCorregido")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroAlQueAnula() As Nullable(Of Integer)
        Get
            Return _idRegistroAlQueAnula
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRegistroAlQueAnula")
            _idRegistroAlQueAnula = StructuralObject.SetValidValue(value, "idRegistroAlQueAnula")
            ReportPropertyChanged("idRegistroAlQueAnula")
        End Set
    End Property

    ''' <summary>
    ''' Neither description property reads this. Clase goes through the TiposRegistroEntrada
    ''' navigation and DescripcionClase through Tipo, so the three values can disagree if they are
    ''' set independently.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoRegistroEntrada() As Nullable(Of Integer)
        Get
            Return _idTipoRegistroEntrada
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoRegistroEntrada")
            _idTipoRegistroEntrada = StructuralObject.SetValidValue(value, "idTipoRegistroEntrada")
            ReportPropertyChanged("idTipoRegistroEntrada")
        End Set
    End Property

    ''' <summary>
    ''' Required Boolean. An entity created without CreateRegistroEntrada starts as False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Confidencial() As Boolean
        Get
            Return _Confidencial
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Confidencial")
            _Confidencial = StructuralObject.SetValidValue(value, "Confidencial")
            ReportPropertyChanged("Confidencial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' Required Integer with no range check in this class; SetValidValue accepts any Integer,
    ''' negatives included.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PosicionSello() As Integer
        Get
            Return _PosicionSello
        End Get
        Set(value As Integer)
            ReportPropertyChanging("PosicionSello")
            _PosicionSello = StructuralObject.SetValidValue(value, "PosicionSello")
            ReportPropertyChanged("PosicionSello")
        End Set
    End Property

    ''' <summary>
    ''' Required Boolean, also supplied by CreateRegistroEntrada.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RecibidoPorVentanillaUnica() As Boolean
        Get
            Return _RecibidoPorVentanillaUnica
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("RecibidoPorVentanillaUnica")
            _RecibidoPorVentanillaUnica = StructuralObject.SetValidValue(value, "RecibidoPorVentanillaUnica")
            ReportPropertyChanged("RecibidoPorVentanillaUnica")
        End Set
    End Property

    ''' <summary>
    ''' Nullable string column. This class does not validate its format, and it is independent of
    ''' idCorreoAcuseRecibo and the Correos navigation.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EmailAcuseRecibo() As String
        Get
            Return _EmailAcuseRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailAcuseRecibo")
            _EmailAcuseRecibo = StructuralObject.SetValidValue(value, True, "EmailAcuseRecibo")
            ReportPropertyChanged("EmailAcuseRecibo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCorreoAcuseRecibo() As Nullable(Of Integer)
        Get
            Return _idCorreoAcuseRecibo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCorreoAcuseRecibo")
            _idCorreoAcuseRecibo = StructuralObject.SetValidValue(value, "idCorreoAcuseRecibo")
            ReportPropertyChanged("idCorreoAcuseRecibo")
        End Set
    End Property

    ''' <summary>
    ''' The last of the six required columns set by CreateRegistroEntrada.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SolicitaCopiaRegistrada() As Boolean
        Get
            Return _SolicitaCopiaRegistrada
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SolicitaCopiaRegistrada")
            _SolicitaCopiaRegistrada = StructuralObject.SetValidValue(value, "SolicitaCopiaRegistrada")
            ReportPropertyChanged("SolicitaCopiaRegistrada")
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable integer column; nothing in this class increments or compares it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Version() As Nullable(Of Integer)
        Get
            Return _Version
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Version")
            _Version = StructuralObject.SetValidValue(value, "Version")
            ReportPropertyChanged("Version")
        End Set
    End Property

    ''' <summary>
    ''' Holds a TipoRegistroEntradaEnum value as an Integer. Nothing here limits it to 0-4, and
    ''' DescripcionClase shows an out-of-range value, such as 9, as its digits.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo() As Nullable(Of Integer)
        Get
            Return _Tipo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Expone() As String
        Get
            Return _Expone
        End Get
        Set(value As String)
            ReportPropertyChanging("Expone")
            _Expone = StructuralObject.SetValidValue(value, True, "Expone")
            ReportPropertyChanged("Expone")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Solicita() As String
        Get
            Return _Solicita
        End Get
        Set(value As String)
            ReportPropertyChanging("Solicita")
            _Solicita = StructuralObject.SetValidValue(value, True, "Solicita")
            ReportPropertyChanged("Solicita")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono")
            _Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            ReportPropertyChanged("Telefono")
        End Set
    End Property

    ''' <summary>
    ''' This is the entity-level column. Visualizado never reads or writes it; it uses the
    ''' FechaVistoDepartamento of the matching DestinatariosRegEnt item instead.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaVistoDepartamento() As Nullable(Of Date)
        Get
            Return _FechaVistoDepartamento
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaVistoDepartamento")
            _FechaVistoDepartamento = StructuralObject.SetValidValue(value, "FechaVistoDepartamento")
            ReportPropertyChanged("FechaVistoDepartamento")
        End Set
    End Property

    ''' <summary>
    ''' Scalar column set independently of the tramites navigation; the setter touches only this
    ''' field.
    ''' </summary>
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

    ''' <summary>
    ''' Scalar column set independently of the servicioscoas navigation; the setter touches only
    ''' this field.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idServicio() As Nullable(Of Integer)
        Get
            Return _idServicio
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idServicio")
            _idServicio = StructuralObject.SetValidValue(value, "idServicio")
            ReportPropertyChanged("idServicio")
        End Set
    End Property

#End Region

#Region "Propiedades de navegación"

    ''' <summary>
    ''' This is the collection end of a one-to-many association. The getter asks the relationship
    ''' manager every time, which keeps the EntityCollection for this entity, so no backing field is
    ''' needed. XmlIgnore and SoapIgnore keep XML and SOAP serializers from walking into related
    ''' entities. The setter ignores Nothing and otherwise hands the given collection to
    ''' InitializeRelatedCollection.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntosre_RegistroEntrada", "archivosadjuntosre")>
    Public Property archivosadjuntosre() As EntityCollection(Of archivosadjuntosre)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of archivosadjuntosre)("BRISATRAModel.FK_archivosadjuntosre_RegistroEntrada", "archivosadjuntosre")
        End Get
        Set(value As EntityCollection(Of archivosadjuntosre))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of archivosadjuntosre)("BRISATRAModel.FK_archivosadjuntosre_RegistroEntrada", "archivosadjuntosre", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference navigation. Value is Nothing when there is no related row or it has not been
    ''' loaded, and assigning Nothing clears the relationship. NumeroColegiado guards against
    ''' Nothing here; Comunicante relies on idColegiado instead.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroEntrada_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroEntrada_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, on which IsLoaded and Load can be called before reading
    ''' Colegiados. Browsable(False) hides it from property grids and designers. As with the other
    ''' *Reference properties, the setter skips Nothing.
    ''' </summary>
    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroEntrada_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_RegistroEntrada_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection navigation following the same relationship-manager pattern as archivosadjuntosre;
    ''' it is not read by any computed property in this class.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasaarchivo_RegistroEntrada", "consultasaarchivo")>
    Public Property consultasaarchivo() As EntityCollection(Of consultasaarchivo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_RegistroEntrada", "consultasaarchivo")
        End Get
        Set(value As EntityCollection(Of consultasaarchivo))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasaarchivo)("BRISATRAModel.FK_consultasaarchivo_RegistroEntrada", "consultasaarchivo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Related through FK_RegistroEntrada_Correos. The setter here changes only the relationship,
    ''' not idCorreoAcuseRecibo or EmailAcuseRecibo.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Correos", "Correos")>
    Public Property Correos() As Correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroEntrada_Correos", "Correos").Value
        End Get
        Set(value As Correos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroEntrada_Correos", "Correos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroEntrada_Correos", "Correos")
        End Get
        Set(value As EntityReference(Of Correos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_RegistroEntrada_Correos", "Correos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is one of two associations from this entity to datosperitos. This property follows
    ''' FK_datosperitos_RegistroEntrada.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosperitos_RegistroEntrada", "datosperitos")>
    Public Property datosperitos() As EntityCollection(Of datosperitos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_RegistroEntrada", "datosperitos")
        End Get
        Set(value As EntityCollection(Of datosperitos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_RegistroEntrada", "datosperitos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows FK_datosperitos_RegistroEntrada1, a separate association from the one datosperitos
    ''' uses. An item in one collection is not thereby in the other, so code must pick the
    ''' association it means.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosperitos_RegistroEntrada1", "datosperitos")>
    Public Property datosperitos1() As EntityCollection(Of datosperitos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_RegistroEntrada1", "datosperitos")
        End Get
        Set(value As EntityCollection(Of datosperitos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_RegistroEntrada1", "datosperitos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Recipients collection, read by Visualizado, Personas and GuardandoCambios. What those
    ''' members see depends on which recipients the collection holds at the time of reading.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_RegistroEntrada", "DestinatariosRegEnt")>
    Public Property DestinatariosRegEnt() As EntityCollection(Of DestinatariosRegEnt)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DestinatariosRegEnt)("BRISATRAModel.FK_DestinatariosRegEnt_RegistroEntrada", "DestinatariosRegEnt")
        End Get
        Set(value As EntityCollection(Of DestinatariosRegEnt))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosRegEnt)("BRISATRAModel.FK_DestinatariosRegEnt_RegistroEntrada", "DestinatariosRegEnt", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference read by Comunicante for RazonSocial whenever idComunicante has a value.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Entidades", "Entidades")>
    Public Property Entidades() As Entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroEntrada_Entidades", "Entidades").Value
        End Get
        Set(value As Entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroEntrada_Entidades", "Entidades").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property EntidadesReference() As EntityReference(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroEntrada_Entidades", "Entidades")
        End Get
        Set(value As EntityReference(Of Entidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_RegistroEntrada_Entidades", "Entidades", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The self-association FK_RegistroEntrada_Anulado has both ends on this type. This collection
    ''' holds the entries that point to this one through it, and RegistroEntrada2 below is the
    ''' single entry this one points to. The …_RegistroAnterior and …_RegistroCorregido members are
    ''' separate relationships, even though they share the same type.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Anulado", "RegistroEntrada1")>
    Public Property RegistroEntrada1() As EntityCollection(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Anulado", "RegistroEntrada1")
        End Get
        Set(value As EntityCollection(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Anulado", "RegistroEntrada1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single end of FK_RegistroEntrada_Anulado. RegistroAlQueAnula returns it under a readable
    ''' name, and it is Nothing when the related entry is absent or not loaded.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Anulado", "RegistroEntrada")>
    Public Property RegistroEntrada2() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Anulado", "RegistroEntrada").Value
        End Get
        Set(value As RegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Anulado", "RegistroEntrada").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The EntityReference for RegistroEntrada2, exposing IsLoaded and Load for the cancelled-entry
    ''' link.
    ''' </summary>
    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property RegistroEntrada2Reference() As EntityReference(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Anulado", "RegistroEntrada")
        End Get
        Set(value As EntityReference(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Anulado", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of FK_RegistroEntrada_RegistroAnterior: the entries whose single end in that
    ''' association is this entry.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada1")>
    Public Property RegistroEntrada11() As EntityCollection(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada1")
        End Get
        Set(value As EntityCollection(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single end of FK_RegistroEntrada_RegistroAnterior, returned as RegistroEncadenadoAnterior.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada")>
    Public Property RegistroEntrada3() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada").Value
        End Get
        Set(value As RegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The EntityReference for RegistroEntrada3. Load it before reading RegistroEncadenadoAnterior
    ''' if the related entry may not be in the context yet.
    ''' </summary>
    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property RegistroEntrada3Reference() As EntityReference(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada")
        End Get
        Set(value As EntityReference(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroAnterior", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of FK_RegistroEntrada_RegistroCorregido: the entries whose single end in that
    ''' association is this entry.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada1")>
    Public Property RegistroEntrada12() As EntityCollection(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada1")
        End Get
        Set(value As EntityCollection(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single end of FK_RegistroEntrada_RegistroCorregido, returned by RegistroCorregido and read
    ''' by NumOidRegistroCorregido.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada")>
    Public Property RegistroEntrada4() As RegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada").Value
        End Get
        Set(value As RegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The EntityReference for RegistroEntrada4. When it is not loaded, NumOidRegistroCorregido
    ''' returns "" even if idRegistroCorregido has a value.
    ''' </summary>
    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property RegistroEntrada4Reference() As EntityReference(Of RegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada")
        End Get
        Set(value As EntityReference(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_RegistroCorregido", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference navigation over FK_RegistroEntrada_servicioscoas; not read by any computed
    ''' property here.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_servicioscoas", "servicioscoas")>
    Public Property servicioscoas() As servicioscoas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of servicioscoas)("BRISATRAModel.FK_RegistroEntrada_servicioscoas", "servicioscoas").Value
        End Get
        Set(value As servicioscoas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of servicioscoas)("BRISATRAModel.FK_RegistroEntrada_servicioscoas", "servicioscoas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property servicioscoasReference() As EntityReference(Of servicioscoas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of servicioscoas)("BRISATRAModel.FK_RegistroEntrada_servicioscoas", "servicioscoas")
        End Get
        Set(value As EntityReference(Of servicioscoas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of servicioscoas)("BRISATRAModel.FK_RegistroEntrada_servicioscoas", "servicioscoas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lookup reference whose Descripcion Clase shows, with "" when it is Nothing.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_TiposRegistroEntrada", "TiposRegistroEntrada")>
    Public Property TiposRegistroEntrada() As TiposRegistroEntrada
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_TiposRegistroEntrada", "TiposRegistroEntrada").Value
        End Get
        Set(value As TiposRegistroEntrada)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_TiposRegistroEntrada", "TiposRegistroEntrada").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property TiposRegistroEntradaReference() As EntityReference(Of TiposRegistroEntrada)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_TiposRegistroEntrada", "TiposRegistroEntrada")
        End Get
        Set(value As EntityReference(Of TiposRegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposRegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_TiposRegistroEntrada", "TiposRegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference navigation over FK_RegistroEntrada_tramites; not read by any computed property
    ''' here.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_tramites", "tramites")>
    Public Property tramites() As tramites
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroEntrada_tramites", "tramites").Value
        End Get
        Set(value As tramites)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroEntrada_tramites", "tramites").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property tramitesReference() As EntityReference(Of tramites)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroEntrada_tramites", "tramites")
        End Get
        Set(value As EntityReference(Of tramites))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tramites)("BRISATRAModel.FK_RegistroEntrada_tramites", "tramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is one of two associations to usuarios. This property follows
    ''' FK_RegistroEntrada_usuarios.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows FK_RegistroEntrada_usuarios1, a separate association to the same type. Choose
    ''' between usuarios and usuarios1 by association name, because the property names do not say
    ''' which user each holds.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_usuarios1", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios1", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios1", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios1", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_RegistroEntrada_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' True: Ya ha sido leído o procesado por al menos uno de los destinatarios
    ''' </summary>
    Public Property Visualizado As Boolean
        Get
            ' Only the first recipient whose department is in Utilidades.idDepartamentos is
            ' checked. For example, with departments {3, 7} and recipients ordered dept 7 (seen)
            ' then dept 3 (unseen), the getter returns True. With the order reversed, it returns
            ' False. The result therefore depends on the collection's order as well as its
            ' contents.
            If Utilidades.idDepartamentos.Count > 0 Then
                ' Se estan recuperando la mensajería de su departamento
                Dim r As DestinatariosRegEnt = DestinatariosRegEnt.FirstOrDefault(Function(x) x.idDepartamento.HasValue AndAlso Utilidades.idDepartamentos.Contains(x.idDepartamento.Value))
                If r IsNot Nothing Then
                    ' A recipient counts as seen exactly when its FechaVistoDepartamento has a
                    ' value; the date itself is not compared with anything.
                    Return r.FechaVistoDepartamento.HasValue
                Else
                    ' A non-empty department list that matches no recipient also yields False, the
                    ' same as having no departments at all.
                    Return False
                End If
            Else
                ' No tiene ninguna mensajería asignada, no puede haber recibido nunca nada
                Return False
            End If
        End Get
        Set(value As Boolean)
            ' Se actualiza la mensajería de su departamento
            If Utilidades.idDepartamentos.Count > 0 Then
                ' Se estan recuperando la mensajería de su departamento
                Dim r As DestinatariosRegEnt = DestinatariosRegEnt.FirstOrDefault(Function(x) x.idDepartamento.HasValue AndAlso Utilidades.idDepartamentos.Contains(x.idDepartamento.Value))
                ' Uses the same first-match rule as the getter, so a write here is read back
                ' unchanged while the department list and recipients stay the same. When no
                ' recipient matches, or the list is empty, the assignment is dropped silently and
                ' nothing is marked.
                If r IsNot Nothing Then
                    If value Then
                        ' Now is local time. Only the in-memory recipient is stamped; the change
                        ' reaches the database when that recipient's context saves.
                        r.FechaVistoDepartamento = Now
                    Else
                        ' Clearing the stamp makes the getter return False for this department
                        ' again.
                        r.FechaVistoDepartamento = Nothing
                    End If
                End If
            End If

        End Set
    End Property

    ''' <summary>
    ''' Prefers the Entidades name whenever idComunicante has a value, and falls back to the
    ''' Colegiados label only when it does not. Only when neither id is set does it return the fixed
    ''' "** DESCONOCIDO **" text. Each branch assumes the matching navigation has been loaded.
    ''' </summary>
    Public ReadOnly Property Comunicante As String
        Get
            If idComunicante.HasValue Then
                Return Entidades.RazonSocial
            Else
                If idColegiado.HasValue Then
                    Return Colegiados.ApellidosNombreNumeroColegiado
                Else
                    Return "** DESCONOCIDO **"
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Unlike Comunicante, this guards against a missing or unloaded Colegiados and returns "" in
    ''' that case. It does not look at idColegiado.
    ''' </summary>
    Public ReadOnly Property NumeroColegiado As String
        Get
            If Colegiados IsNot Nothing Then
                Return Colegiados.NumeroColegiado
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Readable alias for the single end of FK_RegistroEntrada_RegistroAnterior. It adds no loading
    ''' and returns Nothing when RegistroEntrada3 is not loaded.
    ''' </summary>
    Public ReadOnly Property RegistroEncadenadoAnterior As RegistroEntrada
        Get
            Return RegistroEntrada3
        End Get
    End Property

    ''' <summary>
    ''' Readable alias for RegistroEntrada2, the single end of FK_RegistroEntrada_Anulado.
    ''' </summary>
    Public ReadOnly Property RegistroAlQueAnula As RegistroEntrada
        Get
            Return RegistroEntrada2
        End Get
    End Property

    ''' <summary>
    ''' Readable alias for RegistroEntrada4, the single end of FK_RegistroEntrada_RegistroCorregido.
    ''' </summary>
    Public ReadOnly Property RegistroCorregido As RegistroEntrada
        Get
            Return RegistroEntrada4
        End Get
    End Property

    ''' <summary>
    ''' Returns "" when no corrected entry is loaded. It returns the corrected entry's number when
    ''' that number is non-empty, and otherwise a pending label built from this entry's
    ''' idRegistroCorregido.
    ''' </summary>
    Public ReadOnly Property NumOidRegistroCorregido As String
        Get
            If RegistroCorregido IsNot Nothing Then
                ' NothingAVacio is applied before the comparison, so this branch is taken for a
                ' number that is Nothing as well as for one that is "". In both cases the label is
                ' built from idRegistroCorregido on this entry, not from the loaded entity's key.
                If RegistroCorregido.NumeroRegistro.NothingAVacio = "" Then
                    Return "« Nº Reg. Pendiente  » (" & idRegistroCorregido.ToString & ")"
                Else
                    Return RegistroCorregido.NumeroRegistro
                End If
            Else
                Return ""
            End If

        End Get
    End Property

    ''' <summary>
    ''' Produces one element per recipient, in collection order, by projecting each recipient's
    ''' Personas. A recipient whose Personas is Nothing contributes a Nothing element, so callers
    ''' should not assume every item is set. An empty recipient collection gives an empty list.
    ''' </summary>
    Public ReadOnly Property Personas As List(Of Personas)
        Get
            Return DestinatariosRegEnt.Select(Function(x) x.Personas).ToList
        End Get
    End Property

    Public ReadOnly Property Clase As String
        Get
            ' Uses the navigation rather than idTipoRegistroEntrada, so an id set without the
            ' related entity loaded still gives "".
            If TiposRegistroEntrada IsNot Nothing Then Return TiposRegistroEntrada.Descripcion Else Return ""
        End Get
    End Property

    Public ReadOnly Property DescripcionClase As String
        Get
            ' An unset Tipo gives "" rather than an enum name.
            If Not Tipo.HasValue Then Return ""
            ' The Integer is cast to the enum and its name is turned into words. For example, 1
            ' gives "QUEJAS O RECLAMACIONES" and 4 gives "TRAMITACION LICENCIA". A number outside
            ' 0-4 has no name, so ToString yields its digits, for example "9".
            Return CType(Tipo.Value, TipoRegistroEntradaEnum).ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' Writes log records for every RegistroEntrada that bd tracks as Modified, reading their data
    ''' from a second context. Because bd2 queries the database directly, the logged entry,
    ''' recipients and attachments are the stored rows, not the unsaved edits pending in bd. If this
    ''' runs before bd saves, the logs therefore hold the values about to be replaced. The routine
    ''' never throws to its caller.
    ''' </summary>
    Public Shared Sub GuardandoCambios(bd As BRISATRAEntities)
        Dim m As IEnumerable(Of System.Data.Entity.Core.Objects.ObjectStateEntry) = Nothing
        ' ToLower makes the entity-set match ignore case. Only entries in the Modified state are
        ' taken, so added and deleted entries are never logged here.
        m = bd.ObjectStateManager.GetObjectStateEntries(EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "registroentrada")
        Try
            ' m is a deferred query: Count runs it once and the For Each runs it again, both
            ' against bd's state at that moment. When nothing matches, no second connection is
            ' opened.
            If m.Count > 0 Then
                ' Using disposes bd2 when the loop ends or an exception leaves it. Querying bd
                ' instead would return its tracked instances carrying the pending edits, not the
                ' stored row.
                Using bd2 As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                For Each entrada As System.Data.Entity.Core.Objects.ObjectStateEntry In m
                    Dim r As RegistroEntrada = CType(entrada.Entity, RegistroEntrada)
                    Dim tmp As RegistroEntrada
                    ' First throws if the row is no longer in the database. That ends the whole
                    ' loop, so later modified entries in m go unlogged, and control passes to the
                    ' Catch below.
                    tmp = bd2.RegistroEntrada.First(Function(x) x.idRegistroEntrada = r.idRegistroEntrada)
                    ' Logs the entry itself and keeps the returned id in l, which the next two
                    ' calls pass on so the recipient and attachment logs are tied to this one. For
                    ' instance, with entries 10 and 11 modified, six GeneraLog calls run, three
                    ' per entry, in that order.
                    Dim l As Integer = Logs.GeneraLog(bd2, "REGISTROENTRADA", tmp.idRegistroEntrada, Nothing, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(tmp), False)
                    ' Recipients and attachments are read through tmp, so they come from bd2 and
                    ' reflect the stored state. ToList materialises each collection before it is
                    ' serialized.
                    Logs.GeneraLog(bd2, "DESTINATARIOSRE", tmp.idRegistroEntrada, l, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(tmp.DestinatariosRegEnt.ToList), False)
                    Logs.GeneraLog(bd2, "ARCHIVOSADJUNTOSRE", tmp.idRegistroEntrada, l, "REGISTRO_COMPLETO", tsl5.Utilidades.Serializar(tmp.archivosadjuntosre.ToList), False)
                Next
                End Using
            End If
        Catch ex As Exception
            ' No exception propagates to the caller. Those that TSException.Es matches against
            ' "ERROR_GENERICO.*" are dropped without a report, and all others go to
            ' Utilidades.ErrorNoControlado under this routine's name.
            If Not TSException.Es(ex, "ERROR_GENERICO.*", Nothing) Then Utilidades.ErrorNoControlado("RegistroEntrada.GuardandoCambios", ex, Nothing)
        End Try

    End Sub

End Class
