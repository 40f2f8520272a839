' Maps one delegacionesvotos entity of the BRISATRAModel conceptual model onto an EntityObject
' that an Entity Framework ObjectContext can track, query and save. Each scalar property keeps its
' value in a private field and wraps every assignment between ReportPropertyChanging and
' ReportPropertyChanged, so the change tracker records the old and new value and marks the
' property for the next save. StructuralObject.SetValidValue applies the nullability that each
' property's EdmScalarPropertyAttribute declares. The shared factory fills the non-nullable
' members. Navigation properties reach the related asambleas and Ficheros entities through the
' RelationshipManager, using relationship names that must match the model's mapping.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel



''' <summary>
''' EdmEntityTypeAttribute binds this class to the entity type delegacionesvotos in the
''' BRISATRAModel namespace, so renaming the class alone does not break the mapping, but changing
''' either string does. IsReference:=true makes DataContract serialization write each entity once
''' and refer back to it, so the cycles created by the navigation properties do not recurse.
''' Serializable allows binary serialization of the fields.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="delegacionesvotos"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class delegacionesvotos
    Inherits EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto delegacionesvotos.
    '''</summary>
    '''<param name="idDelegacionVoto">Valor inicial de la propiedad idDelegacionVoto.</param>
    '''<param name="firmaCorrecta">Valor inicial de la propiedad FirmaCorrecta.</param>
    '''<param name="correctoGeneral">Valor inicial de la propiedad CorrectoGeneral.</param>
    '''<param name="registroManual">Valor inicial de la propiedad RegistroManual.</param>
    '''<param name="idUsuario">Valor inicial de la propiedad idUsuario.</param>
    Public Shared Function Createdelegacionesvotos(ByVal idDelegacionVoto As Integer, ByVal firmaCorrecta As Boolean, ByVal correctoGeneral As Boolean, ByVal registroManual As Boolean, ByVal idUsuario As Integer) As delegacionesvotos
        ' Creates a detached instance with every non-nullable scalar set; all nullable strings,
        ' dates, integers and references stay Nothing until assigned. The values go through the
        ' public setters, so change notifications still fire, but no context is tracking the new
        ' object yet.
        Dim delegacionesvotos As New delegacionesvotos()
        ' Worked case: a fresh object holds 0 in _idDelegacionVoto, so passing 0 makes the key
        ' setter skip both report calls, while passing 5 reports the change and stores 5.
        delegacionesvotos.idDelegacionVoto = idDelegacionVoto
        delegacionesvotos.FirmaCorrecta = firmaCorrecta
        delegacionesvotos.CorrectoGeneral = correctoGeneral
        delegacionesvotos.RegistroManual = registroManual
        ' idUsuario is the only Integer other than the key that the factory requires; idAsamblea,
        ' idFicheroOCSP and idFicheroPDF are nullable and are left Nothing.
        delegacionesvotos.idUsuario = idUsuario
        Return delegacionesvotos
    End Function
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDelegacionVoto() As Integer
        Get
            Return Me._idDelegacionVoto
        End Get
        Set
            ' Unlike every other setter in this class, the key setter compares first and does
            ' nothing when the value is unchanged, so assigning the same key to a tracked entity
            ' raises no notification.
            If (Me._idDelegacionVoto <> Value) Then
                ' For an entity already attached to a context with an EntityKey, Entity Framework
                ' rejects a change to a key property at this call, so a different key value can
                ' only be set before the entity is attached or added.
                Me.ReportPropertyChanging("idDelegacionVoto")
                ' For an Integer the overload without a nullability flag returns the value
                ' unchanged; there is no range check, so 0 and negative keys are accepted here.
                Me._idDelegacionVoto = StructuralObject.SetValidValue(Value, "idDelegacionVoto")
                Me.ReportPropertyChanged("idDelegacionVoto")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until the factory or a setter assigns it; this default is what the equality test
    ''' above compares against on a new object.
    ''' </summary>
    Private _idDelegacionVoto As Integer
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set
            ' No equality test precedes the report calls, so assigning the same string again still
            ' notifies the change tracker and any PropertyChanging and PropertyChanged handlers.
            Me.ReportPropertyChanging("NombreFichero")
            ' The True argument lets Nothing through, matching IsNullable:=true on the attribute
            ' above; the two must stay in agreement, or a null value is either rejected in memory
            ' or refused by the store when saving.
            Me._NombreFichero = StructuralObject.SetValidValue(Value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroColegiadoRepresentadoPDF() As String
        Get
            Return Me._NumeroColegiadoRepresentadoPDF
        End Get
        Set
            Me.ReportPropertyChanging("NumeroColegiadoRepresentadoPDF")
            ' The PDF and SOLDEREL values for the represented member are stored in separate
            ' columns. Nothing here compares them or requires them to match, so any
            ' consistency check must happen where they are filled in.
            Me._NumeroColegiadoRepresentadoPDF = StructuralObject.SetValidValue(Value, true, "NumeroColegiadoRepresentadoPDF")
            Me.ReportPropertyChanged("NumeroColegiadoRepresentadoPDF")
        End Set
    End Property
    Private _NumeroColegiadoRepresentadoPDF As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroColegiadoRepresentadoSOLDEREL() As String
        Get
            Return Me._NumeroColegiadoRepresentadoSOLDEREL
        End Get
        Set
            ' Stored exactly as given; nothing here trims, normalises or compares this value with
            ' its PDF counterpart.
            Me.ReportPropertyChanging("NumeroColegiadoRepresentadoSOLDEREL")
            Me._NumeroColegiadoRepresentadoSOLDEREL = StructuralObject.SetValidValue(Value, true, "NumeroColegiadoRepresentadoSOLDEREL")
            Me.ReportPropertyChanged("NumeroColegiadoRepresentadoSOLDEREL")
        End Set
    End Property
    Private _NumeroColegiadoRepresentadoSOLDEREL As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroColegiadoRepresentantePDF() As String
        Get
            Return Me._NumeroColegiadoRepresentantePDF
        End Get
        Set
            Me.ReportPropertyChanging("NumeroColegiadoRepresentantePDF")
            ' The representative likewise has a PDF column and a SOLDEREL column, each nullable
            ' and independent of the other.
            Me._NumeroColegiadoRepresentantePDF = StructuralObject.SetValidValue(Value, true, "NumeroColegiadoRepresentantePDF")
            Me.ReportPropertyChanged("NumeroColegiadoRepresentantePDF")
        End Set
    End Property
    Private _NumeroColegiadoRepresentantePDF As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroColegiadoRepresentanteSOLDEREL() As String
        Get
            Return Me._NumeroColegiadoRepresentanteSOLDEREL
        End Get
        Set
            Me.ReportPropertyChanging("NumeroColegiadoRepresentanteSOLDEREL")
            Me._NumeroColegiadoRepresentanteSOLDEREL = StructuralObject.SetValidValue(Value, true, "NumeroColegiadoRepresentanteSOLDEREL")
            Me.ReportPropertyChanged("NumeroColegiadoRepresentanteSOLDEREL")
        End Set
    End Property
    Private _NumeroColegiadoRepresentanteSOLDEREL As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreColegiadoRepresentadoPDF() As String
        Get
            Return Me._NombreColegiadoRepresentadoPDF
        End Get
        Set
            ' The name columns follow the same PDF and SOLDEREL split as the number columns, and
            ' nothing in this class ties a name to the number in the matching column.
            Me.ReportPropertyChanging("NombreColegiadoRepresentadoPDF")
            Me._NombreColegiadoRepresentadoPDF = StructuralObject.SetValidValue(Value, true, "NombreColegiadoRepresentadoPDF")
            Me.ReportPropertyChanged("NombreColegiadoRepresentadoPDF")
        End Set
    End Property
    Private _NombreColegiadoRepresentadoPDF As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreColegiadoRepresentadoSOLDEREL() As String
        Get
            Return Me._NombreColegiadoRepresentadoSOLDEREL
        End Get
        Set
            Me.ReportPropertyChanging("NombreColegiadoRepresentadoSOLDEREL")
            Me._NombreColegiadoRepresentadoSOLDEREL = StructuralObject.SetValidValue(Value, true, "NombreColegiadoRepresentadoSOLDEREL")
            Me.ReportPropertyChanged("NombreColegiadoRepresentadoSOLDEREL")
        End Set
    End Property
    Private _NombreColegiadoRepresentadoSOLDEREL As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreColegiadoRepresentantePDF() As String
        Get
            Return Me._NombreColegiadoRepresentantePDF
        End Get
        Set
            Me.ReportPropertyChanging("NombreColegiadoRepresentantePDF")
            Me._NombreColegiadoRepresentantePDF = StructuralObject.SetValidValue(Value, true, "NombreColegiadoRepresentantePDF")
            Me.ReportPropertyChanged("NombreColegiadoRepresentantePDF")
        End Set
    End Property
    Private _NombreColegiadoRepresentantePDF As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreColegiadoRepresentanteSOLDEREL() As String
        Get
            Return Me._NombreColegiadoRepresentanteSOLDEREL
        End Get
        Set
            Me.ReportPropertyChanging("NombreColegiadoRepresentanteSOLDEREL")
            Me._NombreColegiadoRepresentanteSOLDEREL = StructuralObject.SetValidValue(Value, true, "NombreColegiadoRepresentanteSOLDEREL")
            Me.ReportPropertyChanged("NombreColegiadoRepresentanteSOLDEREL")
        End Set
    End Property
    Private _NombreColegiadoRepresentanteSOLDEREL As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CIFColegiadoRepresentado() As String
        Get
            Return Me._CIFColegiadoRepresentado
        End Get
        Set
            ' This is a single column for the represented party, with no separate PDF and SOLDEREL
            ' variants, unlike the number and name fields above.
            Me.ReportPropertyChanging("CIFColegiadoRepresentado")
            Me._CIFColegiadoRepresentado = StructuralObject.SetValidValue(Value, true, "CIFColegiadoRepresentado")
            Me.ReportPropertyChanged("CIFColegiadoRepresentado")
        End Set
    End Property
    Private _CIFColegiadoRepresentado As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CIFFirmantePDF() As String
        Get
            Return Me._CIFFirmantePDF
        End Get
        Set
            ' The signer value has its own column, and this class does not compare it with
            ' CIFColegiadoRepresentado or with any representative number.
            Me.ReportPropertyChanging("CIFFirmantePDF")
            Me._CIFFirmantePDF = StructuralObject.SetValidValue(Value, true, "CIFFirmantePDF")
            Me.ReportPropertyChanged("CIFFirmantePDF")
        End Set
    End Property
    Private _CIFFirmantePDF As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FirmaCorrecta() As Boolean
        Get
            Return Me._FirmaCorrecta
        End Get
        Set
            ' A Boolean can never be Nothing, so IsNullable:=false always holds here; a new object
            ' reads False until the factory or this setter assigns a value.
            Me.ReportPropertyChanging("FirmaCorrecta")
            Me._FirmaCorrecta = StructuralObject.SetValidValue(Value, "FirmaCorrecta")
            Me.ReportPropertyChanged("FirmaCorrecta")
        End Set
    End Property
    Private _FirmaCorrecta As Boolean
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CorrectoGeneral() As Boolean
        Get
            Return Me._CorrectoGeneral
        End Get
        Set
            ' Like every non-key setter, this reports a change even when the value is unchanged,
            ' so toggling to the same flag still raises notifications.
            Me.ReportPropertyChanging("CorrectoGeneral")
            Me._CorrectoGeneral = StructuralObject.SetValidValue(Value, "CorrectoGeneral")
            Me.ReportPropertyChanged("CorrectoGeneral")
        End Set
    End Property
    Private _CorrectoGeneral As Boolean
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RegistroManual() As Boolean
        Get
            Return Me._RegistroManual
        End Get
        Set
            ' RegistroManual is set independently of FirmaCorrecta and CorrectoGeneral; no setter
            ' here derives one flag from another.
            Me.ReportPropertyChanging("RegistroManual")
            Me._RegistroManual = StructuralObject.SetValidValue(Value, "RegistroManual")
            Me.ReportPropertyChanged("RegistroManual")
        End Set
    End Property
    Private _RegistroManual As Boolean
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Mensajes() As String
        Get
            Return Me._Mensajes
        End Get
        Set
            ' Free text with no length check in this class; if the store column is limited,
            ' oversized text fails only when the context saves.
            Me.ReportPropertyChanging("Mensajes")
            Me._Mensajes = StructuralObject.SetValidValue(Value, true, "Mensajes")
            Me.ReportPropertyChanged("Mensajes")
        End Set
    End Property
    Private _Mensajes As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaHoraComprobacion() As  _
            Nullable(Of Date)
        Get
            Return Me._FechaHoraComprobacion
        End Get
        Set
            ' The Nullable(Of Date) overload keeps Nothing as Nothing, which is stored as a null
            ' column; a Date value is kept as passed.
            Me.ReportPropertyChanging("FechaHoraComprobacion")
            Me._FechaHoraComprobacion = StructuralObject.SetValidValue(Value, "FechaHoraComprobacion")
            Me.ReportPropertyChanged("FechaHoraComprobacion")
        End Set
    End Property
    Private _FechaHoraComprobacion As  _
        Nullable(Of Date)
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroOCSP() As  _
            Nullable(Of Integer)
        Get
            Return Me._idFicheroOCSP
        End Get
        Set
            ' Setting this scalar does not call the RelationshipManager, so within this class it
            ' is stored separately from the Ficheros navigation property.
            Me.ReportPropertyChanging("idFicheroOCSP")
            Me._idFicheroOCSP = StructuralObject.SetValidValue(Value, "idFicheroOCSP")
            Me.ReportPropertyChanged("idFicheroOCSP")
        End Set
    End Property
    Private _idFicheroOCSP As  _
        Nullable(Of Integer)
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroPDF() As  _
            Nullable(Of Integer)
        Get
            Return Me._idFicheroPDF
        End Get
        Set
            ' Like idFicheroOCSP, this only stores the integer; the related entity reached through
            ' Ficheros1 is not looked up or loaded when it changes.
            Me.ReportPropertyChanging("idFicheroPDF")
            Me._idFicheroPDF = StructuralObject.SetValidValue(Value, "idFicheroPDF")
            Me.ReportPropertyChanged("idFicheroPDF")
        End Set
    End Property
    Private _idFicheroPDF As  _
        Nullable(Of Integer)
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SHA256FicheroPDF() As String
        Get
            Return Me._SHA256FicheroPDF
        End Get
        Set
            ' The hash is kept as text; nothing here computes it from the file or checks it
            ' against idFicheroPDF or the related Ficheros entity.
            Me.ReportPropertyChanging("SHA256FicheroPDF")
            Me._SHA256FicheroPDF = StructuralObject.SetValidValue(Value, true, "SHA256FicheroPDF")
            Me.ReportPropertyChanged("SHA256FicheroPDF")
        End Set
    End Property
    Private _SHA256FicheroPDF As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAsamblea() As  _
            Nullable(Of Integer)
        Get
            Return Me._idAsamblea
        End Get
        Set
            ' Only the integer is stored; the asambleas navigation property is read and written
            ' through the RelationshipManager, not through this field.
            Me.ReportPropertyChanging("idAsamblea")
            Me._idAsamblea = StructuralObject.SetValidValue(Value, "idAsamblea")
            Me.ReportPropertyChanged("idAsamblea")
        End Set
    End Property
    Private _idAsamblea As  _
        Nullable(Of Integer)
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Integer
        Get
            Return Me._idUsuario
        End Get
        Set
            ' Non-nullable, so a new object holds 0 until assigned; the factory requires a value
            ' so the entity is complete before it is added.
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(Value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Integer
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TextoOCSP() As String
        Get
            Return Me._TextoOCSP
        End Get
        Set
            ' Nullable text with the same unconditional reporting as the other string setters; no
            ' link to idFicheroOCSP is enforced here.
            Me.ReportPropertyChanging("TextoOCSP")
            Me._TextoOCSP = StructuralObject.SetValidValue(Value, true, "TextoOCSP")
            Me.ReportPropertyChanged("TextoOCSP")
        End Set
    End Property
    Private _TextoOCSP As String
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_delegacionesvotos_asambleas", "asambleas")>  _
    Public Property asambleas() As asambleas
        Get
            ' The relationship and role names are plain strings and are resolved only at run
            ' time against the BRISATRAModel mapping. A mismatch compiles but fails when the
            ' property is used. The getter returns Nothing when no assembly entity is attached
            ' to the reference.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asambleas)("BRISATRAModel.FK_delegacionesvotos_asambleas", "asambleas").Value
        End Get
        Set
            ' Assigning an entity sets the reference's Value, and Entity Framework keeps the
            ' inverse side of the relationship in step for tracked objects; assigning Nothing
            ' removes the relationship.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asambleas)("BRISATRAModel.FK_delegacionesvotos_asambleas", "asambleas").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property asambleasReference() As EntityReference(Of asambleas)
        Get
            ' Returns the EntityReference itself rather than the related entity, so callers can
            ' use it to load the assembly explicitly or read its EntityKey without having the
            ' entity in memory.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asambleas)("BRISATRAModel.FK_delegacionesvotos_asambleas", "asambleas")
        End Get
        Set
            ' A Nothing value is ignored, so deserialization or a caller passing Nothing leaves
            ' the existing reference in place instead of clearing it.
            If (Not value Is Nothing) Then
                ' InitializeRelatedReference hooks an externally built reference, such as one
                ' rebuilt by the DataContract serializer through the DataMemberAttribute above,
                ' into this entity's RelationshipManager.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asambleas)("BRISATRAModel.FK_delegacionesvotos_asambleas", "asambleas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_delegacionesvotos_FicheroOCSP", "Ficheros")>  _
    Public Property Ficheros() As Ficheros
        Get
            ' Despite its name, this property follows the FK_delegacionesvotos_FicheroOCSP
            ' relationship; the XmlIgnore and SoapIgnore attributes keep the related file out of
            ' XML and SOAP output, while DataContract serialization still includes it.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroOCSP", "Ficheros").Value
        End Get
        Set
            ' Writes through the same OCSP relationship as the getter; setting Nothing clears that
            ' link and leaves Ficheros1 untouched.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroOCSP", "Ficheros").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            ' Each call asks the RelationshipManager for the reference by name, so a misspelled
            ' relationship name here fails only when this property is read.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroOCSP", "Ficheros")
        End Get
        Set
            ' Ignoring Nothing matches asambleasReference: a serializer or caller that supplies no
            ' reference does not disturb the current one.
            If (Not value Is Nothing) Then
                ' Attaches the supplied reference to the OCSP relationship only; the PDF
                ' relationship has its own reference below.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroOCSP", "Ficheros", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_delegacionesvotos_FicheroPDF", "Ficheros")>  _
    Public Property Ficheros1() As Ficheros
        Get
            ' Ficheros1 follows FK_delegacionesvotos_FicheroPDF; both file relationships use the
            ' same role name Ficheros, so only the relationship string tells the OCSP link and the
            ' PDF link apart, and swapping the two strings would silently exchange the files.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroPDF", "Ficheros").Value
        End Get
        Set
            ' Setting a file here changes only the PDF relationship; the same Ficheros entity can
            ' also be assigned to Ficheros, because the two links are independent.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroPDF", "Ficheros").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible del texto.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property Ficheros1Reference() As EntityReference(Of Ficheros)
        Get
            ' Gives access to the PDF file reference for explicit loading or for reading its key,
            ' in the same way as FicherosReference does for the OCSP relationship.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroPDF", "Ficheros")
        End Get
        Set
            ' Nothing is skipped, as for the other reference setters, so the existing PDF
            ' reference stays in place.
            If (Not value Is Nothing) Then
                ' Hooks the supplied reference into the PDF relationship by name; it must use the
                ' same relationship string as Ficheros1 so that both properties see the same link.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_delegacionesvotos_FicheroPDF", "Ficheros", value)
            End If
        End Set
    End Property
    
End Class
