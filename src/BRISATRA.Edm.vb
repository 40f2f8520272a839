' Defines five Entity Framework entity classes of the BRISATRAModel model, each inheriting
' EntityObject so that an ObjectContext can track and persist it. Each mapped column lives in a
' private field behind a property whose setter calls ReportPropertyChanging, stores the value
' through StructuralObject.SetValidValue, and then calls ReportPropertyChanged, so the context
' learns of every write. A Shared Create method on each class builds a detached instance with its
' non-nullable columns filled in. Navigation properties reach related entities through the
' RelationshipManager by relationship and role name. A few members have no Edm attribute and exist
' only in memory, either for display text or for screen state. Option Compare Binary makes the
' string equality tests in these classes ordinal.
Option Compare Binary
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Only idFicheroConfiguracion is required; every other column is nullable. IsReference:=True on
''' the data contract makes the DataContract serializer write an object reached twice, or through a
''' cycle, once and then refer back to it instead of duplicating it.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ficherosconfiguracion")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class ficherosconfiguracion
    Inherits EntityObject
    ''' <summary>
    ''' Create a new ficherosconfiguracion object.
    ''' </summary>
    ''' <param name="idFicheroConfiguracion">Initial value of the idFicheroConfiguracion property.</param>
    Public Shared Function Createficherosconfiguracion(ByVal idFicheroConfiguracion As Integer) As ficherosconfiguracion
        ' Only the key is assigned because it is the only non-nullable column. idUsuario, Codigo,
        ' Configuracion, Descripcion and Tipo stay Nothing until assigned, and the new object
        ' belongs to no context until it is added to one.
        Dim ficherosconfiguracion As New ficherosconfiguracion()
        ficherosconfiguracion.idFicheroConfiguracion = idFicheroConfiguracion
        Return ficherosconfiguracion
    End Function
    ''' <summary>
    ''' Entity key. The equality guard in the setter means that assigning the current value raises
    ''' no notifications. The non-key setters below report on every assignment, even when the value
    ''' does not change.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFicheroConfiguracion() As Integer
        Get
            Return _idFicheroConfiguracion
        End Get
        Set(ByVal value As Integer)
            If (_idFicheroConfiguracion <> value) Then
                ' Changing is reported before the field is written and Changed after it, so the
                ' tracker sees the old value at the first notification and the new one at the
                ' second. The pair must stay around the write in this order.
                ReportPropertyChanging("idFicheroConfiguracion")
                _idFicheroConfiguracion = StructuralObject.SetValidValue(value, "idFicheroConfiguracion")
                ReportPropertyChanged("idFicheroConfiguracion")
            End If
        End Set
    End Property
    Private _idFicheroConfiguracion As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable column, so Nothing is a legal value here. There is no equality guard, so
            ' assigning the same value still reports a change.
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            ' The True argument marks the string as nullable for SetValidValue and matches
            ' IsNullable:=True on the attribute. The non-nullable string columns elsewhere in this
            ' file pass False instead.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Configuracion() As Byte()
        Get
            ' The byte array is read through StructuralObject.GetValidValue rather than returned
            ' straight from the field, and it is written through SetValidValue in the setter
            ' below, so both directions go through the framework's helpers for binary values.
            Return StructuralObject.GetValidValue(_Configuracion)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("Configuracion")
            _Configuracion = StructuralObject.SetValidValue(value, True, "Configuracion")
            ReportPropertyChanged("Configuracion")
        End Set
    End Property
    Private _Configuracion As Byte()
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String

End Class

''' <summary>
''' Every mapped column is non-nullable, so the factory takes a value for each one. nombreUsado is
''' the only computed member and is not mapped.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="FicherosWeb")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class FicherosWeb
    Inherits EntityObject
    ''' <summary>
    ''' Create a new FicherosWeb object.
    ''' </summary>
    ''' <param name="idFicheroWeb">Initial value of the idFicheroWeb property.</param>
    ''' <param name="fechaCreacion">Initial value of the FechaCreacion property.</param>
    ''' <param name="nombrefichero">Initial value of the Nombrefichero property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="idColeccion">Initial value of the idColeccion property.</param>
    ''' <param name="codigo">Initial value of the Codigo property.</param>
    ''' <param name="fichero">Initial value of the Fichero property.</param>
    ''' <param name="tipoMime">Initial value of the TipoMime property.</param>
    ''' <param name="orden">Initial value of the Orden property.</param>
    Public Shared Function CreateFicherosWeb(ByVal idFicheroWeb As Integer, ByVal fechaCreacion As Date, ByVal nombrefichero As String, ByVal descripcion As String, ByVal idColeccion As Integer, ByVal codigo As String, ByVal fichero As Byte(), ByVal tipoMime As String, ByVal orden As Integer) As FicherosWeb
        ' Each assignment goes through its property setter. The False nullability flag is
        ' therefore applied to nombrefichero, descripcion, codigo, fichero and tipoMime at
        ' creation time, and each assignment raises its Changing/Changed pair while the object is
        ' still detached.
        Dim ficherosWeb As New FicherosWeb()
        ficherosWeb.idFicheroWeb = idFicheroWeb
        ficherosWeb.FechaCreacion = fechaCreacion
        ficherosWeb.Nombrefichero = nombrefichero
        ficherosWeb.Descripcion = descripcion
        ficherosWeb.idColeccion = idColeccion
        ficherosWeb.Codigo = codigo
        ficherosWeb.Fichero = fichero
        ficherosWeb.TipoMime = tipoMime
        ficherosWeb.Orden = orden
        Return ficherosWeb
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFicheroWeb() As Integer
        Get
            Return _idFicheroWeb
        End Get
        Set(ByVal value As Integer)
            ' Same equality guard as the other key setters, so an unchanged key raises no
            ' notifications.
            If (_idFicheroWeb <> value) Then
                ReportPropertyChanging("idFicheroWeb")
                _idFicheroWeb = StructuralObject.SetValidValue(value, "idFicheroWeb")
                ReportPropertyChanged("idFicheroWeb")
            End If
        End Set
    End Property
    Private _idFicheroWeb As Integer
    ''' <summary>
    ''' Date is a value type, so no nullability flag is passed. An instance whose date is never set
    ''' holds Date.MinValue, not Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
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
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Nombrefichero() As String
        Get
            Return _Nombrefichero
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombrefichero")
            ' False marks this string as non-nullable for SetValidValue and matches
            ' IsNullable:=False on the attribute. The same holds for Descripcion, Codigo and
            ' TipoMime below.
            _Nombrefichero = StructuralObject.SetValidValue(value, False, "Nombrefichero")
            ReportPropertyChanged("Nombrefichero")
        End Set
    End Property
    Private _Nombrefichero As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idColeccion() As Integer
        Get
            Return _idColeccion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idColeccion")
            _idColeccion = StructuralObject.SetValidValue(value, "idColeccion")
            ReportPropertyChanged("idColeccion")
        End Set
    End Property
    Private _idColeccion As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Fichero() As Byte()
        Get
            ' Required binary content. It uses the same GetValidValue/SetValidValue pair as
            ' Configuracion, but passes False on the write because the column is non-nullable.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("Fichero")
            _Fichero = StructuralObject.SetValidValue(value, False, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Byte()
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TipoMime() As String
        Get
            Return _TipoMime
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TipoMime")
            _TipoMime = StructuralObject.SetValidValue(value, False, "TipoMime")
            ReportPropertyChanged("TipoMime")
        End Set
    End Property
    Private _TipoMime As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Orden() As Integer
        Get
            Return _Orden
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Orden")
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Integer

    ''' <summary>
    ''' Text shown for the file: Descripcion when it has text, otherwise Nombrefichero. With
    ''' Descripcion "" and Nombrefichero "plano.pdf" the result is "plano.pdf". With Descripcion
    ''' "Plano" the result is "Plano". The property has no Edm or DataMember attribute, so it is
    ''' neither stored nor part of the data contract.
    ''' </summary>
    Public ReadOnly Property nombreUsado As String
        Get
            ' The initial value is always overwritten by one of the two branches.
            Dim sTexto As String = ""
            ' VB's = operator treats Nothing as equal to "", so a Descripcion of either Nothing or
            ' "" falls back to the file name. A Descripcion of " " is not empty, so that space is
            ' returned as it is.
            If Me.Descripcion = "" Then
                sTexto = Me.Nombrefichero
            Else
                sTexto = Me.Descripcion
            End If
            Return sTexto
        End Get
    End Property
End Class

''' <summary>
''' Two required columns, idFiesta and Fecha, plus an optional Descripcion. The class has no
''' navigation properties.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Fiestas")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class Fiestas
    Inherits EntityObject
    ''' <summary>
    ''' Create a new Fiestas object.
    ''' </summary>
    ''' <param name="idFiesta">Initial value of the idFiesta property.</param>
    ''' <param name="fecha">Initial value of the Fecha property.</param>
    Public Shared Function CreateFiestas(ByVal idFiesta As Integer, ByVal fecha As Date) As Fiestas
        ' Descripcion is nullable, so the factory leaves it Nothing.
        Dim fiestas As New Fiestas()
        fiestas.idFiesta = idFiesta
        fiestas.Fecha = fecha
        Return fiestas
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFiesta() As Integer
        Get
            Return _idFiesta
        End Get
        Set(ByVal value As Integer)
            If (_idFiesta <> value) Then
                ReportPropertyChanging("idFiesta")
                _idFiesta = StructuralObject.SetValidValue(value, "idFiesta")
                ReportPropertyChanged("idFiesta")
            End If
        End Set
    End Property
    Private _idFiesta As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

End Class

''' <summary>
''' Holds the HaFirmado flag together with the scalar ids idColegiado and idFicheroGenerado. The
''' related Colegiados and FicherosColegiados objects are reached through the navigation properties
''' below, not through those scalars.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Firmantes")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class Firmantes
    Inherits EntityObject
    ''' <summary>
    ''' Create a new Firmantes object.
    ''' </summary>
    ''' <param name="idFirmante">Initial value of the idFirmante property.</param>
    ''' <param name="idFicheroGenerado">Initial value of the idFicheroGenerado property.</param>
    ''' <param name="haFirmado">Initial value of the HaFirmado property.</param>
    ''' <param name="idColegiado">Initial value of the idColegiado property.</param>
    Public Shared Function CreateFirmantes(ByVal idFirmante As Integer, ByVal idFicheroGenerado As Integer, ByVal haFirmado As Boolean, ByVal idColegiado As Integer) As Firmantes
        ' HaFirmado is a required argument, so each new row states its flag explicitly. As a
        ' Boolean it cannot be Nothing and would otherwise default to False.
        Dim firmantes As New Firmantes()
        firmantes.idFirmante = idFirmante
        firmantes.idFicheroGenerado = idFicheroGenerado
        firmantes.HaFirmado = haFirmado
        firmantes.idColegiado = idColegiado
        Return firmantes
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFirmante() As Integer
        Get
            Return _idFirmante
        End Get
        Set(ByVal value As Integer)
            If (_idFirmante <> value) Then
                ReportPropertyChanging("idFirmante")
                _idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
                ReportPropertyChanged("idFirmante")
            End If
        End Set
    End Property
    Private _idFirmante As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFicheroGenerado() As Integer
        Get
            Return _idFicheroGenerado
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idFicheroGenerado")
            _idFicheroGenerado = StructuralObject.SetValidValue(value, "idFicheroGenerado")
            ReportPropertyChanged("idFicheroGenerado")
        End Set
    End Property
    Private _idFicheroGenerado As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property HaFirmado() As Boolean
        Get
            Return _HaFirmado
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("HaFirmado")
            _HaFirmado = StructuralObject.SetValidValue(value, "HaFirmado")
            ReportPropertyChanged("HaFirmado")
        End Set
    End Property
    Private _HaFirmado As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idColegiado() As Integer
        Get
            Return _idColegiado
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Integer

#Region "Navigation Properties"

    ''' <summary>
    ''' Returns the Value of the EntityReference for the role Colegiados in FK_Firmantes_Colegiados.
    ''' The Value is Nothing while no related row is loaded or attached. XmlIgnore and SoapIgnore
    ''' keep the XML and SOAP serializers from following the link, while DataMember keeps it in the
    ''' data contract, where IsReference:=True handles the cycle back to this object.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Firmantes_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Firmantes_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            ' The setter writes through the same EntityReference, so assigning here changes the
            ' relationship the context tracks. The relationship and role strings are looked up in
            ' the model as written and must match it exactly, identically in the getter and the
            ' setter.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Firmantes_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference itself, for example to call Load on it, rather than the related
    ''' object. Browsable(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_Firmantes_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As EntityReference(Of Colegiados))
            ' Nothing is ignored, so assigning Nothing never clears the relationship. A
            ' non-Nothing reference is handed to InitializeRelatedReference, which is the path
            ' taken when a deserializer restores this DataMember.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_Firmantes_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The relationship is named FK_Firmantes_FicherosGenerados but the role is FicherosColegiados.
    ''' Both strings must match the model exactly; renaming either one here without changing the
    ''' model would make the lookup fail.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Firmantes_FicherosGenerados", "FicherosColegiados")> _
    Public Property FicherosColegiados() As FicherosColegiados
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_Firmantes_FicherosGenerados", "FicherosColegiados").Value
        End Get
        Set(ByVal value As FicherosColegiados)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_Firmantes_FicherosGenerados", "FicherosColegiados").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property FicherosColegiadosReference() As EntityReference(Of FicherosColegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_Firmantes_FicherosGenerados", "FicherosColegiados")
        End Get
        Set(ByVal value As EntityReference(Of FicherosColegiados))
            If (Not (value) Is Nothing) Then
                ' Only a non-Nothing reference is passed on, the same guard as in
                ' ColegiadosReference.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FicherosColegiados)("BRISATRAModel.FK_Firmantes_FicherosGenerados", "FicherosColegiados", value)
            End If
        End Set
    End Property

#End Region

End Class

''' <summary>
''' The required columns are Cargo, LocalizacionFirma, ContactoFirma, idPersona and Orden;
''' idCuentaCorreo and FechaBaja are optional. Besides the mapped columns, the class carries display
''' text built from the related Personas and Cargo, two unmapped TMP properties and a nullable view
''' of idPersona. Its navigation properties lead to one cuentascorreo, one Personas and three
''' collections.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="FirmantesRegistro")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class FirmantesRegistro
    Inherits EntityObject
    ''' <summary>
    ''' Create a new FirmantesRegistro object.
    ''' </summary>
    ''' <param name="idFirmante">Initial value of the idFirmante property.</param>
    ''' <param name="cargo">Initial value of the Cargo property.</param>
    ''' <param name="localizacionFirma">Initial value of the LocalizacionFirma property.</param>
    ''' <param name="contactoFirma">Initial value of the ContactoFirma property.</param>
    ''' <param name="idPersona">Initial value of the idPersona property.</param>
    ''' <param name="orden">Initial value of the Orden property.</param>
    Public Shared Function CreateFirmantesRegistro(ByVal idFirmante As Integer, ByVal cargo As String, ByVal localizacionFirma As String, ByVal contactoFirma As String, ByVal idPersona As Integer, ByVal orden As Integer) As FirmantesRegistro
        ' idCuentaCorreo and FechaBaja are left Nothing. No navigation property is set, so
        ' Personas stays Nothing until a row is related, and ApellidosNombre depends on that row.
        Dim firmantesRegistro As New FirmantesRegistro()
        firmantesRegistro.idFirmante = idFirmante
        firmantesRegistro.Cargo = cargo
        firmantesRegistro.LocalizacionFirma = localizacionFirma
        firmantesRegistro.ContactoFirma = contactoFirma
        firmantesRegistro.idPersona = idPersona
        firmantesRegistro.Orden = orden
        Return firmantesRegistro
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFirmante() As Integer
        Get
            Return _idFirmante
        End Get
        Set(ByVal value As Integer)
            If (_idFirmante <> value) Then
                ReportPropertyChanging("idFirmante")
                _idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
                ReportPropertyChanged("idFirmante")
            End If
        End Set
    End Property
    Private _idFirmante As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Cargo() As String
        Get
            Return _Cargo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Cargo")
            _Cargo = StructuralObject.SetValidValue(value, False, "Cargo")
            ReportPropertyChanged("Cargo")
        End Set
    End Property
    Private _Cargo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property LocalizacionFirma() As String
        Get
            Return _LocalizacionFirma
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("LocalizacionFirma")
            _LocalizacionFirma = StructuralObject.SetValidValue(value, False, "LocalizacionFirma")
            ReportPropertyChanged("LocalizacionFirma")
        End Set
    End Property
    Private _LocalizacionFirma As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ContactoFirma() As String
        Get
            Return _ContactoFirma
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ContactoFirma")
            _ContactoFirma = StructuralObject.SetValidValue(value, False, "ContactoFirma")
            ReportPropertyChanged("ContactoFirma")
        End Set
    End Property
    Private _ContactoFirma As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idCuentaCorreo() As Nullable(Of Integer)
        Get
            Return _idCuentaCorreo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable column; assigning Nothing records that no value is set, and the assignment
            ' is reported like any other change.
            ReportPropertyChanging("idCuentaCorreo")
            _idCuentaCorreo = StructuralObject.SetValidValue(value, "idCuentaCorreo")
            ReportPropertyChanged("idCuentaCorreo")
        End Set
    End Property
    Private _idCuentaCorreo As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' A Nullable(Of Date), so unlike the required Date columns an unset value is Nothing
            ' rather than Date.MinValue. Callers must check HasValue before reading Value.
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idPersona() As Integer
        Get
            Return _idPersona
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idPersona")
            _idPersona = StructuralObject.SetValidValue(value, "idPersona")
            ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Orden() As Integer
        Get
            Return _Orden
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Orden")
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Integer

    ''' <summary>
    ''' Builds "Apellidos, Nombre" from the related Personas row, so Personas must be loaded or
    ''' attached before this property is read. With Apellidos "A1" and Nombre "N1" it returns "A1,
    ''' N1". It has no Edm or DataMember attribute and is never stored.
    ''' </summary>
    ReadOnly Property ApellidosNombre As String
        Get
            ' The & operator turns a Nothing Apellidos or Nombre into an empty string. With Nombre
            ' "N1" and Apellidos Nothing, for example, the result is ", N1".
            Return Personas.Apellidos & ", " & Personas.Nombre
        End Get
    End Property

    ReadOnly Property NombreYCargo As String
        Get
            ' Appends the Cargo in parentheses, for example "A1, N1 (C1)". Because it calls
            ' ApellidosNombre, it has the same need for a loaded Personas row.
            Return ApellidosNombre & " (" & Cargo & ")"
        End Get
    End Property

    ''' <summary>
    ''' Unmapped, in-memory value. It has no Edm attribute, so it is never stored, and no DataMember
    ''' attribute, so the DataContract serializer skips it. Its auto-implemented setter raises no
    ''' change notifications.
    ''' </summary>
    Public Property FechaValidacionTMP As Date?

    ''' <summary>
    ''' Also unmapped and untracked. The initializer makes it start as False for each new instance.
    ''' </summary>
    Public Property SeleccionadoTMP As Boolean = False

    ''' <summary>
    ''' Nullable view of the required idPersona, kept as a wrapper rather than a separate field, so
    ''' it always reflects the mapped column.
    ''' </summary>
    Public Property idPersona_Nulable As Integer?
        Get
            ' Always returns a value, never Nothing. An idPersona that was never assigned reads
            ' back as 0.
            Return New Integer?(Me.idPersona)
        End Get
        Set(value As Integer?)
            ' A value is written through the idPersona setter, so the change is reported to the
            ' tracker. Setting 12 when idPersona is 7 makes it 12, while setting Nothing leaves it
            ' at 7.
            If (value.HasValue) Then
                Me.idPersona = value.Value
            End If
        End Set
    End Property

#Region "Navigation Properties"

    ''' <summary>
    ''' Optional link to a cuentascorreo row through FK_FirmantesRegistro_cuentascorreo. Its Value
    ''' is Nothing when no row is related or the related row has not been loaded.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FirmantesRegistro_cuentascorreo", "cuentascorreo")> _
    Public Property cuentascorreo() As cuentascorreo
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("BRISATRAModel.FK_FirmantesRegistro_cuentascorreo", "cuentascorreo").Value
        End Get
        Set(ByVal value As cuentascorreo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("BRISATRAModel.FK_FirmantesRegistro_cuentascorreo", "cuentascorreo").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property cuentascorreoReference() As EntityReference(Of cuentascorreo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("BRISATRAModel.FK_FirmantesRegistro_cuentascorreo", "cuentascorreo")
        End Get
        Set(ByVal value As EntityReference(Of cuentascorreo))
            ' Only a non-Nothing reference reaches InitializeRelatedReference, so assigning
            ' Nothing leaves the current reference in place.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("BRISATRAModel.FK_FirmantesRegistro_cuentascorreo", "cuentascorreo", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The related Personas row whose Apellidos and Nombre feed ApellidosNombre and NombreYCargo.
    ''' The getter returns Nothing until the row is loaded or attached.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FirmantesRegistro_Personas", "Personas")> _
    Public Property Personas() As Personas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_FirmantesRegistro_Personas", "Personas").Value
        End Get
        Set(ByVal value As Personas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_FirmantesRegistro_Personas", "Personas").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_FirmantesRegistro_Personas", "Personas")
        End Get
        Set(ByVal value As EntityReference(Of Personas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_FirmantesRegistro_Personas", "Personas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns the EntityCollection for the many side of FK_TiposRegistroSalida_FirmantesRegistro.
    ''' Adding items to or removing them from the returned collection changes the relationships
    ''' tracked for this entity.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposRegistroSalida_FirmantesRegistro", "TiposRegistroSalida")> _
    Public Property TiposRegistroSalida() As EntityCollection(Of TiposRegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_FirmantesRegistro", "TiposRegistroSalida")
        End Get
        Set(ByVal value As EntityCollection(Of TiposRegistroSalida))
            ' Only a non-Nothing collection is passed to InitializeRelatedCollection. Assigning
            ' Nothing leaves the current collection untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_FirmantesRegistro", "TiposRegistroSalida", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Collection side of FK_ValidadoresRegistroSalida_FirmantesRegistro. It follows the same
    ''' getter and Nothing-guarded setter pattern as TiposRegistroSalida, with its own relationship
    ''' and role strings.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ValidadoresRegistroSalida_FirmantesRegistro", "ValidadoresRegistroSalida")> _
    Public Property ValidadoresRegistroSalida() As EntityCollection(Of ValidadoresRegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ValidadoresRegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_FirmantesRegistro", "ValidadoresRegistroSalida")
        End Get
        Set(ByVal value As EntityCollection(Of ValidadoresRegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ValidadoresRegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_FirmantesRegistro", "ValidadoresRegistroSalida", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Collection side of FK_ValidadoresTiposRegistroSalida_FirmantesRegistro. The relationship
    ''' name and the role name must both match the model as written, just as for the other two
    ''' collections.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "ValidadoresTiposRegistroSalida")> _
    Public Property ValidadoresTiposRegistroSalida() As EntityCollection(Of ValidadoresTiposRegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ValidadoresTiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "ValidadoresTiposRegistroSalida")
        End Get
        Set(ByVal value As EntityCollection(Of ValidadoresTiposRegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ValidadoresTiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "ValidadoresTiposRegistroSalida", value)
            End If
        End Set
    End Property

#End Region

End Class
