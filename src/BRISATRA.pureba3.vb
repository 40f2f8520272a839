' Represents one row of the BRISATRAModel entity set pureba3 as an Entity Framework EntityObject,
' so an ObjectContext can materialize, track and save it. Each scalar value lives in a private
' backing field and is reached only through its property, whose setter brackets the write with
' ReportPropertyChanging and ReportPropertyChanged so the change tracker sees every update. The
' entity key is composite: idTrabajo, ServicioInterterritorial and OcultarEnTrabajosRecientes
' together. Those three are the only non-nullable members, which is why Createpureba3 takes
' exactly them. Every other column is a Nullable value or a string that accepts Nothing, and the
' class does nothing beyond storage and change notification.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="pureba3")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Class pureba3
    Inherits EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new pureba3 object.
    ''' </summary>
    ''' <param name="idTrabajo">Initial value of idTrabajo.</param>
    ''' <param name="servicioInterterritorial">Initial value of ServicioInterterritorial.</param>
    ''' <param name="ocultarEnTrabajosRecientes">Initial value of OcultarEnTrabajosRecientes.</param>
    Public Shared Function Createpureba3(ByVal idTrabajo As Integer, ByVal servicioInterterritorial As Boolean, ByVal ocultarEnTrabajosRecientes As Boolean) As pureba3
        ' New starts every backing field at its type default (0 for Integer, False for Boolean,
        ' Nothing for strings and Nullable values), so the factory only has to fill the three key
        ' members. Each assignment below goes through the property setter rather than the field,
        ' so it runs the same notification path as any later update.
        Dim pureba3 As New pureba3()
        ' The key setters skip values equal to the current field, so passing a default value
        ' leaves it untouched without notifying. For example, Createpureba3(5, True, False)
        ' reports changes for idTrabajo and ServicioInterterritorial, while
        ' OcultarEnTrabajosRecientes stays at its default False with no notification.
        pureba3.idTrabajo = idTrabajo
        pureba3.ServicioInterterritorial = servicioInterterritorial
        pureba3.OcultarEnTrabajosRecientes = ocultarEnTrabajosRecientes
        ' The new object is returned without being added to any context here, so nothing reaches
        ' the database until the caller adds or attaches it.
        Return pureba3
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idTrabajo() As Integer
        Get
            ' Reads the backing field directly; a read does no validation and raises no
            ' notification.
            Return Me._idTrabajo
        End Get
        Set(ByVal value As Integer)
            ' Only the three key setters compare before writing. If the field already holds 7 and
            ' 7 is assigned, the setter returns without any notification, so re-assigning a key
            ' member its own value is never reported to the change tracker as a key change.
            If (Me._idTrabajo <> value) Then
                ' Changing must be reported before the field is overwritten, so the tracker can
                ' capture the original value. If it came after the write, the tracker would record
                ' the new value as the original.
                Me.ReportPropertyChanging("idTrabajo")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged, so any
                ' Integer is stored, including 0 and negative numbers.
                Me._idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
                ' Reported after the write, so the tracker and any listeners read the new value.
                Me.ReportPropertyChanged("idTrabajo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' First member of the composite key; it holds 0 until assigned.
    ''' </summary>
    Private _idTrabajo As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idTipoActuacion() As Nullable(Of Integer)
        Get
            Return Me._idTipoActuacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key setters, the nullable setters notify on every assignment, even when
            ' the new value equals the old one. Each repeated assignment therefore reaches the
            ' change tracker.
            Me.ReportPropertyChanging("idTipoActuacion")
            ' For Nullable(Of Integer), SetValidValue passes Nothing through unchanged, so
            ' clearing the value is allowed.
            Me._idTipoActuacion = StructuralObject.SetValidValue(value, "idTipoActuacion")
            Me.ReportPropertyChanged("idTipoActuacion")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until assigned, so an unset value can be told apart from 0.
    ''' </summary>
    Private _idTipoActuacion As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idGrupoTrabajo() As Nullable(Of Integer)
        Get
            Return Me._idGrupoTrabajo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idGrupoTrabajo")
            ' idGrupoTrabajo and the GrupoTrabajo text are stored separately; neither setter
            ' touches the other field.
            Me._idGrupoTrabajo = StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            Me.ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property
    Private _idGrupoTrabajo As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaCreacion() As Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCreacion")
            ' The Nullable(Of Date) is stored exactly as given; no range check or time-zone
            ' conversion is applied.
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property NTL() As String
        Get
            Return Me._NTL
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NTL")
            ' The True argument marks the string as nullable, so SetValidValue stores Nothing as
            ' is. Required strings elsewhere pass False, and SetValidValue then throws a
            ' ConstraintException for Nothing.
            Me._NTL = StructuralObject.SetValidValue(value, True, "NTL")
            Me.ReportPropertyChanged("NTL")
        End Set
    End Property
    ''' <summary>
    ''' String fields start as Nothing and keep whatever length and casing the caller supplies;
    ''' nothing here trims or checks them.
    ''' </summary>
    Private _NTL As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property NumeroExpediente() As String
        Get
            Return Me._NumeroExpediente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NumeroExpediente")
            ' Stored as free text with the same nullable-string rule; no format is enforced on it
            ' here.
            Me._NumeroExpediente = StructuralObject.SetValidValue(value, True, "NumeroExpediente")
            Me.ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property
    Private _NumeroExpediente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property DescripcionTrabajo() As String
        Get
            Return Me._DescripcionTrabajo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DescripcionTrabajo")
            Me._DescripcionTrabajo = StructuralObject.SetValidValue(value, True, "DescripcionTrabajo")
            Me.ReportPropertyChanged("DescripcionTrabajo")
        End Set
    End Property
    Private _DescripcionTrabajo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property ClaseTrabajo() As String
        Get
            Return Me._ClaseTrabajo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ClaseTrabajo")
            ' Stored as given, with no check against a fixed set of values.
            Me._ClaseTrabajo = StructuralObject.SetValidValue(value, True, "ClaseTrabajo")
            Me.ReportPropertyChanged("ClaseTrabajo")
        End Set
    End Property
    Private _ClaseTrabajo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoMunicipio")
            ' Stored independently of the Municipio text. Nothing in this class keeps the code and
            ' the name consistent with each other.
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoPostal")
            ' Kept as a string, so leading zeros survive and no numeric or length check is made.
            Me._CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idTipoDomicilio() As Nullable(Of Integer)
        Get
            Return Me._idTipoDomicilio
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipoDomicilio")
            ' idTipoDomicilio and the Domicilio text are separate columns, and assigning one
            ' leaves the other unchanged.
            Me._idTipoDomicilio = StructuralObject.SetValidValue(value, "idTipoDomicilio")
            Me.ReportPropertyChanged("idTipoDomicilio")
        End Set
    End Property
    Private _idTipoDomicilio As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property Domicilio() As String
        Get
            Return Me._Domicilio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Domicilio")
            Me._Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            Me.ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property ReferenciaCatastral() As String
        Get
            Return Me._ReferenciaCatastral
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ReferenciaCatastral")
            ' Stored as given; nothing here validates its format.
            Me._ReferenciaCatastral = StructuralObject.SetValidValue(value, True, "ReferenciaCatastral")
            Me.ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property
    Private _ReferenciaCatastral As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property ServicioInterterritorial() As Boolean
        Get
            ' Second member of the composite key; read straight from the field.
            Return Me._ServicioInterterritorial
        End Get
        Set(ByVal value As Boolean)
            ' Same equality guard as idTrabajo. Assigning False to a newly created object (whose
            ' field defaults to False) raises no notification; only an actual flip between True
            ' and False is reported.
            If (Me._ServicioInterterritorial <> value) Then
                Me.ReportPropertyChanging("ServicioInterterritorial")
                ' For a Boolean, SetValidValue returns the value unchanged.
                Me._ServicioInterterritorial = StructuralObject.SetValidValue(value, "ServicioInterterritorial")
                Me.ReportPropertyChanged("ServicioInterterritorial")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Part of the key. Two rows that share idTrabajo but differ here are different entities, for
    ''' example (5, True, False) and (5, False, False).
    ''' </summary>
    Private _ServicioInterterritorial As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idColegiadoCreador() As Nullable(Of Integer)
        Get
            Return Me._idColegiadoCreador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idColegiadoCreador")
            ' Stored independently of idColegiado; nothing here copies a value from one to the
            ' other or compares them.
            Me._idColegiadoCreador = StructuralObject.SetValidValue(value, "idColegiadoCreador")
            Me.ReportPropertyChanged("idColegiadoCreador")
        End Set
    End Property
    Private _idColegiadoCreador As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property AprobacionAdministrativa() As Nullable(Of Boolean)
        Get
            Return Me._AprobacionAdministrativa
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("AprobacionAdministrativa")
            ' Nullable(Of Boolean) allows three states, True, False and Nothing, and all three are
            ' accepted.
            Me._AprobacionAdministrativa = StructuralObject.SetValidValue(value, "AprobacionAdministrativa")
            Me.ReportPropertyChanged("AprobacionAdministrativa")
        End Set
    End Property
    Private _AprobacionAdministrativa As Nullable(Of Boolean)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idTipoAprobacion() As Nullable(Of Integer)
        Get
            Return Me._idTipoAprobacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipoAprobacion")
            ' idTipoAprobacion is not checked against AprobacionAdministrativa, so any combination
            ' of the two can be stored.
            Me._idTipoAprobacion = StructuralObject.SetValidValue(value, "idTipoAprobacion")
            Me.ReportPropertyChanged("idTipoAprobacion")
        End Set
    End Property
    Private _idTipoAprobacion As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idAcuerdoDe() As Nullable(Of Integer)
        Get
            Return Me._idAcuerdoDe
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAcuerdoDe")
            Me._idAcuerdoDe = StructuralObject.SetValidValue(value, "idAcuerdoDe")
            Me.ReportPropertyChanged("idAcuerdoDe")
        End Set
    End Property
    Private _idAcuerdoDe As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaAprobacion() As Nullable(Of Date)
        Get
            Return Me._FechaAprobacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAprobacion")
            ' FechaAprobacion is not compared with FechaCreacion, so an approval date earlier than
            ' the creation date is stored without complaint.
            Me._FechaAprobacion = StructuralObject.SetValidValue(value, "FechaAprobacion")
            Me.ReportPropertyChanged("FechaAprobacion")
        End Set
    End Property
    Private _FechaAprobacion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property TramitacionAdministrativa() As Nullable(Of Boolean)
        Get
            Return Me._TramitacionAdministrativa
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("TramitacionAdministrativa")
            ' Another three-state flag that accepts Nothing and notifies on every assignment.
            Me._TramitacionAdministrativa = StructuralObject.SetValidValue(value, "TramitacionAdministrativa")
            Me.ReportPropertyChanged("TramitacionAdministrativa")
        End Set
    End Property
    Private _TramitacionAdministrativa As Nullable(Of Boolean)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idPresentadoPara() As Nullable(Of Integer)
        Get
            Return Me._idPresentadoPara
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idPresentadoPara")
            Me._idPresentadoPara = StructuralObject.SetValidValue(value, "idPresentadoPara")
            Me.ReportPropertyChanged("idPresentadoPara")
        End Set
    End Property
    Private _idPresentadoPara As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property EntidadConvocante() As String
        Get
            Return Me._EntidadConvocante
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("EntidadConvocante")
            ' Nullable string; Nothing is stored as is.
            Me._EntidadConvocante = StructuralObject.SetValidValue(value, True, "EntidadConvocante")
            Me.ReportPropertyChanged("EntidadConvocante")
        End Set
    End Property
    Private _EntidadConvocante As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaTraspasoAHP() As Nullable(Of Date)
        Get
            Return Me._FechaTraspasoAHP
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaTraspasoAHP")
            ' Stored as given, with the same Nullable(Of Date) rules as FechaCreacion.
            Me._FechaTraspasoAHP = StructuralObject.SetValidValue(value, "FechaTraspasoAHP")
            Me.ReportPropertyChanged("FechaTraspasoAHP")
        End Set
    End Property
    Private _FechaTraspasoAHP As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property DescripcionFases() As String
        Get
            Return Me._DescripcionFases
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DescripcionFases")
            ' Free text stored without any length check at this level.
            Me._DescripcionFases = StructuralObject.SetValidValue(value, True, "DescripcionFases")
            Me.ReportPropertyChanged("DescripcionFases")
        End Set
    End Property
    Private _DescripcionFases As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property OcultarEnTrabajosRecientes() As Boolean
        Get
            ' Third member of the composite key; read without side effects.
            Return Me._OcultarEnTrabajosRecientes
        End Get
        Set(ByVal value As Boolean)
            ' Guarded like the other key setters, so only a real change between True and False
            ' reaches the tracker.
            If (Me._OcultarEnTrabajosRecientes <> value) Then
                Me.ReportPropertyChanging("OcultarEnTrabajosRecientes")
                Me._OcultarEnTrabajosRecientes = StructuralObject.SetValidValue(value, "OcultarEnTrabajosRecientes")
                Me.ReportPropertyChanged("OcultarEnTrabajosRecientes")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Last key member; it stays False until a setter assigns True.
    ''' </summary>
    Private _OcultarEnTrabajosRecientes As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idPersonaAsignada() As Nullable(Of Integer)
        Get
            Return Me._idPersonaAsignada
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idPersonaAsignada")
            ' Stored as given; nothing here checks that it refers to an existing row.
            Me._idPersonaAsignada = StructuralObject.SetValidValue(value, "idPersonaAsignada")
            Me.ReportPropertyChanged("idPersonaAsignada")
        End Set
    End Property
    Private _idPersonaAsignada As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            ' Free text, stored as given, with Nothing allowed.
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idColegiado() As Nullable(Of Integer)
        Get
            Return Me._idColegiado
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idColegiado")
            ' Independent of idColegiadoCreador; the two can hold different values or both be
            ' Nothing.
            Me._idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property Municipio() As String
        Get
            Return Me._Municipio
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Municipio")
            ' Town name text, stored without any link to CodigoMunicipio or CodigoPostal.
            Me._Municipio = StructuralObject.SetValidValue(value, True, "Municipio")
            Me.ReportPropertyChanged("Municipio")
        End Set
    End Property
    Private _Municipio As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property GrupoTrabajo() As String
        Get
            Return Me._GrupoTrabajo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("GrupoTrabajo")
            ' Text stored separately from idGrupoTrabajo; changing one does not update the other.
            Me._GrupoTrabajo = StructuralObject.SetValidValue(value, True, "GrupoTrabajo")
            Me.ReportPropertyChanged("GrupoTrabajo")
        End Set
    End Property
    Private _GrupoTrabajo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property Promotores() As String
        Get
            Return Me._Promotores
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Promotores")
            ' Stored as a single string, so any list of names is kept in whatever form the caller
            ' supplies.
            Me._Promotores = StructuralObject.SetValidValue(value, True, "Promotores")
            Me.ReportPropertyChanged("Promotores")
        End Set
    End Property
    ''' <summary>
    ''' Last backing field; like the other nullable strings, it stays Nothing until assigned.
    ''' </summary>
    Private _Promotores As String

    #End Region

End Class
