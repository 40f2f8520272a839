' Maps one web publication record to an entity type and adds read-only helpers that format it for
' display and decode its access permissions. Each mapped scalar property calls
' ReportPropertyChanging before it stores a value and ReportPropertyChanged after it. The
' inherited change tracking relies on that pairing to record the original and the new value.
' Navigation properties do not keep fields of their own: every related entity or collection is
' fetched from the RelationshipManager by relationship name and role. The computed properties
' build on those members, for example reading visible categories through the category collection,
' the first byte of Permisos as a set of flag bits, and the last path segment of URL.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' Serializable together with a data contract marked IsReference lets instances go through binary
''' or data-contract serialization. IsReference makes the serializer write each object once and
''' refer back to it afterwards. The self-referencing navigation properties below can form object
''' cycles, and this setting is what lets them serialize.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="PublicacionesWeb")>
<DataContractAttribute(IsReference:=True)>
Public Class PublicacionesWeb
    Inherits EntityObject

    ''' <summary>
    ''' Bit flags stored in one byte, combined with Or into the first element of Permisos and tested
    ''' with And by the Permiso_* properties. For example, a first byte of 5 (1 Or 4) grants
    ''' COLEGIADO_RESIDENTE and COLEGIADO_HABILITADO and nothing else.
    ''' </summary>
    Public Enum PermisosPublicacionesWebEnum As Byte
        ''' <summary>
        ''' 2 ^ n is computed as a Double and converted to the Byte constants 1, 2, 4, 8 and 16, so
        ''' each member occupies a bit of its own.
        ''' </summary>
        COLEGIADO_RESIDENTE = 2 ^ 0
        COLEGIADO_NO_RESIDENTE = 2 ^ 1
        COLEGIADO_HABILITADO = 2 ^ 2
        PERSONAL_SOLDEREL = 2 ^ 3
        ''' <summary>
        ''' 16 is the highest bit defined here, so the values 32, 64 and 128 in Permisos(0) are not
        ''' read by any property in this class.
        ''' </summary>
        EXTERNOS = 2 ^ 4
    End Enum

    ''' <summary>
    ''' Backing fields for the mapped scalar properties. Within this class, each one is assigned
    ''' only inside its own property setter, so change tracking sees every write made here.
    ''' </summary>
    Private _idPublicacionWeb As Integer
    Private _Codigo As String
    Private _Titulo As String
    Private _TituloMini As String
    Private _Subtitulo As String
    Private _FechaCreacion As DateTime
    ''' <summary>
    ''' Nullable(Of ...) fields pair with properties marked IsNullable:=True. Nothing here means no
    ''' value is stored for that column.
    ''' </summary>
    Private _FechaPublicacion As Nullable(Of DateTime)
    Private _FechaBajada As Nullable(Of DateTime)
    Private _RequiereLogin As Boolean
    Private _MenuTransparente As Boolean
    Private _MenuInvertido As Boolean
    Private _PieVisible As Boolean
    Private _ContieneHijos As Boolean
    Private _Favorito As Boolean
    Private _OtraVentana As Boolean
    Private _OcultarComoHijo As Boolean
    Private _TipoOrden As Integer
    Private _Orden As Integer
    Private _PaginaEspecial As Integer
    Private _NoticiaDestacada As Nullable(Of Integer)
    Private _AnchoCaja As Nullable(Of Integer)
    Private _idFicheroHTML As Nullable(Of Integer)
    Private _idFicheroMultimedia As Nullable(Of Integer)
    Private _Descripcion As String
    Private _idPublicacionPadre As Nullable(Of Integer)
    Private _URL As String
    Private _idCreador As Integer
    Private _FechaNewsletter As Nullable(Of DateTime)
    Private _FechaModificacion As Nullable(Of DateTime)
    Private _PermitirNoResidentes As Boolean
    ''' <summary>
    ''' Raw permission bytes. Only element 0 is interpreted, by the Permiso_* properties. The array
    ''' may be Nothing or empty, and those properties treat both cases as no permission.
    ''' </summary>
    Private _Permisos As Byte()
    Private _RequiereAltaSiColegiado As Boolean

    ''' <summary>
    ''' Creates a detached entity with every non-nullable scalar filled in. The nullable properties
    ''' are left untouched, so they stay Nothing: Codigo, TituloMini, Subtitulo, the optional dates
    ''' and ids, URL and Permisos. Each assignment goes through the property setter, so the change
    ''' notifications fire here as well. A Titulo of Nothing makes the Titulo setter throw before
    ''' the object is returned. Nothing in this method attaches the entity to a context.
    ''' </summary>
    Public Shared Function CreatePublicacionesWeb(idPublicacionWeb As Integer, titulo As String, fechaCreacion As DateTime, requiereLogin As Boolean, menuTransparente As Boolean, menuInvertido As Boolean, pieVisible As Boolean, contieneHijos As Boolean, favorito As Boolean, otraVentana As Boolean, ocultarComoHijo As Boolean, tipoOrden As Integer, orden As Integer, paginaEspecial As Integer, idCreador As Integer, permitirNoResidentes As Boolean, requiereAltaSiColegiado As Boolean) As PublicacionesWeb
        Dim nuevaPublicacion As PublicacionesWeb = New PublicacionesWeb
        ' A new instance already holds 0 in its key field. Passing 0 here therefore hits the
        ' equality guard in the setter, and no change is reported for the key.
        nuevaPublicacion.idPublicacionWeb = idPublicacionWeb
        nuevaPublicacion.Titulo = titulo
        nuevaPublicacion.FechaCreacion = fechaCreacion
        nuevaPublicacion.RequiereLogin = requiereLogin
        nuevaPublicacion.MenuTransparente = menuTransparente
        nuevaPublicacion.MenuInvertido = menuInvertido
        nuevaPublicacion.PieVisible = pieVisible
        nuevaPublicacion.ContieneHijos = contieneHijos
        nuevaPublicacion.Favorito = favorito
        nuevaPublicacion.OtraVentana = otraVentana
        nuevaPublicacion.OcultarComoHijo = ocultarComoHijo
        nuevaPublicacion.TipoOrden = tipoOrden
        nuevaPublicacion.Orden = orden
        nuevaPublicacion.PaginaEspecial = paginaEspecial
        nuevaPublicacion.idCreador = idCreador
        nuevaPublicacion.PermitirNoResidentes = permitirNoResidentes
        nuevaPublicacion.RequiereAltaSiColegiado = requiereAltaSiColegiado
        Return nuevaPublicacion
    End Function

    ''' <summary>
    ''' Entity key of the type. Its setter is the only one in this class that compares the new value
    ''' with the stored one before reporting a change.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPublicacionWeb() As Integer
        Get
            Return _idPublicacionWeb
        End Get
        Set(ByVal value As Integer)
            ' The guard skips the Changing/Changed notifications when the same key is assigned
            ' again. Reassigning an identical key therefore never registers as a key modification.
            If (_idPublicacionWeb <> value) Then
                ' The order matters: Changing is reported before the field is written and Changed
                ' after it, so the tracker can capture the old value first. Swapping the calls or
                ' writing the field outside them would hide the original value from change
                ' tracking.
                ReportPropertyChanging("idPublicacionWeb")
                _idPublicacionWeb = StructuralObject.SetValidValue(value, "idPublicacionWeb")
                ReportPropertyChanged("idPublicacionWeb")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Optional string column. The True argument to SetValidValue accepts Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter, this setter reports a change on every assignment, even when
            ' the value is identical. The same holds for every other scalar setter below.
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    ''' <summary>
    ''' Required string. The False argument to SetValidValue makes it reject Nothing with an
    ''' exception before the field changes. The creation method, TituloCategoriaPadre and
    ''' TituloOMiniTitulo all read it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Titulo() As String
        Get
            Return _Titulo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Titulo")
            _Titulo = StructuralObject.SetValidValue(value, False, "Titulo")
            ReportPropertyChanged("Titulo")
        End Set
    End Property

    ''' <summary>
    ''' Optional short form of the title. TituloOMiniTitulo prefers it whenever it is neither
    ''' Nothing nor empty.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TituloMini() As String
        Get
            Return _TituloMini
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TituloMini")
            _TituloMini = StructuralObject.SetValidValue(value, True, "TituloMini")
            ReportPropertyChanged("TituloMini")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Subtitulo() As String
        Get
            Return _Subtitulo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Subtitulo")
            _Subtitulo = StructuralObject.SetValidValue(value, True, "Subtitulo")
            ReportPropertyChanged("Subtitulo")
        End Set
    End Property

    ''' <summary>
    ''' Required date, and one of the values the creation method insists on.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As DateTime
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    ''' <summary>
    ''' Optional date. This class performs no ordering check between it, FechaBajada and
    ''' FechaCreacion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPublicacion() As Nullable(Of DateTime)
        Get
            Return _FechaPublicacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaPublicacion")
            _FechaPublicacion = StructuralObject.SetValidValue(value, "FechaPublicacion")
            ReportPropertyChanged("FechaPublicacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBajada() As Nullable(Of DateTime)
        Get
            Return _FechaBajada
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBajada")
            _FechaBajada = StructuralObject.SetValidValue(value, "FechaBajada")
            ReportPropertyChanged("FechaBajada")
        End Set
    End Property

    ''' <summary>
    ''' Plain flag stored exactly as given. Nothing in this class combines it with Permisos or
    ''' PermitirNoResidentes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RequiereLogin() As Boolean
        Get
            Return _RequiereLogin
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("RequiereLogin")
            _RequiereLogin = StructuralObject.SetValidValue(value, "RequiereLogin")
            ReportPropertyChanged("RequiereLogin")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property MenuInvertido() As Boolean
        Get
            Return _MenuInvertido
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("MenuInvertido")
            _MenuInvertido = StructuralObject.SetValidValue(value, "MenuInvertido")
            ReportPropertyChanged("MenuInvertido")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PieVisible() As Boolean
        Get
            Return _PieVisible
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PieVisible")
            _PieVisible = StructuralObject.SetValidValue(value, "PieVisible")
            ReportPropertyChanged("PieVisible")
        End Set
    End Property

    ''' <summary>
    ''' Stored flag only. This class never derives it from PublicacionesWeb1.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Favorito() As Boolean
        Get
            Return _Favorito
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Favorito")
            _Favorito = StructuralObject.SetValidValue(value, "Favorito")
            ReportPropertyChanged("Favorito")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OtraVentana() As Boolean
        Get
            Return _OtraVentana
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("OtraVentana")
            _OtraVentana = StructuralObject.SetValidValue(value, "OtraVentana")
            ReportPropertyChanged("OtraVentana")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OcultarComoHijo() As Boolean
        Get
            Return _OcultarComoHijo
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("OcultarComoHijo")
            _OcultarComoHijo = StructuralObject.SetValidValue(value, "OcultarComoHijo")
            ReportPropertyChanged("OcultarComoHijo")
        End Set
    End Property

    ''' <summary>
    ''' TipoOrden and Orden are stored without any range check in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoOrden() As Integer
        Get
            Return _TipoOrden
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("TipoOrden")
            _TipoOrden = StructuralObject.SetValidValue(value, "TipoOrden")
            ReportPropertyChanged("TipoOrden")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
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

    ''' <summary>
    ''' Required integer stored exactly as given. This class attaches no meaning to particular
    ''' values.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PaginaEspecial() As Integer
        Get
            Return _PaginaEspecial
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("PaginaEspecial")
            _PaginaEspecial = StructuralObject.SetValidValue(value, "PaginaEspecial")
            ReportPropertyChanged("PaginaEspecial")
        End Set
    End Property

    ''' <summary>
    ''' Optional integer. When unset it stays Nothing, not zero.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NoticiaDestacada() As Nullable(Of Integer)
        Get
            Return _NoticiaDestacada
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("NoticiaDestacada")
            _NoticiaDestacada = StructuralObject.SetValidValue(value, "NoticiaDestacada")
            ReportPropertyChanged("NoticiaDestacada")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AnchoCaja() As Nullable(Of Integer)
        Get
            Return _AnchoCaja
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("AnchoCaja")
            _AnchoCaja = StructuralObject.SetValidValue(value, "AnchoCaja")
            ReportPropertyChanged("AnchoCaja")
        End Set
    End Property

    ''' <summary>
    ''' Optional integer id, set independently of the Ficheros and Ficheros1 navigation properties
    ''' within this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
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

    ''' <summary>
    ''' Optional integer, written directly through this scalar setter. This class does not tie it to
    ''' PublicacionesWeb2.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPublicacionPadre() As Nullable(Of Integer)
        Get
            Return _idPublicacionPadre
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPublicacionPadre")
            _idPublicacionPadre = StructuralObject.SetValidValue(value, "idPublicacionPadre")
            ReportPropertyChanged("idPublicacionPadre")
        End Set
    End Property

    ''' <summary>
    ''' Optional string. Pagina derives its page name from this value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property URL() As String
        Get
            Return _URL
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("URL")
            _URL = StructuralObject.SetValidValue(value, True, "URL")
            ReportPropertyChanged("URL")
        End Set
    End Property

    ''' <summary>
    ''' Required integer, filled by the creation method.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCreador() As Integer
        Get
            Return _idCreador
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCreador")
            _idCreador = StructuralObject.SetValidValue(value, "idCreador")
            ReportPropertyChanged("idCreador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNewsletter() As Nullable(Of DateTime)
        Get
            Return _FechaNewsletter
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaNewsletter")
            _FechaNewsletter = StructuralObject.SetValidValue(value, "FechaNewsletter")
            ReportPropertyChanged("FechaNewsletter")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaModificacion() As Nullable(Of DateTime)
        Get
            Return _FechaModificacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PermitirNoResidentes() As Boolean
        Get
            Return _PermitirNoResidentes
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirNoResidentes")
            _PermitirNoResidentes = StructuralObject.SetValidValue(value, "PermitirNoResidentes")
            ReportPropertyChanged("PermitirNoResidentes")
        End Set
    End Property

    ''' <summary>
    ''' Nullable byte array. Its first byte holds PermisosPublicacionesWebEnum bits, and the getter
    ''' returns it through StructuralObject.GetValidValue rather than the raw field.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Permisos() As Byte()
        Get
            Return StructuralObject.GetValidValue(_Permisos)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("Permisos")
            ' True allows Nothing, and in that case every Permiso_* property returns False.
            _Permisos = StructuralObject.SetValidValue(value, True, "Permisos")
            ReportPropertyChanged("Permisos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RequiereAltaSiColegiado() As Boolean
        Get
            Return _RequiereAltaSiColegiado
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("RequiereAltaSiColegiado")
            _RequiereAltaSiColegiado = StructuralObject.SetValidValue(value, "RequiereAltaSiColegiado")
            ReportPropertyChanged("RequiereAltaSiColegiado")
        End Set
    End Property

    ''' <summary>
    ''' The navigation properties are left out of XML and SOAP serialization but kept for
    ''' data-contract serialization through DataMember. Combined with IsReference on the class, this
    ''' lets related graphs travel through data contracts.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_categoriapublicaciones_publicacionesweb", "CategoriaPublicacionesWeb")>
    Public Property CategoriaPublicacionesWeb() As EntityCollection(Of CategoriaPublicacionesWeb)
        Get
            ' The collection is resolved on every access from the relationship manager. Both the
            ' relationship name and the target role must match the model exactly, or the lookup
            ' fails at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of CategoriaPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_publicacionesweb", "CategoriaPublicacionesWeb")
        End Get
        Set(ByVal value As EntityCollection(Of CategoriaPublicacionesWeb))
            ' Nothing is ignored. A non-null collection is handed to InitializeRelatedCollection,
            ' which binds it to this entity's end of the relationship.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of CategoriaPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_publicacionesweb", "CategoriaPublicacionesWeb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection side of the link to etiquetaspublicacionesweb. It is resolved the same way as
    ''' CategoriaPublicacionesWeb, just with its own relationship name.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_etiquetaspublicacionesweb_PublicacionesWeb", "etiquetaspublicacionesweb")>
    Public Property etiquetaspublicacionesweb() As EntityCollection(Of etiquetaspublicacionesweb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of etiquetaspublicacionesweb)("BRISATRAModel.FK_etiquetaspublicacionesweb_PublicacionesWeb", "etiquetaspublicacionesweb")
        End Get
        Set(ByVal value As EntityCollection(Of etiquetaspublicacionesweb))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of etiquetaspublicacionesweb)("BRISATRAModel.FK_etiquetaspublicacionesweb_PublicacionesWeb", "etiquetaspublicacionesweb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single related Ficheros, read through the Value of the reference for this relationship.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_Ficheros", "Ficheros")>
    Public Property Ficheros() As Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros", "Ficheros").Value
        End Get
        Set(ByVal value As Ficheros)
            ' Assigning Value relinks this entity. Assigning Nothing removes the link on this
            ' relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' The reference object itself, hidden from designer property grids. It is the handle used to
    ''' work with the link rather than the related entity.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            ' Nothing is ignored, as in the collection setters. Otherwise the given reference is
            ' bound through InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second, separate relationship to the same Ficheros type. It differs from Ficheros only in
    ''' its relationship name, so swapping the two names would swap which link each property reads
    ''' and writes.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_Ficheros1", "Ficheros")>
    Public Property Ficheros1() As Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros1", "Ficheros").Value
        End Get
        Set(ByVal value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros1", "Ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property Ficheros1Reference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros1", "Ficheros")
        End Get
        Set(ByVal value As EntityReference(Of Ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_PublicacionesWeb_Ficheros1", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection side of the HistoricoWeb relationship. It is resolved from the relationship
    ''' manager on every access, not cached.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HistoricoWeb_PublicacionesWeb", "HistoricoWeb")>
    Public Property HistoricoWeb() As EntityCollection(Of HistoricoWeb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of HistoricoWeb)("BRISATRAModel.FK_HistoricoWeb_PublicacionesWeb", "HistoricoWeb")
        End Get
        Set(ByVal value As EntityCollection(Of HistoricoWeb))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of HistoricoWeb)("BRISATRAModel.FK_HistoricoWeb_PublicacionesWeb", "HistoricoWeb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection of NewsletterPublicacionesWeb rows linked to this entity.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesNewsletter_PublicacionesWeb", "NewsletterPublicacionesWeb")>
    Public Property NewsletterPublicacionesWeb() As EntityCollection(Of NewsletterPublicacionesWeb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of NewsletterPublicacionesWeb)("BRISATRAModel.FK_PublicacionesNewsletter_PublicacionesWeb", "NewsletterPublicacionesWeb")
        End Get
        Set(ByVal value As EntityCollection(Of NewsletterPublicacionesWeb))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of NewsletterPublicacionesWeb)("BRISATRAModel.FK_PublicacionesNewsletter_PublicacionesWeb", "NewsletterPublicacionesWeb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of the self-referencing relationship, using the role PublicacionesWeb1.
    ''' PublicacionesWeb2 below is the single-valued end of the same relationship.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb1")>
    Public Property PublicacionesWeb1() As EntityCollection(Of PublicacionesWeb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb1")
        End Get
        Set(ByVal value As EntityCollection(Of PublicacionesWeb))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single-valued end of the same self relationship, using the role PublicacionesWeb. The
    ''' relationship manager keeps both ends consistent, so setting this on one entity places it in
    ''' the other entity's PublicacionesWeb1 collection.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb")>
    Public Property PublicacionesWeb2() As PublicacionesWeb
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb").Value
        End Get
        Set(ByVal value As PublicacionesWeb)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Reference handle for the single-valued self end, hidden from designers. A Nothing assignment
    ''' is ignored here too.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property PublicacionesWeb2Reference() As EntityReference(Of PublicacionesWeb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb")
        End Get
        Set(ByVal value As EntityReference(Of PublicacionesWeb))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesWeb_PublicacionesWeb", "PublicacionesWeb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single related usuarios entity, linked through its own relationship name.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesWeb_Usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_PublicacionesWeb_Usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_PublicacionesWeb_Usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_PublicacionesWeb_Usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_PublicacionesWeb_Usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns Titulo followed by the distinct visible category names in brackets. A category
    ''' assigned to a type with idCategoriaPadre set is replaced by the description of that parent,
    ''' reached through TiposCategoriasPublicacionesWeb2. For example, the types A (no parent), B
    ''' (parent A) and C give "Titulo [A,C]". With no categories, or none visible, the plain Titulo
    ''' comes back.
    ''' </summary>
    Public ReadOnly Property TituloCategoriaPadre As String
        Get
            If CategoriaPublicacionesWeb.Count > 0 Then
                ' Only categories whose type has visibleWeb set take part. Hidden ones never
                ' appear and never affect the order of the names.
                Dim lst As List(Of CategoriaPublicacionesWeb) = (From x In CategoriaPublicacionesWeb Where x.TiposCategoriasPublicacionesWeb.visibleWeb).ToList
                Dim cats As String = ""
                For Each li As CategoriaPublicacionesWeb In lst
                    Dim de As String = li.TiposCategoriasPublicacionesWeb.Descripcion
                    ' The parent substitution happens before the duplicate check. That is why a
                    ' parent and its child, or two children of one parent, collapse into a single
                    ' name.
                    If li.TiposCategoriasPublicacionesWeb.idCategoriaPadre IsNot Nothing Then de = li.TiposCategoriasPublicacionesWeb.TiposCategoriasPublicacionesWeb2.Descripcion
                    ' Every entry in cats ends with a comma, so the check looks for the
                    ' description between commas, with a comma put in front of cats. The first
                    ' occurrence decides the position in the list.
                    If Not ("," & cats).Contains("," & de & ",") Then cats &= de & ","
                Next
                ' cats stays empty when every category was filtered out, so the brackets are left
                ' off completely.
                If cats = "" Then
                    Return Titulo
                Else
                    ' Drops the final comma. For example, "A,C," becomes "A,C".
                    Return Titulo & " [" & cats.Substring(0, cats.Length - 1) & "]"
                End If
            Else
                Return Titulo
            End If
        End Get
    End Property
    ''' <summary>
    ''' Builds the same comma-separated list as TituloCategoriaPadre, with the same filtering,
    ''' parent substitution and de-duplication, but without the title and brackets. Any change to
    ''' one of the two should be mirrored in the other to keep them in agreement.
    ''' </summary>
    Public ReadOnly Property CategoriaPadre As String
        Get
            If CategoriaPublicacionesWeb.Count > 0 Then
                Dim lst As List(Of CategoriaPublicacionesWeb) = (From x In CategoriaPublicacionesWeb Where x.TiposCategoriasPublicacionesWeb.visibleWeb).ToList
                Dim cats As String = ""
                For Each li As CategoriaPublicacionesWeb In lst
                    Dim de As String = li.TiposCategoriasPublicacionesWeb.Descripcion
                    If li.TiposCategoriasPublicacionesWeb.idCategoriaPadre IsNot Nothing Then de = li.TiposCategoriasPublicacionesWeb.TiposCategoriasPublicacionesWeb2.Descripcion
                    If Not ("," & cats).Contains("," & de & ",") Then cats &= de & ","
                Next
                If cats = "" Then
                    ' cats is empty at this point, so both empty cases return "".
                    Return cats
                Else
                    Return cats.Substring(0, cats.Length - 1)
                End If
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Prefers the short title. An empty TituloMini counts as missing, the same as Nothing, so ""
    ''' falls back to Titulo.
    ''' </summary>
    Public ReadOnly Property TituloOMiniTitulo As String
        Get
            If TituloMini IsNot Nothing AndAlso TituloMini <> "" Then
                Return TituloMini
            Else
                Return Titulo
            End If
        End Get
    End Property

    ''' <summary>
    ''' True when bit 1 of Permisos(0) is set. For example, a first byte of 5 gives True, while 2
    ''' gives False.
    ''' </summary>
    Public ReadOnly Property Permiso_ColegiadoResidente As Boolean
        Get
            Try
                ' And between the byte and the enum value yields 0 or the bit value. VB then
                ' converts nonzero to True and zero to False.
                Return Permisos(0) And PermisosPublicacionesWebEnum.COLEGIADO_RESIDENTE
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Tests bit 2. For example, a first byte of 6 gives True and 5 gives False.
    ''' </summary>
    Public ReadOnly Property Permiso_ColegiadoNoResidente As Boolean
        Get
            Try
                Return Permisos(0) And PermisosPublicacionesWebEnum.COLEGIADO_NO_RESIDENTE
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Tests bit 4. For example, a first byte of 5 gives True, since 5 And 4 = 4.
    ''' </summary>
    Public ReadOnly Property Permiso_ColegiadoHabilitado As Boolean
        Get
            Try
                Return Permisos(0) And PermisosPublicacionesWebEnum.COLEGIADO_HABILITADO
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Tests bit 8. Reading the byte follows the same Nothing-or-empty handling as the other
    ''' Permiso_* properties.
    ''' </summary>
    Public ReadOnly Property Permiso_PersonalSolderel As Boolean
        Get
            Try
                Return Permisos(0) And PermisosPublicacionesWebEnum.PERSONAL_SOLDEREL
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Tests bit 16, the highest flag defined in the enum. For example, a first byte of 17 gives
    ''' True.
    ''' </summary>
    Public ReadOnly Property Permiso_Externos As Boolean
        Get
            Try
                Return Permisos(0) And PermisosPublicacionesWebEnum.EXTERNOS
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Lower-cased last path segment of URL with any query string removed. For example,
    ''' "/web/Noticias.aspx?id=3" gives "noticias.aspx", and a URL ending in "/" gives "".
    ''' </summary>
    Public ReadOnly Property Pagina As String
        Get
            ' URL first goes through NothingAVacio. The last "/"-separated piece is then kept, and
            ' only the text before the first "?" in it. Split always returns at least one element,
            ' so Last and First always have something to read.
            Return URL.NothingAVacio.Split("/").Last.Split("?").First.ToLower
        End Get
    End Property


End Class
