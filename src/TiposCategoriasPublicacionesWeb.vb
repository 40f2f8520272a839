Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' Entity for a category of web publications. Categories relate to the same type:
''' TiposCategoriasPublicacionesWeb1 holds the categories that point here, and
''' TiposCategoriasPublicacionesWeb2 holds the single category this one points to.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="TiposCategoriasPublicacionesWeb")>
<DataContract(IsReference:=True)>
Public Class TiposCategoriasPublicacionesWeb
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the scalar properties. Each setter writes its field between
    ''' ReportPropertyChanging and ReportPropertyChanged, so the change tracker sees the old and new
    ''' value. Assigning the field directly would skip that notification. Unset fields keep their
    ''' type defaults: 0 for the Integer fields, False for the Booleans, and Nothing for the Strings
    ''' and Nullables.
    ''' </summary>
    Private _idTipoCategoria As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _ColorHex As String
    ''' <summary>
    ''' Holds a numeric colour value beside the ColorHex string. Nothing in this class converts
    ''' between the two fields.
    ''' </summary>
    Private _Color As Nullable(Of Double)
    Private _Otro As String
    Private _visibleWeb As Boolean
    Private _ClaseSuscripcion As Nullable(Of Integer)
    Private _Orden As Integer
    ''' <summary>
    ''' A plain nullable scalar. Nothing in this class copies between it and the
    ''' TiposCategoriasPublicacionesWeb2 link, so setting one here does not update the other.
    ''' </summary>
    Private _idCategoriaPadre As Nullable(Of Integer)
    Private _GrupoNewsletter As Boolean

    ''' <summary>
    ''' Takes only the non-nullable members. ColorHex, Color, Otro, ClaseSuscripcion and
    ''' idCategoriaPadre start as Nothing. Passing Nothing for codigo or descripcion throws.
    ''' </summary>
    Public Shared Function CreateTiposCategoriasPublicacionesWeb(idTipoCategoria As Integer, codigo As String, descripcion As String, visibleWeb As Boolean, orden As Integer, grupoNewsletter As Boolean) As TiposCategoriasPublicacionesWeb
        ' Builds the entity and assigns through the property setters rather than the fields, so
        ' every assignment goes through validation and change reporting. If Codigo or Descripcion
        ' throws, the half-built object is never returned.
        Dim nuevo As TiposCategoriasPublicacionesWeb = New TiposCategoriasPublicacionesWeb()
        ' The new object starts with a key of 0. Passing 0 skips the setter body because of its
        ' equality check, while passing 5 reports a change from 0 to 5.
        nuevo.idTipoCategoria = idTipoCategoria
        nuevo.Codigo = codigo
        nuevo.Descripcion = descripcion
        nuevo.visibleWeb = visibleWeb
        nuevo.Orden = orden
        nuevo.GrupoNewsletter = grupoNewsletter
        ' The object is returned without being added to any context. The caller must attach or add
        ' it before it can be saved.
        Return nuevo
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this the entity key in the BRISATRAModel mapping. It is also
    ''' why its setter, unlike every other scalar setter, checks for equality first.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipoCategoria() As Integer
        Get
            Return _idTipoCategoria
        End Get
        Set(value As Integer)
            ' Re-setting the current value reports nothing. A tracked entity needs this, because
            ' its key cannot be changed.
            If (_idTipoCategoria <> value) Then
                ReportPropertyChanging("idTipoCategoria")
                _idTipoCategoria = StructuralObject.SetValidValue(value, "idTipoCategoria")
                ReportPropertyChanged("idTipoCategoria")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ' ReportPropertyChanging runs before validation. A Nothing value that SetValidValue
            ' rejects has therefore already been announced as changing, and ReportPropertyChanged
            ' is skipped when the exception leaves.
            ReportPropertyChanging("Codigo")
            ' Nothing is refused; an empty string is accepted.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' The False argument forbids Nothing here, the same rule as Codigo. That is why the
            ' factory's descripcion must not be Nothing.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ColorHex() As String
        Get
            Return _ColorHex
        End Get
        Set(value As String)
            ReportPropertyChanging("ColorHex")
            ' The True argument allows Nothing, unlike Codigo and Descripcion.
            _ColorHex = StructuralObject.SetValidValue(value, True, "ColorHex")
            ReportPropertyChanged("ColorHex")
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from ColorHex: setting one never updates the other.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Color() As Nullable(Of Double)
        Get
            Return _Color
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Color")
            ' The Nullable overload takes no nullability flag, so Nothing is stored as it is.
            _Color = StructuralObject.SetValidValue(value, "Color")
            ReportPropertyChanged("Color")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Otro() As String
        Get
            Return _Otro
        End Get
        Set(value As String)
            ReportPropertyChanging("Otro")
            ' Like ColorHex, the True flag lets Otro be cleared to Nothing without an exception.
            _Otro = StructuralObject.SetValidValue(value, True, "Otro")
            ReportPropertyChanged("Otro")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property visibleWeb() As Boolean
        Get
            Return _visibleWeb
        End Get
        Set(value As Boolean)
            ' There is no equality check, so each assignment reports a change and marks the
            ' property modified.
            ReportPropertyChanging("visibleWeb")
            ' For a Boolean, SetValidValue has nothing to reject and returns the value unchanged.
            ' The call only keeps the same pattern as the other setters.
            _visibleWeb = StructuralObject.SetValidValue(value, "visibleWeb")
            ReportPropertyChanged("visibleWeb")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ClaseSuscripcion() As Nullable(Of Integer)
        Get
            Return _ClaseSuscripcion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("ClaseSuscripcion")
            ' Nothing is allowed and stored, which matches IsNullable:=True in the attribute
            ' above.
            _ClaseSuscripcion = StructuralObject.SetValidValue(value, "ClaseSuscripcion")
            ReportPropertyChanged("ClaseSuscripcion")
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so it stays 0 when never set.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Orden() As Integer
        Get
            Return _Orden
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Orden")
            ' Any Integer is accepted, including negatives. No range is enforced on the order
            ' value here.
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCategoriaPadre() As Nullable(Of Integer)
        Get
            Return _idCategoriaPadre
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCategoriaPadre")
            ' Any Integer or Nothing is stored. No check here that the value names an existing
            ' category or differs from idTipoCategoria.
            _idCategoriaPadre = StructuralObject.SetValidValue(value, "idCategoriaPadre")
            ReportPropertyChanged("idCategoriaPadre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property GrupoNewsletter() As Boolean
        Get
            Return _GrupoNewsletter
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("GrupoNewsletter")
            ' Like visibleWeb, there is no equality check, so assigning the same value still marks
            ' GrupoNewsletter as modified.
            _GrupoNewsletter = StructuralObject.SetValidValue(value, "GrupoNewsletter")
            ReportPropertyChanged("GrupoNewsletter")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this collection out of XML and SOAP serialization, while
    ''' DataMember keeps it in data contract serialization. IsReference on the class lets entities
    ''' reached twice be written once.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_categoriapublicaciones_tipoCategoria", "CategoriaPublicacionesWeb")>
    Public Property CategoriaPublicacionesWeb() As EntityCollection(Of CategoriaPublicacionesWeb)
        Get
            ' Reads the collection from the relationship manager on every call instead of a field.
            ' The relationship and end names must match the EdmRelationshipNavigationProperty
            ' attribute exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of CategoriaPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_tipoCategoria", "CategoriaPublicacionesWeb")
        End Get
        Set(value As EntityCollection(Of CategoriaPublicacionesWeb))
            ' A Nothing value is ignored, so assigning Nothing never clears or detaches the
            ' existing collection. Only a non-Nothing collection is handed to
            ' InitializeRelatedCollection.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of CategoriaPublicacionesWeb)("BRISATRAModel.FK_categoriapublicaciones_tipoCategoria", "CategoriaPublicacionesWeb", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_suscripciones_tiposCategoriaPubWeb", "suscripciones")>
    Public Property suscripciones() As EntityCollection(Of suscripciones)
        Get
            ' Same pattern as CategoriaPublicacionesWeb, but on the
            ' FK_suscripciones_tiposCategoriaPubWeb relationship with the suscripciones end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of suscripciones)("BRISATRAModel.FK_suscripciones_tiposCategoriaPubWeb", "suscripciones")
        End Get
        Set(value As EntityCollection(Of suscripciones))
            ' As with the other collections, Nothing is ignored rather than clearing the
            ' subscriptions.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of suscripciones)("BRISATRAModel.FK_suscripciones_tiposCategoriaPubWeb", "suscripciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb1")>
    Public Property TiposCategoriasPublicacionesWeb1() As EntityCollection(Of TiposCategoriasPublicacionesWeb)
        Get
            ' Both ends of the self relationship use the same relationship name string, which must
            ' match the model exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb1")
        End Get
        Set(value As EntityCollection(Of TiposCategoriasPublicacionesWeb))
            ' Nothing is skipped here too, so the collection of categories pointing to this one
            ' cannot be removed by assigning Nothing.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb1", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb")>
    Public Property TiposCategoriasPublicacionesWeb2() As TiposCategoriasPublicacionesWeb
        Get
            ' Reads Value from the EntityReference for the TiposCategoriasPublicacionesWeb end of
            ' the self relationship. It returns Nothing when the reference holds no category.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb").Value
        End Get
        Set(value As TiposCategoriasPublicacionesWeb)
            ' Accepts any category, including this one; no cycle check happens here. Assigning
            ' Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides this from designer property grids. It exposes the EntityReference
    ''' object itself, which offers Load and EntityKey.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property TiposCategoriasPublicacionesWeb2Reference() As EntityReference(Of TiposCategoriasPublicacionesWeb)
        Get
            ' Returns the same reference that TiposCategoriasPublicacionesWeb2 reads and writes,
            ' so setting Value here has the same effect as assigning
            ' TiposCategoriasPublicacionesWeb2.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb")
        End Get
        Set(value As EntityReference(Of TiposCategoriasPublicacionesWeb))
            ' Nothing is ignored, so the reference object cannot be cleared through this setter.
            If (value IsNot Nothing) Then
                ' The end name passed here must be the same string used by the getter and by
                ' TiposCategoriasPublicacionesWeb2, or a different relationship end would be
                ' initialised.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposCategoriasPublicacionesWeb)("BRISATRAModel.FK_TiposCategoriasPublicacionesWeb_TiposCategoriasPublicacionesWeb", "TiposCategoriasPublicacionesWeb", value)
            End If
        End Set
    End Property

End Class
