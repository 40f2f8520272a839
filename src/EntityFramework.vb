' Maps four entity types of the BRISATRAModel model (documentosadjuntos, documentosconsultas,
' duplicidades and ejercicioscontables) onto Entity Framework EntityObject classes that an object
' context can track, load and save. Every scalar setter runs the same sequence: a partial Changing
' hook, ReportPropertyChanging, a check through StructuralObject.SetValidValue, the field write,
' ReportPropertyChanged, then a partial Changed hook. This order lets the change tracker record
' the original value before it is replaced. Navigation properties keep no fields of their own;
' each call looks up the related entity or collection in the RelationshipManager by relationship
' and role name strings. Shared Create functions fill the non-nullable properties, and
' ejercicioscontables adds read-only properties computed from its dates and its asientos.
Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="documentosadjuntos"), Global.System.Serializable(), DataContractAttribute(IsReference:=True)>
Partial Public Class documentosadjuntos
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Crear un nuevo objeto documentosadjuntos.
    ''' </summary>
    ''' <param name="idDocumentoAdjunto">Valor inicial de la propiedad idDocumentoAdjunto.</param>
    ''' <param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    ''' <param name="referencia">Valor inicial de la propiedad Referencia.</param>
    ''' <param name="rutaFichero">Valor inicial de la propiedad RutaFichero.</param>
    ''' <param name="aplicacion">Valor inicial de la propiedad Aplicacion.</param>
    ''' <param name="idAplicacion">Valor inicial de la propiedad idAplicacion.</param>
    ''' <param name="codigo">Valor inicial de la propiedad Codigo.</param>
    Public Shared Function Createdocumentosadjuntos(ByVal idDocumentoAdjunto As Integer, ByVal descripcion As String, ByVal referencia As String, ByVal rutaFichero As String, ByVal aplicacion As Integer, ByVal idAplicacion As Integer, ByVal codigo As Integer) As documentosadjuntos
        ' Builds a new object and assigns each non-nullable property through its public setter, so
        ' the checks and notifications are the same as for any later change. idUsuario,
        ' FechaCreacion and idFichero are not parameters and stay Nothing. Passing Nothing for
        ' descripcion, referencia or rutaFichero makes the matching setter throw, because those
        ' string properties reject null.
        Dim documentosadjuntos As New documentosadjuntos()
        ' The key setter skips its body when the value equals the current field, so passing 0, the
        ' field's default, changes nothing and raises no notifications.
        documentosadjuntos.idDocumentoAdjunto = idDocumentoAdjunto
        documentosadjuntos.Descripcion = descripcion
        documentosadjuntos.Referencia = referencia
        documentosadjuntos.RutaFichero = rutaFichero
        ' Aplicacion and idAplicacion are taken as plain Integers with no check that they match
        ' each other or any existing row.
        documentosadjuntos.Aplicacion = aplicacion
        documentosadjuntos.idAplicacion = idAplicacion
        documentosadjuntos.Codigo = codigo
        ' The object is not yet added to or attached to any context, so SaveChanges will not write
        ' it until the caller does one of those.
        Return documentosadjuntos
    End Function

#End Region
#Region "Propiedades primitivas"

    ''' <summary>
    ''' Marked as the entity key, so a tracked object is identified by this value; the setter guards
    ''' against reassigning the same value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDocumentoAdjunto() As Integer
        Get
            Return Me._idDocumentoAdjunto
        End Get
        Set(ByVal value As Integer)
            ' Only a real change runs the notification sequence. Once the entity is tracked the
            ' context refuses changes to key values, so assigning the current key again has to
            ' stay a no-op.
            If (Me._idDocumentoAdjunto <> value) Then
                ' Partial hook that runs before anything changes. An implementation in another
                ' part of the class sees the old field and the incoming value; if there is none,
                ' the call is dropped.
                Me.OnidDocumentoAdjuntoChanging(value)
                ' This call must come before the field is written, because the change tracker
                ' captures the original value here. ReportPropertyChanged without a preceding
                ' ReportPropertyChanging fails.
                Me.ReportPropertyChanging("idDocumentoAdjunto")
                ' For an Integer this overload returns the value unchanged, so no range check
                ' happens at this point.
                Me._idDocumentoAdjunto = StructuralObject.SetValidValue(value, "idDocumentoAdjunto")
                ' Tells the tracker the new value is in place. On a tracked entity this marks the
                ' property modified, and it raises PropertyChanged for bound listeners.
                Me.ReportPropertyChanged("idDocumentoAdjunto")
                ' Partial hook that runs last, after the field and both notifications, so an
                ' implementation reading the property sees the new value.
                Me.OnidDocumentoAdjuntoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field read by the getter. Writing it directly would skip the change tracker and the
    ''' hooks, so code in this class goes through the property.
    ''' </summary>
    Private _idDocumentoAdjunto As Integer
    Partial Private Sub OnidDocumentoAdjuntoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDocumentoAdjuntoChanged()
    End Sub

    ''' <summary>
    ''' Declared non-nullable in the model. The setter enforces this by passing False as the
    ''' nullability flag to SetValidValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter there is no equality guard, so assigning the same text again
            ' still runs both hooks and both notifications.
            Me.OnDescripcionChanging(value)
            Me.ReportPropertyChanging("Descripcion")
            ' With False as the flag, SetValidValue throws a ConstraintException for Nothing. By
            ' that time the Changing hook and ReportPropertyChanging have already run.
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
            Me.OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    ''' <summary>
    ''' Referencia completa al documento, incluyendo todos los metadatos. Ejemplo: Libro='F3';ContenedorLibro='9';SerieDocu='11';Ejercicio='2010';Fecha='01042010';Documento='Factura1'
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Referencia() As String
        Get
            Return Me._Referencia
        End Get
        Set(ByVal value As String)
            ' The Changing hook receives the value before it is checked, so an implementation can
            ' see Nothing just before the setter throws.
            Me.OnReferenciaChanging(value)
            Me.ReportPropertyChanging("Referencia")
            ' Only null is rejected here. The text is stored as given, with no parsing of the
            ' key='value' pairs and no length check in this class.
            Me._Referencia = StructuralObject.SetValidValue(value, false, "Referencia")
            Me.ReportPropertyChanged("Referencia")
            Me.OnReferenciaChanged()
        End Set
    End Property
    Private _Referencia As String
    Partial Private Sub OnReferenciaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnReferenciaChanged()
    End Sub

    ''' <summary>
    ''' Ruta del fichero del documento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property RutaFichero() As String
        Get
            Return Me._RutaFichero
        End Get
        Set(ByVal value As String)
            Me.OnRutaFicheroChanging(value)
            Me.ReportPropertyChanging("RutaFichero")
            ' The path is stored as text without any check that it exists or is well formed; only
            ' Nothing is refused.
            Me._RutaFichero = StructuralObject.SetValidValue(value, false, "RutaFichero")
            Me.ReportPropertyChanged("RutaFichero")
            Me.OnRutaFicheroChanged()
        End Set
    End Property
    Private _RutaFichero As String
    Partial Private Sub OnRutaFicheroChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnRutaFicheroChanged()
    End Sub

    ''' <summary>
    ''' La aplicación que ha generado el documento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Aplicacion() As Integer
        Get
            Return Me._Aplicacion
        End Get
        Set(ByVal value As Integer)
            Me.OnAplicacionChanging(value)
            Me.ReportPropertyChanging("Aplicacion")
            ' Any Integer is accepted, so an application code that this class does not know is
            ' stored as it is.
            Me._Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            Me.ReportPropertyChanged("Aplicacion")
            Me.OnAplicacionChanged()
        End Set
    End Property
    Private _Aplicacion As Integer
    Partial Private Sub OnAplicacionChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnAplicacionChanged()
    End Sub

    ''' <summary>
    ''' El identificador de la entidad que ha generado al documento.   - Aplicacion=1 (Trabajos).idAplicacion=F46.idTrabajo   - Aplicacion=2 (Asientos). idAplicacion=F61.idAsiento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idAplicacion() As Integer
        Get
            Return Me._idAplicacion
        End Get
        Set(ByVal value As Integer)
            Me.OnidAplicacionChanging(value)
            Me.ReportPropertyChanging("idAplicacion")
            ' No navigation property in this class resolves idAplicacion, so nothing here ties it
            ' to the row it names; the setter stores whatever Integer it is given.
            Me._idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            Me.ReportPropertyChanged("idAplicacion")
            Me.OnidAplicacionChanged()
        End Set
    End Property
    Private _idAplicacion As Integer
    Partial Private Sub OnidAplicacionChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidAplicacionChanged()
    End Sub

    ''' <summary>
    ''' Usuario en la aplicación que crea el documento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnidUsuarioChanging(value)
            Me.ReportPropertyChanging("idUsuario")
            ' The Nullable(Of Integer) overload lets Nothing through, which matches
            ' IsNullable:=True on the attribute.
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
            Me.OnidUsuarioChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, because Createdocumentosadjuntos does not set it.
    ''' </summary>
    Private _idUsuario As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidUsuarioChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    ''' <summary>
    ''' Fecha de creación del documento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OnFechaCreacionChanging(value)
            Me.ReportPropertyChanging("FechaCreacion")
            ' No default date is supplied. The property stays Nothing until a caller assigns it,
            ' because the factory leaves it out.
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
            Me.OnFechaCreacionChanged()
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaCreacionChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

    ''' <summary>
    ''' Código cliente/proveedor/banco del documento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codigo() As Integer
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As Integer)
            Me.OnCodigoChanging(value)
            Me.ReportPropertyChanging("Codigo")
            ' Non-nullable Integer, so an object built with New holds 0 until it is assigned; the
            ' factory takes it as a required parameter.
            Me._Codigo = StructuralObject.SetValidValue(value, "Codigo")
            Me.ReportPropertyChanged("Codigo")
            Me.OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As Integer
    Partial Private Sub OnCodigoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    ''' <summary>
    ''' Referencia al fichero, Si idFichero es nulo, se buscará en RutaFichero
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idFichero() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.OnidFicheroChanging(value)
            Me.ReportPropertyChanging("idFichero")
            ' Setting this scalar does not itself read or change the Ficheros navigation property
            ' below; the setter only updates its own field.
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
            Me.OnidFicheroChanged()
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidFicheroChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

#End Region
#Region "Propiedades de navegación"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following this reference.
    ''' DataMember keeps it in DataContract serialization, where IsReference:=True on the class lets
    ''' shared or circular references be written once rather than repeated.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_documentosadjuntos_Ficheros", "Ficheros")> _
    Public Property Ficheros() As Ficheros
        Get
            ' Looks up the single related Ficheros on each call. Value is Nothing when no related
            ' entity is attached to this object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_documentosadjuntos_Ficheros", "Ficheros").Value
        End Get
        Set(ByVal value As Ficheros)
            ' Assigning an entity links it to this object through FK_documentosadjuntos_Ficheros;
            ' assigning Nothing removes the link on this side.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_documentosadjuntos_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the raw reference from property grids. It exposes the EntityReference
    ''' itself, with members such as Load, IsLoaded and EntityKey.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            ' Returns the same reference that the Ficheros property reads through, so calling Load
            ' on it makes Ficheros return the loaded entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_documentosadjuntos_Ficheros", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            ' A Nothing assignment is ignored and the current relationship state is kept. Only a
            ' non-null reference, such as one set during DataContract deserialization, gets
            ' installed.
            If (Not value Is Nothing) Then
                ' InitializeRelatedReference connects the supplied EntityReference to this
                ' entity's relationship manager under the same relationship and role names that
                ' the getter uses.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_documentosadjuntos_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Usuarios
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_documentosadjuntos_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            ' Same lookup as Ficheros but through FK_documentosadjuntos_usuarios; returns Nothing
            ' when no usuarios entity is attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_documentosadjuntos_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' Assigning Nothing clears the usuarios link on this side; assigning an entity sets
            ' it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_documentosadjuntos_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Usuarios
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_documentosadjuntos_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                ' The relationship and role strings must match the getter exactly, or the
                ' installed reference belongs to a different end than the one the usuarios
                ' property reads.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_documentosadjuntos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

#End Region
End Class

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="documentosconsultas"), Global.System.Serializable(), DataContractAttribute(IsReference:=True)>
Partial Public Class documentosconsultas
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Crear un nuevo objeto documentosconsultas.
    ''' </summary>
    ''' <param name="idDocumentoConsulta">Valor inicial de la propiedad idDocumentoConsulta.</param>
    ''' <param name="idDocumento">Valor inicial de la propiedad idDocumento.</param>
    ''' <param name="idConsulta">Valor inicial de la propiedad idConsulta.</param>
    Public Shared Function Createdocumentosconsultas(ByVal idDocumentoConsulta As Integer, ByVal idDocumento As Integer, ByVal idConsulta As Integer) As documentosconsultas
        ' Fills the key and both link ids. The class has no other scalar properties, so apart from
        ' navigation references the result is complete.
        Dim documentosconsultas As New documentosconsultas()
        ' A value of 0 matches the field default, so for that value the key setter skips its body.
        documentosconsultas.idDocumentoConsulta = idDocumentoConsulta
        documentosconsultas.idDocumento = idDocumento
        documentosconsultas.idConsulta = idConsulta
        Return documentosconsultas
    End Function

#End Region
#Region "Propiedades primitivas"

    ''' <summary>
    ''' Identificador del vínculo DocumentoConsulta
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDocumentoConsulta() As Integer
        Get
            Return Me._idDocumentoConsulta
        End Get
        Set(ByVal value As Integer)
            ' Only the key property has this guard. An unchanged key raises nothing, and once the
            ' entity is tracked the context rejects a changed key.
            If (Me._idDocumentoConsulta <> value) Then
                Me.OnidDocumentoConsultaChanging(value)
                Me.ReportPropertyChanging("idDocumentoConsulta")
                Me._idDocumentoConsulta = StructuralObject.SetValidValue(value, "idDocumentoConsulta")
                Me.ReportPropertyChanged("idDocumentoConsulta")
                Me.OnidDocumentoConsultaChanged()
            End If
        End Set
    End Property
    Private _idDocumentoConsulta As Integer
    Partial Private Sub OnidDocumentoConsultaChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDocumentoConsultaChanged()
    End Sub

    ''' <summary>
    ''' Identificador del documento
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Integer)
            Me.OnidDocumentoChanging(value)
            Me.ReportPropertyChanging("idDocumento")
            ' Stored as given. The setter does not check that a Documentos row with this id
            ' exists, and it does not touch the Documentos navigation property.
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
            Me.OnidDocumentoChanged()
        End Set
    End Property
    Private _idDocumento As Integer
    Partial Private Sub OnidDocumentoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDocumentoChanged()
    End Sub

    ''' <summary>
    ''' Identificador de la consulta
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idConsulta() As Integer
        Get
            Return Me._idConsulta
        End Get
        Set(ByVal value As Integer)
            Me.OnidConsultaChanging(value)
            Me.ReportPropertyChanging("idConsulta")
            ' Like idDocumento, this id is not checked against any Consultas row, and setting it
            ' leaves the Consultas navigation property as it was.
            Me._idConsulta = StructuralObject.SetValidValue(value, "idConsulta")
            Me.ReportPropertyChanged("idConsulta")
            Me.OnidConsultaChanged()
        End Set
    End Property
    Private _idConsulta As Integer
    Partial Private Sub OnidConsultaChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidConsultaChanged()
    End Sub

#End Region
#Region "Propiedades de navegación"

    ''' <summary>
    ''' Consultas a un expediente
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_documentosconsultas_Consultas", "Consultas")> _
    Public Property Consultas() As Consultas
        Get
            ' Each call looks the reference up again through FK_documentosconsultas_Consultas
            ' rather than caching it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Consultas)("BRISATRAModel.FK_documentosconsultas_Consultas", "Consultas").Value
        End Get
        Set(ByVal value As Consultas)
            ' Setting Nothing removes the link to the Consultas entity on this side; setting an
            ' entity replaces the current one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Consultas)("BRISATRAModel.FK_documentosconsultas_Consultas", "Consultas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Consultas a un expediente
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property ConsultasReference() As EntityReference(Of Consultas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Consultas)("BRISATRAModel.FK_documentosconsultas_Consultas", "Consultas")
        End Get
        Set(ByVal value As EntityReference(Of Consultas))
            ' A Nothing reference is ignored, so a serializer that leaves this member empty cannot
            ' wipe the existing link.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Consultas)("BRISATRAModel.FK_documentosconsultas_Consultas", "Consultas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Documentos existentes
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_documentosconsultas_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            ' Resolved through its own relationship name, FK_documentosconsultas_Documentos,
            ' independently of the Consultas lookup above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_documentosconsultas_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_documentosconsultas_Documentos", "Documentos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Documentos existentes
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_documentosconsultas_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            ' Same rule as ConsultasReference: only a non-null EntityReference is installed.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_documentosconsultas_Documentos", "Documentos", value)
            End If
        End Set
    End Property

#End Region
End Class

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="duplicidades"), Global.System.Serializable(), DataContractAttribute(IsReference:=True)>
Partial Public Class duplicidades
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Crear un nuevo objeto duplicidades.
    ''' </summary>
    ''' <param name="idDuplicidad">Valor inicial de la propiedad idDuplicidad.</param>
    ''' <param name="idTrabajo">Valor inicial de la propiedad idTrabajo.</param>
    ''' <param name="idTrabajoDuplicado">Valor inicial de la propiedad idTrabajoDuplicado.</param>
    ''' <param name="modoDeteccion">Valor inicial de la propiedad ModoDeteccion.</param>
    ''' <param name="estado">Valor inicial de la propiedad Estado.</param>
    ''' <param name="fechaDeteccion">Valor inicial de la propiedad FechaDeteccion.</param>
    Public Shared Function Createduplicidades(ByVal idDuplicidad As Integer, ByVal idTrabajo As Integer, ByVal idTrabajoDuplicado As Integer, ByVal modoDeteccion As Integer, ByVal estado As Integer, ByVal fechaDeteccion As Date) As duplicidades
        ' Creates a duplicidades from the two work ids, the detection mode, the status and the
        ' detection date. FechaComprobacion, FechaLimiteRespuesta and FechaParalizacion are left
        ' Nothing. Nothing checks that idTrabajo and idTrabajoDuplicado differ, so a record that
        ' points a work at itself is accepted.
        Dim duplicidades As New duplicidades()
        duplicidades.idDuplicidad = idDuplicidad
        duplicidades.idTrabajo = idTrabajo
        duplicidades.idTrabajoDuplicado = idTrabajoDuplicado
        duplicidades.ModoDeteccion = modoDeteccion
        duplicidades.Estado = estado
        ' FechaDeteccion is a non-nullable Date. A Nothing argument in Visual Basic becomes the
        ' default Date value, which the setter stores unchanged.
        duplicidades.FechaDeteccion = fechaDeteccion
        Return duplicidades
    End Function

#End Region
#Region "Propiedades primitivas"

    ''' <summary>
    ''' Identificador único
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDuplicidad() As Integer
        Get
            Return Me._idDuplicidad
        End Get
        Set(ByVal value As Integer)
            ' As with the other keys, reassigning the current value does nothing, and a tracked
            ' entity rejects a changed key.
            If (Me._idDuplicidad <> value) Then
                Me.OnidDuplicidadChanging(value)
                Me.ReportPropertyChanging("idDuplicidad")
                Me._idDuplicidad = StructuralObject.SetValidValue(value, "idDuplicidad")
                Me.ReportPropertyChanged("idDuplicidad")
                Me.OnidDuplicidadChanged()
            End If
        End Set
    End Property
    Private _idDuplicidad As Integer
    Partial Private Sub OnidDuplicidadChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDuplicidadChanged()
    End Sub

    ''' <summary>
    ''' Identificador del trabajo origen
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idTrabajo() As Integer
        Get
            Return Me._idTrabajo
        End Get
        Set(ByVal value As Integer)
            Me.OnidTrabajoChanging(value)
            Me.ReportPropertyChanging("idTrabajo")
            ' Plain Integer with no link to the Trabajos navigation properties inside this class;
            ' those two properties are resolved only by their relationship strings.
            Me._idTrabajo = StructuralObject.SetValidValue(value, "idTrabajo")
            Me.ReportPropertyChanged("idTrabajo")
            Me.OnidTrabajoChanged()
        End Set
    End Property
    Private _idTrabajo As Integer
    Partial Private Sub OnidTrabajoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidTrabajoChanged()
    End Sub

    ''' <summary>
    ''' Identificador del trabajo duplicado
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idTrabajoDuplicado() As Integer
        Get
            Return Me._idTrabajoDuplicado
        End Get
        Set(ByVal value As Integer)
            Me.OnidTrabajoDuplicadoChanging(value)
            Me.ReportPropertyChanging("idTrabajoDuplicado")
            ' Stored independently of idTrabajo; the setter does not compare the two ids.
            Me._idTrabajoDuplicado = StructuralObject.SetValidValue(value, "idTrabajoDuplicado")
            Me.ReportPropertyChanged("idTrabajoDuplicado")
            Me.OnidTrabajoDuplicadoChanged()
        End Set
    End Property
    Private _idTrabajoDuplicado As Integer
    Partial Private Sub OnidTrabajoDuplicadoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidTrabajoDuplicadoChanged()
    End Sub

    ''' <summary>
    ''' Sistema empleado en la detección de duplicados 0=Manual, 1=Importe y Referencia, 2=Importe, 3=Referencia
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ModoDeteccion() As Integer
        Get
            Return Me._ModoDeteccion
        End Get
        Set(ByVal value As Integer)
            Me.OnModoDeteccionChanging(value)
            Me.ReportPropertyChanging("ModoDeteccion")
            ' Any Integer is stored. The detection codes listed above are not checked, so an
            ' out-of-range mode is kept.
            Me._ModoDeteccion = StructuralObject.SetValidValue(value, "ModoDeteccion")
            Me.ReportPropertyChanged("ModoDeteccion")
            Me.OnModoDeteccionChanged()
        End Set
    End Property
    Private _ModoDeteccion As Integer
    Partial Private Sub OnModoDeteccionChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnModoDeteccionChanged()
    End Sub

    ''' <summary>
    ''' Estado de la duplicidad  0-Duplicidad  Generada,  1-Duplicidad con Excepción concedida,  2-Duplicidad resuelta,
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Estado() As Integer
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As Integer)
            Me.OnEstadoChanging(value)
            Me.ReportPropertyChanging("Estado")
            ' Nothing in this setter limits Estado to the listed states or checks the order of
            ' moves between them.
            Me._Estado = StructuralObject.SetValidValue(value, "Estado")
            Me.ReportPropertyChanged("Estado")
            Me.OnEstadoChanged()
        End Set
    End Property
    Private _Estado As Integer
    Partial Private Sub OnEstadoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnEstadoChanged()
    End Sub

    ''' <summary>
    ''' Fecha en la que se genera la duplicidad
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaDeteccion() As Date
        Get
            Return Me._FechaDeteccion
        End Get
        Set(ByVal value As Date)
            Me.OnFechaDeteccionChanging(value)
            Me.ReportPropertyChanging("FechaDeteccion")
            ' Date is a value type, so SetValidValue has nothing to reject and returns the value.
            Me._FechaDeteccion = StructuralObject.SetValidValue(value, "FechaDeteccion")
            Me.ReportPropertyChanged("FechaDeteccion")
            Me.OnFechaDeteccionChanged()
        End Set
    End Property
    Private _FechaDeteccion As Date
    Partial Private Sub OnFechaDeteccionChanging(ByVal value As Date)
    End Sub
    Partial Private Sub OnFechaDeteccionChanged()
    End Sub

    ''' <summary>
    ''' Fecha en la que se comprueba la duplicidad
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaComprobacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaComprobacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OnFechaComprobacionChanging(value)
            Me.ReportPropertyChanging("FechaComprobacion")
            ' Nothing means the check date has not been set. It can be assigned or cleared without
            ' regard to Estado.
            Me._FechaComprobacion = StructuralObject.SetValidValue(value, "FechaComprobacion")
            Me.ReportPropertyChanged("FechaComprobacion")
            Me.OnFechaComprobacionChanged()
        End Set
    End Property
    Private _FechaComprobacion As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaComprobacionChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaComprobacionChanged()
    End Sub

    ''' <summary>
    ''' Fecha limite de respuesta de la Excepcion COAS
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaLimiteRespuesta() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaLimiteRespuesta
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OnFechaLimiteRespuestaChanging(value)
            Me.ReportPropertyChanging("FechaLimiteRespuesta")
            ' Nullable, like FechaComprobacion; the setter does not compare it with
            ' FechaDeteccion.
            Me._FechaLimiteRespuesta = StructuralObject.SetValidValue(value, "FechaLimiteRespuesta")
            Me.ReportPropertyChanged("FechaLimiteRespuesta")
            Me.OnFechaLimiteRespuestaChanged()
        End Set
    End Property
    Private _FechaLimiteRespuesta As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaLimiteRespuestaChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaLimiteRespuestaChanged()
    End Sub

    ''' <summary>
    ''' Fecha la cual no se procesan certificaciones de pago por parte del Tesoro
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaParalizacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaParalizacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OnFechaParalizacionChanging(value)
            Me.ReportPropertyChanging("FechaParalizacion")
            ' Stored as given, with no ordering check against the other dates of the record.
            Me._FechaParalizacion = StructuralObject.SetValidValue(value, "FechaParalizacion")
            Me.ReportPropertyChanged("FechaParalizacion")
            Me.OnFechaParalizacionChanged()
        End Set
    End Property
    Private _FechaParalizacion As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaParalizacionChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaParalizacionChanged()
    End Sub

#End Region
#Region "Propiedades de navegación"

    ''' <summary>
    ''' Trabajos  origen
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_duplicidades_Trabajos", "Trabajos")> _
    Public Property Trabajos() As Trabajos
        Get
            ' Relationship and role names are plain strings checked against the BRISATRAModel model
            ' at run time, so a mismatch fails when the property is used, not at build.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos", "Trabajos").Value
        End Get
        Set(ByVal value As Trabajos)
            ' Assigning Value sets the origin work for FK_duplicidades_Trabajos; Nothing clears
            ' it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos", "Trabajos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Trabajos  origen
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property TrabajosReference() As EntityReference(Of Trabajos)
        Get
            ' Returns the reference that Trabajos reads through, for Load or IsLoaded checks
            ' before Trabajos is read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos", "Trabajos")
        End Get
        Set(ByVal value As EntityReference(Of Trabajos))
            If (Not value Is Nothing) Then
                ' Ignores Nothing; a non-null reference is installed under
                ' FK_duplicidades_Trabajos with role Trabajos.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Trabajos Duplicados
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_duplicidades_Trabajos1", "Trabajos")> _
    Public Property Trabajos1() As Trabajos
        Get
            ' Uses the same role name as Trabajos but the relationship FK_duplicidades_Trabajos1,
            ' so only the relationship string tells the two properties apart; swapping the strings
            ' would swap what they return.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos1", "Trabajos").Value
        End Get
        Set(ByVal value As Trabajos)
            ' Setting Nothing clears the duplicate-work link without affecting the origin link
            ' held by Trabajos.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos1", "Trabajos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Trabajos Duplicados
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Trabajos1Reference() As EntityReference(Of Trabajos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos1", "Trabajos")
        End Get
        Set(ByVal value As EntityReference(Of Trabajos))
            If (Not value Is Nothing) Then
                ' Must use FK_duplicidades_Trabajos1, matching the getter above, or it would
                ' overwrite the origin reference instead.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Trabajos)("BRISATRAModel.FK_duplicidades_Trabajos1", "Trabajos", value)
            End If
        End Set
    End Property

#End Region
End Class

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ejercicioscontables"), Global.System.Serializable(), DataContractAttribute(IsReference:=True)>
Partial Public Class ejercicioscontables
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Crear un nuevo objeto ejercicioscontables.
    ''' </summary>
    ''' <param name="idEjercicio">Valor inicial de la propiedad idEjercicio.</param>
    ''' <param name="fechaInicio">Valor inicial de la propiedad FechaInicio.</param>
    ''' <param name="fechaFin">Valor inicial de la propiedad FechaFin.</param>
    ''' <param name="fechaApertura">Valor inicial de la propiedad FechaApertura.</param>
    ''' <param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    Public Shared Function Createejercicioscontables(ByVal idEjercicio As Integer, ByVal fechaInicio As Date, ByVal fechaFin As Date, ByVal fechaApertura As Date, ByVal descripcion As String) As ejercicioscontables
        ' Sets the key, the three required dates and Descripcion; FechaCierre and NivelesCuentas
        ' stay Nothing. The dates are stored as given, with no check that FechaInicio comes before
        ' FechaFin.
        Dim ejercicioscontables As New ejercicioscontables()
        ejercicioscontables.idEjercicio = idEjercicio
        ejercicioscontables.FechaInicio = fechaInicio
        ejercicioscontables.FechaFin = fechaFin
        ejercicioscontables.FechaApertura = fechaApertura
        ' A Nothing descripcion throws here, after the other properties have already been
        ' assigned.
        ejercicioscontables.Descripcion = descripcion
        Return ejercicioscontables
    End Function

#End Region
#Region "Propiedades primitivas"

    ''' <summary>
    ''' Identificador del ejercicio
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idEjercicio() As Integer
        Get
            Return Me._idEjercicio
        End Get
        Set(ByVal value As Integer)
            ' Reassigning the current key is a no-op; a tracked entity rejects any other change.
            If (Me._idEjercicio <> value) Then
                Me.OnidEjercicioChanging(value)
                Me.ReportPropertyChanging("idEjercicio")
                Me._idEjercicio = StructuralObject.SetValidValue(value, "idEjercicio")
                Me.ReportPropertyChanged("idEjercicio")
                Me.OnidEjercicioChanged()
            End If
        End Set
    End Property
    Private _idEjercicio As Integer
    Partial Private Sub OnidEjercicioChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidEjercicioChanged()
    End Sub

    ''' <summary>
    ''' Fecha de inicio
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaInicio() As Date
        Get
            Return Me._FechaInicio
        End Get
        Set(ByVal value As Date)
            Me.OnFechaInicioChanging(value)
            Me.ReportPropertyChanging("FechaInicio")
            ' DescripcionExtendida reads this value, and its month and day decide which label
            ' format that property produces.
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
            Me.OnFechaInicioChanged()
        End Set
    End Property
    Private _FechaInicio As Date
    Partial Private Sub OnFechaInicioChanging(ByVal value As Date)
    End Sub
    Partial Private Sub OnFechaInicioChanged()
    End Sub

    ''' <summary>
    ''' Fecha de fin
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaFin() As Date
        Get
            Return Me._FechaFin
        End Get
        Set(ByVal value As Date)
            Me.OnFechaFinChanging(value)
            Me.ReportPropertyChanging("FechaFin")
            ' Only its month and day are read by DescripcionExtendida; its year never appears in
            ' the short label.
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
            Me.OnFechaFinChanged()
        End Set
    End Property
    Private _FechaFin As Date
    Partial Private Sub OnFechaFinChanging(ByVal value As Date)
    End Sub
    Partial Private Sub OnFechaFinChanged()
    End Sub

    ''' <summary>
    ''' Fecha de apertura
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property FechaApertura() As Date
        Get
            Return Me._FechaApertura
        End Get
        Set(ByVal value As Date)
            Me.OnFechaAperturaChanging(value)
            Me.ReportPropertyChanging("FechaApertura")
            ' Stored as given; this setter does not compare it with FechaInicio or FechaFin.
            Me._FechaApertura = StructuralObject.SetValidValue(value, "FechaApertura")
            Me.ReportPropertyChanged("FechaApertura")
            Me.OnFechaAperturaChanged()
        End Set
    End Property
    Private _FechaApertura As Date
    Partial Private Sub OnFechaAperturaChanging(ByVal value As Date)
    End Sub
    Partial Private Sub OnFechaAperturaChanged()
    End Sub

    ''' <summary>
    ''' Fecha de cierre. Si esta informado y el ejercicio es activo, no podrá generar nuevos asientos
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaCierre() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCierre
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.OnFechaCierreChanging(value)
            Me.ReportPropertyChanging("FechaCierre")
            ' Stored as given, with no comparison against FechaFin or FechaApertura; Nothing
            ' leaves the year without a closing date.
            Me._FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
            Me.ReportPropertyChanged("FechaCierre")
            Me.OnFechaCierreChanged()
        End Set
    End Property
    Private _FechaCierre As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaCierreChanging(ByVal value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaCierreChanged()
    End Sub

    ''' <summary>
    ''' Niveles de las cuentas usadas en el ejercicio. Campo Esquema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property NivelesCuentas() As String
        Get
            Return Me._NivelesCuentas
        End Get
        Set(ByVal value As String)
            Me.OnNivelesCuentasChanging(value)
            Me.ReportPropertyChanging("NivelesCuentas")
            ' True as the nullability flag lets Nothing through, matching IsNullable:=True, unlike
            ' Descripcion below.
            Me._NivelesCuentas = StructuralObject.SetValidValue(value, true, "NivelesCuentas")
            Me.ReportPropertyChanged("NivelesCuentas")
            Me.OnNivelesCuentasChanged()
        End Set
    End Property
    Private _NivelesCuentas As String
    Partial Private Sub OnNivelesCuentasChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNivelesCuentasChanged()
    End Sub

    ''' <summary>
    ''' Descripcion del ejercicio
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.OnDescripcionChanging(value)
            Me.ReportPropertyChanging("Descripcion")
            ' False as the flag rejects Nothing with a ConstraintException, as the model's
            ' IsNullable:=False requires.
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
            Me.OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

#End Region
#Region "Propiedades de navegación"

    ''' <summary>
    ''' Asientos del ejercicio
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "asientos_ejercicioscontables", "asientos")> _
    Public Property asientos() As EntityCollection(Of asientos)
        Get
            ' Returns the live EntityCollection for asientos_ejercicioscontables. Adding or
            ' removing items on it changes the relationship, and AsientoApertura and
            ' AsientoRegularizacion search this same collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of asientos)("BRISATRAModel.asientos_ejercicioscontables", "asientos")
        End Get
        Set(ByVal value As EntityCollection(Of asientos))
            ' Nothing is ignored. A non-null collection is installed through
            ' InitializeRelatedCollection under the same names the getter uses.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of asientos)("BRISATRAModel.asientos_ejercicioscontables", "asientos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Cuentas del ejercicio
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "cuentas_ejercicioscontables", "cuentas")> _
    Public Property cuentas() As EntityCollection(Of cuentas)
        Get
            ' Same pattern as asientos, through cuentas_ejercicioscontables with role cuentas.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cuentas)("BRISATRAModel.cuentas_ejercicioscontables", "cuentas")
        End Get
        Set(ByVal value As EntityCollection(Of cuentas))
            If (Not value Is Nothing) Then
                ' The strings must match the getter, or the collection is installed on a different
                ' relationship end.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cuentas)("BRISATRAModel.cuentas_ejercicioscontables", "cuentas", value)
            End If
        End Set
    End Property

#End Region
#Region "PropiedadesExtendidas"

    ''' <summary>
    ''' Builds a display label from FechaInicio and FechaFin only; it reads no other field and no
    ''' related data.
    ''' </summary>
    Public ReadOnly Property DescripcionExtendida() As String
        Get
            ' Gives the short form when the period starts on 1 January and ends on 31 December.
            ' Only months and days are compared, and And evaluates all four tests without
            ' short-circuiting. A period from 1 July to 30 June goes to the Else branch.
            If FechaInicio.Month = 1 And FechaInicio.Day = 1 And FechaFin.Month = 12 And FechaFin.Day = 31 Then
                ' The year shown is FechaInicio's. FechaFin's year is not tested, so a start on 1
                ' January and an end on 31 December of a later year still give this short form.
                Return "Ejercicio " + FechaInicio.Year.ToString
            Else
                ' Date.ToString follows the current culture and includes the time of day, so the
                ' label changes with the thread's culture settings. A single space separates the
                ' two dates.
                Return "Ejercicio " + FechaInicio.ToString + " " + FechaFin.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Searches the asientos collection on each read for the first entry whose Tipo is APERTURA,
    ''' and returns Nothing when none matches.
    ''' </summary>
    Public ReadOnly Property AsientoApertura() As asientos
        Get
            ' If several asientos share that type, the first in the collection's enumeration order
            ' wins, and that order is not sorted.
            Return Me.asientos.FirstOrDefault(Function(x) x.Tipo = norviVan.asientos.TipoAsiento.APERTURA)
        End Get
    End Property

    ''' <summary>
    ''' Same search as AsientoApertura, but for entries whose Tipo is REGULARIZACION.
    ''' </summary>
    Public ReadOnly Property AsientoRegularizacion() As asientos
        Get
            ' Returns Nothing when the collection holds no match; when there are several, the
            ' first one enumerated is returned.
            Return Me.asientos.FirstOrDefault(Function(x) x.Tipo = norviVan.asientos.TipoAsiento.REGULARIZACION)
        End Get
    End Property

#End Region
End Class
