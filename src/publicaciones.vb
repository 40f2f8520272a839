' Maps one row of the publicaciones entity set in the BRISATRAModel model onto an Entity Framework
' EntityObject, so that an ObjectContext can track it, save it and relate it to other entities.
' Each mapped scalar property stores into a private field through StructuralObject.SetValidValue,
' between ReportPropertyChanging and ReportPropertyChanged; that is how the context marks the row
' as modified. Navigation properties hold no fields of their own and go through the
' RelationshipManager by association and role name. The unmapped members at the end derive their
' values from mapped ones or hold data that is never persisted.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Windows.Media
Imports System.Xml.Serialization

''' <summary>
''' EdmEntityType binds the class to the model entity of the same name. DataContract with
''' IsReference set makes the DataContractSerializer write each instance once and refer back to it
''' after that, so parent and child links that point at each other can be serialized. Under
''' DataContract, only members that carry DataMember are serialized; the unmapped helpers further
''' down have no DataMember and are left out.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="publicaciones"), Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class publicaciones
    Inherits EntityObject
    ''' <summary>
    ''' Fills every non-nullable scalar from its argument so that a new instance meets the model's
    ''' required columns before it is added to a context. Codigo, FechaFin, the two idFichero
    ''' values, idPublicacionPadre, NombreFichero and urlExterna are left at Nothing, and no
    ''' relationships are set. Passing Nothing for titulo or descripcion fails at that assignment,
    ''' because their setters reject null.
    ''' </summary>
    Public Shared Function Createpublicaciones(ByVal idPublicacion As Int32, ByVal titulo As String, ByVal fecha As Date, ByVal fechaCreacion As Date, ByVal fechaInicio As Date, ByVal descripcion As String, ByVal idUsuario As Int32, ByVal esPrivada As Boolean, ByVal tipo As Int32, ByVal orden As Int32, ByVal contieneHijos As Boolean, ByVal tamano As Int32, ByVal posicionTitulo As Int32, ByVal colorTitulo As Int32, ByVal altura As Int32, ByVal prioridad As Int32, ByVal formaOrdenacion As Int32, ByVal menuTransparente As Boolean) As publicaciones
        Dim publicaciones As New publicaciones
        publicaciones.idPublicacion = idPublicacion
        publicaciones.Titulo = titulo
        publicaciones.Fecha = fecha
        publicaciones.FechaCreacion = fechaCreacion
        publicaciones.FechaInicio = fechaInicio
        publicaciones.Descripcion = descripcion
        publicaciones.idUsuario = idUsuario
        publicaciones.EsPrivada = esPrivada
        publicaciones.Tipo = tipo
        publicaciones.Orden = orden
        publicaciones.ContieneHijos = contieneHijos
        publicaciones.Tamano = tamano
        publicaciones.PosicionTitulo = posicionTitulo
        publicaciones.ColorTitulo = colorTitulo
        publicaciones.Altura = altura
        publicaciones.Prioridad = prioridad
        publicaciones.FormaOrdenacion = formaOrdenacion
        publicaciones.MenuTransparente = menuTransparente
        Return publicaciones
    End Function
    ''' <summary>
    ''' The entity key. The model marks it EntityKeyProperty, so the context uses it to identify the
    ''' row in its state manager.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idPublicacion() As Integer
        Get
            Return _idPublicacion
        End Get
        Set(ByVal value As Integer)
            ' Unlike every other scalar setter here, this one compares first and reports nothing
            ' when the value is unchanged. Assigning the current key again therefore skips change
            ' notification altogether.
            If (_idPublicacion <> value) Then
                ReportPropertyChanging("idPublicacion")
                _idPublicacion = StructuralObject.SetValidValue(value, "idPublicacion")
                ReportPropertyChanged("idPublicacion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0, the Integer default, until the factory or the context sets it.
    ''' </summary>
    Private _idPublicacion As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            ' The True argument lets SetValidValue accept Nothing, matching IsNullable:=True. No
            ' comparison is made, so assigning the same text still marks the property as changed.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Titulo() As String
        Get
            Return _Titulo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Titulo")
            ' The False argument makes SetValidValue throw a ConstraintException when value is
            ' Nothing, which enforces the non-nullable column at assignment time rather than at
            ' save time.
            _Titulo = StructuralObject.SetValidValue(value, False, "Titulo")
            ReportPropertyChanged("Titulo")
        End Set
    End Property
    Private _Titulo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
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
    ''' <summary>
    ''' As a non-nullable Date, this field holds Date.MinValue until it is assigned.
    ''' </summary>
    Private _Fecha As Date
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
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
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaInicio() As Date
        Get
            Return _FechaInicio
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Date
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaFin() As Nullable(Of Date)
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaFin")
            ' Nullable(Of Date) lets the column be Nothing. HasValue tells a stored date apart
            ' from an empty end date.
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property
    ''' <summary>
    ''' Shares the nullable pattern with the two idFichero fields and idPublicacionPadre: Nothing
    ''' means the column is NULL.
    ''' </summary>
    Private _FechaFin As Nullable(Of Date)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idFicheroMultimedia() As Nullable(Of Integer)
        Get
            Return _idFicheroMultimedia
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroMultimedia")
            _idFicheroMultimedia = StructuralObject.SetValidValue(value, "idFicheroMultimedia")
            ReportPropertyChanged("idFicheroMultimedia")
        End Set
    End Property
    Private _idFicheroMultimedia As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idFicheroHTML() As Nullable(Of Integer)
        Get
            Return _idFicheroHTML
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroHTML")
            _idFicheroHTML = StructuralObject.SetValidValue(value, "idFicheroHTML")
            ReportPropertyChanged("idFicheroHTML")
        End Set
    End Property
    Private _idFicheroHTML As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' Descripcion is required just like Titulo, so null is rejected here too. An empty
            ' string is still accepted.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property idPublicacionPadre() As Nullable(Of Integer)
        Get
            Return _idPublicacionPadre
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPublicacionPadre")
            ' This is a plain nullable column with its own change notification. The property does
            ' not call the RelationshipManager, so the publicaciones2 navigation further down is
            ' maintained separately through its own reference.
            _idPublicacionPadre = StructuralObject.SetValidValue(value, "idPublicacionPadre")
            ReportPropertyChanged("idPublicacionPadre")
        End Set
    End Property
    Private _idPublicacionPadre As Nullable(Of Integer)
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property EsPrivada() As Boolean
        Get
            Return _EsPrivada
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("EsPrivada")
            ' Boolean fields start as False, so an instance that was built with New and never went
            ' through the factory reads as not EsPrivada.
            _EsPrivada = StructuralObject.SetValidValue(value, "EsPrivada")
            ReportPropertyChanged("EsPrivada")
        End Set
    End Property
    Private _EsPrivada As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Tipo")
            ' This integer is later cast to Estados.TipoPublicacionesEnum by DescripcionTipo. Any
            ' Integer is stored here without a range check.
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property NombreFichero() As String
        Get
            Return _NombreFichero
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property urlExterna() As String
        Get
            Return _urlExterna
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("urlExterna")
            _urlExterna = StructuralObject.SetValidValue(value, True, "urlExterna")
            ReportPropertyChanged("urlExterna")
        End Set
    End Property
    Private _urlExterna As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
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
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property ContieneHijos() As Boolean
        Get
            Return _ContieneHijos
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("ContieneHijos")
            _ContieneHijos = StructuralObject.SetValidValue(value, "ContieneHijos")
            ReportPropertyChanged("ContieneHijos")
        End Set
    End Property
    Private _ContieneHijos As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Tamano() As Integer
        Get
            Return _Tamano
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Tamano")
            _Tamano = StructuralObject.SetValidValue(value, "Tamano")
            ReportPropertyChanged("Tamano")
        End Set
    End Property
    Private _Tamano As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property PosicionTitulo() As Integer
        Get
            Return _PosicionTitulo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("PosicionTitulo")
            _PosicionTitulo = StructuralObject.SetValidValue(value, "PosicionTitulo")
            ReportPropertyChanged("PosicionTitulo")
        End Set
    End Property
    Private _PosicionTitulo As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property ColorTitulo() As Integer
        Get
            Return _ColorTitulo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ColorTitulo")
            ' Holds a packed 32-bit ARGB value. ColorTituloARGB and ColorTituloHTML both read it,
            ' and the ARGB setter writes it, so this is the only stored form of the colour.
            _ColorTitulo = StructuralObject.SetValidValue(value, "ColorTitulo")
            ReportPropertyChanged("ColorTitulo")
        End Set
    End Property
    Private _ColorTitulo As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Altura() As Integer
        Get
            Return _Altura
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Altura")
            _Altura = StructuralObject.SetValidValue(value, "Altura")
            ReportPropertyChanged("Altura")
        End Set
    End Property
    Private _Altura As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Prioridad() As Integer
        Get
            Return _Prioridad
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Prioridad")
            _Prioridad = StructuralObject.SetValidValue(value, "Prioridad")
            ReportPropertyChanged("Prioridad")
        End Set
    End Property
    Private _Prioridad As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property FormaOrdenacion() As Integer
        Get
            Return _FormaOrdenacion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("FormaOrdenacion")
            _FormaOrdenacion = StructuralObject.SetValidValue(value, "FormaOrdenacion")
            ReportPropertyChanged("FormaOrdenacion")
        End Set
    End Property
    Private _FormaOrdenacion As Integer
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property MenuTransparente() As Boolean
        Get
            Return _MenuTransparente
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("MenuTransparente")
            _MenuTransparente = StructuralObject.SetValidValue(value, "MenuTransparente")
            ReportPropertyChanged("MenuTransparente")
        End Set
    End Property
    Private _MenuTransparente As Boolean
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this navigation out of XML and SOAP serialization, while
    ''' DataMember still includes it in data contract serialization. The getter returns the
    ''' collection that the RelationshipManager owns for this role.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_categoriaspublicaciones_publicaciones", "categoriaspublicaciones")> _
    Public Property categoriaspublicaciones() As EntityCollection(Of categoriaspublicaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of categoriaspublicaciones)("BRISATRAModel.FK_categoriaspublicaciones_publicaciones", "categoriaspublicaciones")
        End Get
        Set(ByVal value As EntityCollection(Of categoriaspublicaciones))
            ' A Nothing assignment is ignored, so the existing collection stays attached. A
            ' non-null collection is handed to InitializeRelatedCollection, which binds it to this
            ' entity's relationship manager.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of categoriaspublicaciones)("BRISATRAModel.FK_categoriaspublicaciones_publicaciones", "categoriaspublicaciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes Value on the reference for FK_publicaciones_Ficheros. Reading gives Nothing
    ''' when the related entity is not loaded, and assigning changes the relationship that the
    ''' context will save.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_Ficheros", "Ficheros")> _
    Public Property Ficheros() As Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros", "Ficheros").Value
        End Get
        Set(ByVal value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros", "Ficheros").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Browsable(False) hides the raw EntityReference from property grids and designers. Code can
    ''' still use it, for example to load the related entity or to look at its key.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Points at the same entity type as Ficheros, but through a different association,
    ''' FK_publicaciones_Ficheros1. The two references are therefore independent and can point at
    ''' different rows.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_Ficheros1", "Ficheros")> _
    Public Property Ficheros1() As Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros1", "Ficheros").Value
        End Get
        Set(ByVal value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros1", "Ficheros").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property Ficheros1Reference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros1", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_publicaciones_Ficheros1", "Ficheros", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' One end of the self-referencing association FK_publicaciones_publicaciones1, on role
    ''' publicaciones1, which allows many entities of the same type.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_publicaciones1", "publicaciones1")> _
    Public Property publicaciones1() As EntityCollection(Of publicaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of publicaciones)("BRISATRAModel.FK_publicaciones_publicaciones1", "publicaciones1")
        End Get
        Set(ByVal value As EntityCollection(Of publicaciones))
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of publicaciones)("BRISATRAModel.FK_publicaciones_publicaciones1", "publicaciones1", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The single-valued end of the same self-association, on role publicaciones. Assigning a
    ''' parent here makes this instance show up in that parent's publicaciones1 collection once the
    ''' RelationshipManager fixes up both ends, and the reverse also holds.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_publicaciones1", "publicaciones")> _
    Public Property publicaciones2() As publicaciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of publicaciones)("BRISATRAModel.FK_publicaciones_publicaciones1", "publicaciones").Value
        End Get
        Set(ByVal value As publicaciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of publicaciones)("BRISATRAModel.FK_publicaciones_publicaciones1", "publicaciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property publicaciones2Reference() As EntityReference(Of publicaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of publicaciones)("BRISATRAModel.FK_publicaciones_publicaciones1", "publicaciones")
        End Get
        Set(ByVal value As EntityReference(Of publicaciones))
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of publicaciones)("BRISATRAModel.FK_publicaciones_publicaciones1", "publicaciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Relates the entity to a usuarios entity through FK_publicaciones_usuarios. It goes through
    ''' the RelationshipManager on its own terms and does not read idUsuario.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_publicaciones_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_publicaciones_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_publicaciones_usuarios", "usuarios").Value = value
        End Set
    End Property
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_publicaciones_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_publicaciones_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unmapped, with no Edm attribute, so it is never persisted directly. Color here resolves to
    ''' System.Windows.Media.Color through the import, while the packing and unpacking go through
    ''' System.Drawing.Color.
    ''' </summary>
    Public Property ColorTituloARGB As Color
        Get
            ' FromArgb(Integer) splits the packed value into bytes. For example, &HFF336699 gives
            ' A=255, R=51, G=102 and B=153, and the getter rebuilds those four bytes as a Media
            ' colour.
            Dim colorTit = System.Drawing.Color.FromArgb(Me.ColorTitulo)
            Return Color.FromArgb(colorTit.A, colorTit.R, colorTit.G, colorTit.B)
        End Get
        Set(value As Color)
            ' Packs the four bytes back with ToArgb and writes them through the ColorTitulo
            ' setter. Change notification is therefore raised for ColorTitulo, not for this
            ' property.
            Me.ColorTitulo = System.Drawing.Color.FromArgb(value.A, value.R, value.G, value.B).ToArgb()
        End Set
    End Property

    Public ReadOnly Property ColorTituloHTML As String
        Get
            ' Produces "#RRGGBB" from the packed value and drops the alpha byte. For example,
            ' &HFF336699 becomes "#336699", and 0, which is fully transparent, becomes "#000000".
            Return System.Drawing.ColorTranslator.ToHtml(System.Drawing.Color.FromArgb(Me.ColorTitulo))
        End Get
    End Property

    ''' <summary>
    ''' Propiedad para asignar la imagen de la publicación
    ''' </summary>
    Public Property FicheroImagen() As Ficheros
        Get
            ' Only an alias: reading and writing go straight through Ficheros1, so both names
            ' always show the same related row.
            Return Me.Ficheros1
        End Get
        Set(ByVal value As Ficheros)
            Me.Ficheros1 = value
        End Set
    End Property

    ''' <summary>
    ''' A plain field with no Edm or DataMember attribute. Its value is neither saved by the context
    ''' nor serialized, and it is lost when the instance is rebuilt from the database.
    ''' </summary>
    Dim _RutaCompletaFicheroExternoTMP As String
    ''' <summary>
    ''' Gets and sets the field with no validation and no change notification, so assigning it never
    ''' marks the entity as modified.
    ''' </summary>
    Public Property RutaCompletaFicheroExternoTMP() As String
        Get
            Return _RutaCompletaFicheroExternoTMP
        End Get
        Set(value As String)
            _RutaCompletaFicheroExternoTMP = value
        End Set
    End Property

    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Casts Tipo to the enum, takes the name of the member, and replaces every underscore
            ' with a space. For example, a member named A_B is shown as "A B". The result is
            ' recomputed on every read and does not raise change notification when Tipo changes.
            Return CType(Me.Tipo, Estados.TipoPublicacionesEnum).ToString.Replace("_", " ")
        End Get
    End Property

    Public Function APublicacionesReducidas() As PublicacionesReducidas
        ' Each call builds a new PublicacionesReducidas from this instance, so repeated calls
        ' return separate objects. What is copied from the entity, or kept as a link to it, is
        ' decided by that constructor.
        Return New PublicacionesReducidas(Me)
    End Function

End Class
