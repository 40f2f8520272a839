' Maps one row of a lookup table into Entity Framework's ObjectContext model: each scalar property
' stores its value in a private field and reports the change before and after the write, so the
' context's change tracking sees it. The factory method fills the key and the two non-nullable
' flags, and leaves the nullable columns as Nothing. The related tramite records are reached
' through the relationship manager rather than a field. Two nested enums give named codes for
' integer values; no property here is typed with them.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' DataContract with IsReference set to True keeps object identity when serializing, so the loop
''' between this entity and its related collection is written as references instead of repeating
''' without end.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="tiposgestionestramites"), _
 DataContract(IsReference:=True)> _
Public Class tiposgestionestramites
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new tiposgestionestramites object.
    ''' </summary>
    ''' <param name="idTipoGestion">Initial value of the idTipoGestion property.</param>
    ''' <param name="finalizacionInmediata">Initial value of the FinalizacionInmediata property.</param>
    ''' <param name="gestionAutomatica">Initial value of the GestionAutomatica property.</param>
    Public Shared Function Createtiposgestionestramites(ByVal idTipoGestion As Global.System.Int32, ByVal finalizacionInmediata As Global.System.Boolean, ByVal gestionAutomatica As Global.System.Boolean) As tiposgestionestramites
        ' Only idTipoGestion, FinalizacionInmediata and GestionAutomatica are set here, because
        ' they are the columns declared not nullable; a caller must assign the string and nullable
        ' columns separately.
        Dim tiposgestionestramites As tiposgestionestramites = New tiposgestionestramites()
        tiposgestionestramites.idTipoGestion = idTipoGestion
        tiposgestionestramites.FinalizacionInmediata = finalizacionInmediata
        tiposgestionestramites.GestionAutomatica = gestionAutomatica
        Return tiposgestionestramites
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idTipoGestion() As Global.System.Int32
        Get
            Return Me._idTipoGestion
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Unlike the other setters, this one skips the notifications when the new key equals
            ' the current one, so assigning the same key to a tracked object raises no change
            ' events.
            If (Me._idTipoGestion <> value) Then
                Me.ReportPropertyChanging("idTipoGestion")
                Me._idTipoGestion = StructuralObject.SetValidValue(value, "idTipoGestion")
                Me.ReportPropertyChanged("idTipoGestion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 until assigned, so an object created with New rather than the factory carries
    ''' key 0.
    ''' </summary>
    Private _idTipoGestion As Global.System.Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Codigo() As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Codigo")
            ' The True argument allows Nothing, which matches IsNullable:=True on this column;
            ' passing False would make SetValidValue throw on Nothing.
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Descripcion")
            ' Same nullable rule as Codigo: Nothing is accepted and stored as is.
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property EstadoAlIniciar() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._EstadoAlIniciar
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("EstadoAlIniciar")
            ' For value types SetValidValue returns the value unchanged, and Nothing is allowed
            ' because the field is Nullable(Of Int32).
            Me._EstadoAlIniciar = StructuralObject.SetValidValue(value, "EstadoAlIniciar")
            Me.ReportPropertyChanged("EstadoAlIniciar")
        End Set
    End Property
    Private _EstadoAlIniciar As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property FinalizacionInmediata() As Global.System.Boolean
        Get
            Return Me._FinalizacionInmediata
        End Get
        Set(ByVal value As Global.System.Boolean)
            ' No equality check: assigning the current value still raises both notifications.
            Me.ReportPropertyChanging("FinalizacionInmediata")
            Me._FinalizacionInmediata = StructuralObject.SetValidValue(value, "FinalizacionInmediata")
            Me.ReportPropertyChanged("FinalizacionInmediata")
        End Set
    End Property
    Private _FinalizacionInmediata As Global.System.Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property AplicacionRelacionada() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._AplicacionRelacionada
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("AplicacionRelacionada")
            Me._AplicacionRelacionada = StructuralObject.SetValidValue(value, "AplicacionRelacionada")
            Me.ReportPropertyChanged("AplicacionRelacionada")
        End Set
    End Property
    Private _AplicacionRelacionada As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property GestionAutomatica() As Global.System.Boolean
        Get
            Return Me._GestionAutomatica
        End Get
        Set(ByVal value As Global.System.Boolean)
            Me.ReportPropertyChanging("GestionAutomatica")
            Me._GestionAutomatica = StructuralObject.SetValidValue(value, "GestionAutomatica")
            Me.ReportPropertyChanged("GestionAutomatica")
        End Set
    End Property
    Private _GestionAutomatica As Global.System.Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property AccionAlFinalizar() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._AccionAlFinalizar
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("AccionAlFinalizar")
            Me._AccionAlFinalizar = StructuralObject.SetValidValue(value, "AccionAlFinalizar")
            Me.ReportPropertyChanged("AccionAlFinalizar")
        End Set
    End Property
    Private _AccionAlFinalizar As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property EstadoAlFinalizar() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._EstadoAlFinalizar
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("EstadoAlFinalizar")
            Me._EstadoAlFinalizar = StructuralObject.SetValidValue(value, "EstadoAlFinalizar")
            Me.ReportPropertyChanged("EstadoAlFinalizar")
        End Set
    End Property
    Private _EstadoAlFinalizar As Global.System.Nullable(Of Global.System.Int32)

#End Region
#Region "Navigation Properties"

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionestramites_Tipostramites", "gestionestramites")> _
    Public Property gestionestramites() As EntityCollection(Of gestionestramites)
        Get
            ' The collection comes from the relationship manager using the model-qualified
            ' relationship name and the target role name; both strings must match the EDM
            ' attribute above or the lookup fails.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_Tipostramites", "gestionestramites")
        End Get
        Set(ByVal value As EntityCollection(Of gestionestramites))
            ' Assigning Nothing is silently ignored and leaves the existing collection in place. A
            ' non-null value is handed to InitializeRelatedCollection, which ties it to this
            ' entity.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionestramites)("BRISATRAModel.FK_gestionestramites_Tipostramites", "gestionestramites", value)
            End If
        End Set
    End Property

#End Region

#Region "Enumerados"

    ''' <summary>
    ''' The values are not contiguous (1, 2, 3 then 10). Casting an arbitrary integer such as 4 to
    ''' this enum still yields a value, just not a named one, so check it with Enum.IsDefined before
    ''' relying on the name.
    ''' </summary>
    Public Enum AccionAlFinalizarEnum
        GENERAR_REGISTRO_SALIDA_AL_SOLICITANTE = 1
        GENERAR_REGISTRO_SALIDA_AL_TECNICO = 2
        GENERAR_REGISTRO_SALIDA_A_OTROS = 3
        GENERAR_COMUNICACIÓN_INTERNA = 10
    End Enum

    ''' <summary>
    ''' Codes run from 1 to 4 with no zero member, so a default-initialized variable of this type
    ''' matches none of the names.
    ''' </summary>
    Public Enum AplicacionGestionesTramitesEnum

        REGISTRO_ENTRADA = 1

        REGISTRO_SALIDA = 2

        COMUNICACION_INTERNA = 3

        GESTION_INTERNA = 4

    End Enum

#End Region

End Class
