' Represents a servicioscoas entity: a row holding an integer request type, a request timestamp,
' several optional dates and strings, and optional links to other entities. Scalar setters notify
' the change tracker around each write. Navigation properties reach Colegiados, Entidades and
' Ficheros as single references and RegistroEntrada as a collection, all through the relationship
' manager. DescripcionTipo turns the stored integer into readable text. GeneraServicioPagoTramite
' is the path in this class that creates and saves a row: it opens its own context, fills in a
' type-500 request with encoded parameters and commits it at once.
Imports tsWPF
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="servicioscoas")>
<DataContractAttribute(IsReference:=True)>
Public Class servicioscoas
    Inherits EntityObject

    Private _idServicio As Integer
    Private _idFicheroDatos As Nullable(Of Integer)
    Private _idColegiado As Nullable(Of Integer)
    Private _idEntidad As Nullable(Of Integer)
    ''' <summary>
    ''' Stored as a plain Integer, so any number round-trips from the database; TipoServicioEnum
    ''' names the values this code knows, and DescripcionTipo is how those values are shown.
    ''' </summary>
    Private _Tipo As Integer
    Private _FechaPeticion As DateTime
    Private _FechaProcesado As Nullable(Of DateTime)
    Private _FechaErrorProcesado As Nullable(Of DateTime)
    Private _ErrorProcesado As String
    Private _FechaProximoIntentoProcesado As Nullable(Of DateTime)
    Private _Email As String
    Private _idAplicacionRelacionada As Nullable(Of Integer)
    ''' <summary>
    ''' Free-form text; GeneraServicioPagoTramite packs key:value pairs into it, separated by '|'.
    ''' </summary>
    Private _OtrosParametros As String

    ''' <summary>
    ''' Fills the three members the model marks non-nullable; everything else starts as Nothing.
    ''' </summary>
    Public Shared Function Createservicioscoas(idServicio As Integer, tipo As Integer, fechaPeticion As DateTime) As servicioscoas
        Dim nuevo As New servicioscoas
        nuevo.idServicio = idServicio
        nuevo.Tipo = tipo
        nuevo.FechaPeticion = fechaPeticion
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idServicio() As Integer
        Get
            Return _idServicio
        End Get
        Set(value As Integer)
            ' Only a differing value reaches change reporting, so reassigning the current key is
            ' harmless.
            If _idServicio <> value Then
                ReportPropertyChanging("idServicio")
                _idServicio = StructuralObject.SetValidValue(value, "idServicio")
                ReportPropertyChanged("idServicio")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroDatos() As Nullable(Of Integer)
        Get
            Return _idFicheroDatos
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroDatos")
            _idFicheroDatos = StructuralObject.SetValidValue(value, "idFicheroDatos")
            ReportPropertyChanged("idFicheroDatos")
        End Set
    End Property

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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Nullable(Of Integer)
        Get
            Return _idEntidad
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ' Unlike the key setter there is no equality guard, so writing the same Tipo still
            ' raises both notifications.
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaPeticion() As DateTime
        Get
            Return _FechaPeticion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaPeticion")
            ' SetValidValue does not check the date itself, so both creation paths in this class
            ' assign one explicitly.
            _FechaPeticion = StructuralObject.SetValidValue(value, "FechaPeticion")
            ReportPropertyChanged("FechaPeticion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaProcesado() As Nullable(Of DateTime)
        Get
            Return _FechaProcesado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaProcesado")
            _FechaProcesado = StructuralObject.SetValidValue(value, "FechaProcesado")
            ReportPropertyChanged("FechaProcesado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaErrorProcesado() As Nullable(Of DateTime)
        Get
            Return _FechaErrorProcesado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaErrorProcesado")
            _FechaErrorProcesado = StructuralObject.SetValidValue(value, "FechaErrorProcesado")
            ReportPropertyChanged("FechaErrorProcesado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ErrorProcesado() As String
        Get
            Return _ErrorProcesado
        End Get
        Set(value As String)
            ReportPropertyChanging("ErrorProcesado")
            _ErrorProcesado = StructuralObject.SetValidValue(value, True, "ErrorProcesado")
            ReportPropertyChanged("ErrorProcesado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaProximoIntentoProcesado() As Nullable(Of DateTime)
        Get
            Return _FechaProximoIntentoProcesado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaProximoIntentoProcesado")
            _FechaProximoIntentoProcesado = StructuralObject.SetValidValue(value, "FechaProximoIntentoProcesado")
            ReportPropertyChanged("FechaProximoIntentoProcesado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(value As String)
            ReportPropertyChanging("Email")
            ' Email is kept as given: neither format nor length is checked here, and Nothing is
            ' allowed.
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacionRelacionada() As Nullable(Of Integer)
        Get
            Return _idAplicacionRelacionada
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAplicacionRelacionada")
            _idAplicacionRelacionada = StructuralObject.SetValidValue(value, "idAplicacionRelacionada")
            ReportPropertyChanged("idAplicacionRelacionada")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OtrosParametros() As String
        Get
            Return _OtrosParametros
        End Get
        Set(value As String)
            ReportPropertyChanging("OtrosParametros")
            _OtrosParametros = StructuralObject.SetValidValue(value, True, "OtrosParametros")
            ReportPropertyChanged("OtrosParametros")
        End Set
    End Property

    ''' <summary>
    ''' Single-valued navigation to Colegiados; like the others, it is left out of XML and SOAP
    ''' serialization but kept in data-contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_servicioscoas_Colegiados", "Colegiados")>
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_servicioscoas_Colegiados", "Colegiados").Value
        End Get
        Set(value As Colegiados)
            ' Assigning an entity relates the two objects through FK_servicioscoas_Colegiados;
            ' assigning Nothing removes that relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_servicioscoas_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ColegiadosReference() As EntityReference(Of Colegiados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_servicioscoas_Colegiados", "Colegiados")
        End Get
        Set(value As EntityReference(Of Colegiados))
            ' Nothing is ignored, so this setter cannot clear the reference; assigning Colegiados
            ' = Nothing does that.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_servicioscoas_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_servicioscoas_Entidades", "Entidades")>
    Public Property Entidades() As Entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_servicioscoas_Entidades", "Entidades").Value
        End Get
        Set(value As Entidades)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_servicioscoas_Entidades", "Entidades").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property EntidadesReference() As EntityReference(Of Entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Entidades)("BRISATRAModel.FK_servicioscoas_Entidades", "Entidades")
        End Get
        Set(value As EntityReference(Of Entidades))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Entidades)("BRISATRAModel.FK_servicioscoas_Entidades", "Entidades", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_servicioscoas_Ficheros", "Ficheros")>
    Public Property Ficheros() As Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_servicioscoas_Ficheros", "Ficheros").Value
        End Get
        Set(value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_servicioscoas_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_servicioscoas_Ficheros", "Ficheros")
        End Get
        Set(value As EntityReference(Of Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_servicioscoas_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_servicioscoas", "RegistroEntrada")>
    Public Property RegistroEntrada() As EntityCollection(Of RegistroEntrada)
        Get
            ' The same related end is returned on each call for this object, so Add and Remove on
            ' it change the relationships the context tracks.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_servicioscoas", "RegistroEntrada")
        End Get
        Set(value As EntityCollection(Of RegistroEntrada))
            ' As with the reference setters, Nothing is ignored and an existing collection is
            ' attached with InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_servicioscoas", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The integer values are what Tipo stores, so renumbering a member changes the meaning of
    ''' existing rows, and renaming one changes DescripcionTipo's text; the numbers are grouped in
    ''' ranges (0-3, 99, the 200s, the 300s, 400, 500) with gaps between them.
    ''' </summary>
    Public Enum TipoServicioEnum
        SOLICITUD_CERTIFICADO_HABILITACION = 0
        SOLICITUD_CERTIFICADO_AUTORÍA_TRABAJOS = 1
        SOLICITUD_DECLARACIÓN_RESPONSABLE = 2
        SOLICITUD_BONIFICACION_SLP = 3

        SOLICITUD_OTROS_CERTIFICADOS = 99
        SOLICITUD_INSCRIPCION_LISTADO_PERITOS_JUDICIALES = 200
        SOLICITUD_INSCRIPCION_LISTADO_PERITOS_TASADORES = 201
        SOLICITUD_INSCRIPCION_LISTADO_PERITOS_TERCEROS = 202
        CONSENTIMIENTO_CESION_DATOS_ASAMBLEA = 300
        DENEGACION_CONSENTIMIENTO_CESION_DATOS_ASAMBLEA = 301

        CAMBIO_DATOS_DOMICILIO = 400
        GENERACION_FACTURA_Y_REGISTRO_DE_CPP = 500
    End Enum
    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Worked example: Tipo 500 converts to GENERACION_FACTURA_Y_REGISTRO_DE_CPP and comes
            ' back as "GENERACION FACTURA Y REGISTRO DE CPP"; a number with no member, such as 4,
            ' has no name, so ToString yields "4".
            Dim aux As TipoServicioEnum
            aux = Tipo
            ' Only underscores are replaced; accented letters in names such as
            ' SOLICITUD_CERTIFICADO_AUTORÍA_TRABAJOS pass through unchanged.
            Return aux.ToString.Replace("_", " ")
        End Get
    End Property
    ''' <summary>
    ''' Inserts a request for a procedure in one short-lived context: no colegiado and no file, Tipo
    ''' 500, the procedure id in idAplicacionRelacionada and the payment details in OtrosParametros.
    ''' </summary>
    Public Shared Sub GeneraServicioPagoTramite(idTramite As Integer, TipoPago As Integer, FechaPago As Date)
        ' The Using block disposes the context after SaveChanges, and also when creation or saving
        ' throws; in that case the exception reaches the caller.
        Using bd As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
        Dim sl As New servicioscoas
        ' The object is added before its properties are filled; because it is in the Added state,
        ' SaveChanges inserts whatever values it holds when it runs, so the order of the
        ' assignments below does not matter.
        bd.servicioscoas.AddObject(sl)
        sl.idColegiado = Nothing
        sl.Ficheros = Nothing
        ' Now is local machine time, not UTC.
        sl.FechaPeticion = Now
        sl.Tipo = servicioscoas.TipoServicioEnum.GENERACION_FACTURA_Y_REGISTRO_DE_CPP
        sl.idAplicacionRelacionada = idTramite
        ' Encodes the payment as "TP:<type>|FP:<date>", with the date as eight digits in
        ' year-month-day order; a TipoPago of 2 gives "TP:2|FP:" followed by those digits.
        sl.OtrosParametros = "TP:" & TipoPago.ToString & "|FP:" & FechaPago.ToString("yyyyMMdd")
        ' One row is inserted per call; calling twice with the same idTramite creates two
        ' requests, as nothing here checks for an existing one.
        bd.SaveChanges()
        End Using
    End Sub

End Class
