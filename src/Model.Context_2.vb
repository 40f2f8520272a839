' Defines two Entity Framework entity classes of the BRISATRAModel conceptual model: newsletter,
' which holds a newsletter's name, dates, flags and two optional file ids, and
' NewsletterPublicacionesWeb, a row that pairs one newsletter with one PublicacionesWeb. Every
' scalar setter wraps its write in ReportPropertyChanging and ReportPropertyChanged so the change
' tracker sees the edit, while SetValidValue applies the model's nullability rule. Navigation
' properties keep no fields of their own; they ask the RelationshipManager for the related end by
' relationship and role name. The collection newsletter.NewsletterPublicacionesWeb and the
' reference NewsletterPublicacionesWeb.newsletter name the same relationship,
' FK_PublicacioesNewsletter_Newsletter, so they are the two ends of one association.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization



<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="newsletter"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class newsletter
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Crear un nuevo objeto newsletter inicializando las propiedades necesarias.
    '''</summary>
    Public Shared Function Createnewsletter(ByVal idNewsletter As Integer, ByVal nombre As String, ByVal fechaAlta As Date, ByVal desarrollo As Boolean, ByVal automatico As Boolean, ByVal enDesarrollo As Boolean, ByVal incluirCabecera As Boolean, ByVal incluirPie As Boolean, ByVal incluirMargenes As Boolean, ByVal quitarFecha As Boolean) As newsletter
        ' Only the non-nullable members are passed in, so FechaEnvio, FechaEnvioProgramado,
        ' idFicheroHTML and idFicheroListaEmails stay Nothing and no navigation is set. Each
        ' assignment goes through the property setter, so the same change reporting and validation
        ' run as for a later edit; for example, a Nothing nombre makes the Nombre setter throw.
        Dim newsletter As New newsletter()
        newsletter.idNewsletter = idNewsletter
        newsletter.Nombre = nombre
        newsletter.FechaAlta = fechaAlta
        newsletter.Desarrollo = desarrollo
        newsletter.Automatico = automatico
        newsletter.EnDesarrollo = enDesarrollo
        newsletter.IncluirCabecera = incluirCabecera
        newsletter.IncluirPie = incluirPie
        newsletter.IncluirMargenes = incluirMargenes
        newsletter.QuitarFecha = quitarFecha
        Return newsletter
    End Function
    
    #End Region

    #Region "Primitive Properties"
    
    ''' <summary>
    ''' Entity key of the newsletter; the attribute marks it as key and non-nullable, and DataMember
    ''' includes it when the object is written by DataContractSerializer.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idNewsletter() As Integer
        Get
            Return Me._idNewsletter
        End Get
        Set
            ' The equality guard makes assigning the current key a no-op. With the key at 5,
            ' setting 5 reports nothing, while setting 7 reports changing, stores 7 and then
            ' reports changed. A fresh object starts at 0, so Createnewsletter(0, ...) leaves the
            ' field untouched and raises no reports.
            If (Me._idNewsletter <> value) Then
                Me.ReportPropertyChanging("idNewsletter")
                Me._idNewsletter = StructuralObject.SetValidValue(value, "idNewsletter")
                Me.ReportPropertyChanged("idNewsletter")
            End If
        End Set
    End Property
    Private _idNewsletter As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            ' Unlike the key, the non-key setters have no equality check, so assigning the same
            ' value still raises both notifications.
            Me.ReportPropertyChanging("Nombre")
            ' The false argument is the nullability flag, so a Nothing value is rejected with an
            ' exception before the field changes, though ReportPropertyChanging has already fired
            ' by then.
            Me._Nombre = StructuralObject.SetValidValue(value, false, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaAlta() As Date
        Get
            Return Me._FechaAlta
        End Get
        Set
            Me.ReportPropertyChanging("FechaAlta")
            ' Value-type overload: a Date cannot be Nothing, so SetValidValue just hands the value
            ' back here.
            Me._FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As Date
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEnvio() As Nullable(Of Date)
        Get
            Return Me._FechaEnvio
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvio")
            ' Nullable overload: Nothing is accepted and stored because the property is declared
            ' IsNullable true.
            Me._FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            Me.ReportPropertyChanged("FechaEnvio")
        End Set
    End Property
    Private _FechaEnvio As Nullable(Of Date)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEnvioProgramado() As Nullable(Of Date)
        Get
            Return Me._FechaEnvioProgramado
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvioProgramado")
            ' Same pattern as FechaEnvio; the two dates are independent, and nothing here checks
            ' one against the other.
            Me._FechaEnvioProgramado = StructuralObject.SetValidValue(value, "FechaEnvioProgramado")
            Me.ReportPropertyChanged("FechaEnvioProgramado")
        End Set
    End Property
    Private _FechaEnvioProgramado As Nullable(Of Date)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Desarrollo() As Boolean
        Get
            Return Me._Desarrollo
        End Get
        Set
            Me.ReportPropertyChanging("Desarrollo")
            Me._Desarrollo = StructuralObject.SetValidValue(value, "Desarrollo")
            Me.ReportPropertyChanged("Desarrollo")
        End Set
    End Property
    Private _Desarrollo As Boolean
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Automatico() As Boolean
        Get
            Return Me._Automatico
        End Get
        Set
            Me.ReportPropertyChanging("Automatico")
            Me._Automatico = StructuralObject.SetValidValue(value, "Automatico")
            Me.ReportPropertyChanged("Automatico")
        End Set
    End Property
    Private _Automatico As Boolean
    
    ''' <summary>
    ''' Optional numeric id, stored as given; this setter writes only the number and does not touch
    ''' the Ficheros navigation property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroHTML() As Nullable(Of Integer)
        Get
            Return Me._idFicheroHTML
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroHTML")
            Me._idFicheroHTML = StructuralObject.SetValidValue(value, "idFicheroHTML")
            Me.ReportPropertyChanged("idFicheroHTML")
        End Set
    End Property
    Private _idFicheroHTML As Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroListaEmails() As Nullable(Of Integer)
        Get
            Return Me._idFicheroListaEmails
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroListaEmails")
            Me._idFicheroListaEmails = StructuralObject.SetValidValue(value, "idFicheroListaEmails")
            Me.ReportPropertyChanged("idFicheroListaEmails")
        End Set
    End Property
    Private _idFicheroListaEmails As Nullable(Of Integer)
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EnDesarrollo() As Boolean
        Get
            Return Me._EnDesarrollo
        End Get
        Set
            Me.ReportPropertyChanging("EnDesarrollo")
            Me._EnDesarrollo = StructuralObject.SetValidValue(value, "EnDesarrollo")
            Me.ReportPropertyChanged("EnDesarrollo")
        End Set
    End Property
    Private _EnDesarrollo As Boolean
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IncluirCabecera() As Boolean
        Get
            Return Me._IncluirCabecera
        End Get
        Set
            Me.ReportPropertyChanging("IncluirCabecera")
            Me._IncluirCabecera = StructuralObject.SetValidValue(value, "IncluirCabecera")
            Me.ReportPropertyChanged("IncluirCabecera")
        End Set
    End Property
    Private _IncluirCabecera As Boolean
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IncluirPie() As Boolean
        Get
            Return Me._IncluirPie
        End Get
        Set
            Me.ReportPropertyChanging("IncluirPie")
            Me._IncluirPie = StructuralObject.SetValidValue(value, "IncluirPie")
            Me.ReportPropertyChanged("IncluirPie")
        End Set
    End Property
    Private _IncluirPie As Boolean
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IncluirMargenes() As Boolean
        Get
            Return Me._IncluirMargenes
        End Get
        Set
            Me.ReportPropertyChanging("IncluirMargenes")
            Me._IncluirMargenes = StructuralObject.SetValidValue(value, "IncluirMargenes")
            Me.ReportPropertyChanged("IncluirMargenes")
        End Set
    End Property
    Private _IncluirMargenes As Boolean
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property QuitarFecha() As Boolean
        Get
            Return Me._QuitarFecha
        End Get
        Set
            Me.ReportPropertyChanging("QuitarFecha")
            Me._QuitarFecha = StructuralObject.SetValidValue(value, "QuitarFecha")
            Me.ReportPropertyChanged("QuitarFecha")
        End Set
    End Property
    Private _QuitarFecha As Boolean
    
    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' Navigation to a Ficheros entity over FK_newsletter_Ficheros_HTML. XmlIgnore and SoapIgnore
    ''' stop the XML and SOAP serializers from walking into related entities, while DataMember still
    ''' lets DataContractSerializer include them, and IsReference on the class writes repeated
    ''' objects as references so cycles do not recurse.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_newsletter_Ficheros_HTML", "Ficheros")>  _
    Public Property Ficheros() As Ficheros
        Get
            ' Returns the entity at the Ficheros end of this relationship; Nothing means no entity
            ' is related through it at the time of the call.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_HTML", "Ficheros").Value
        End Get
        Set
            ' Assigning Nothing removes the relationship; assigning an entity replaces whatever
            ' was related before, since this end holds at most one Ficheros.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_HTML", "Ficheros").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can call Load, check IsLoaded or read
    ''' EntityKey; Browsable false hides it from designers and property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_HTML", "Ficheros")
        End Get
        Set
            ' A Nothing value is ignored rather than clearing anything, so the existing reference
            ' stays in place; a non-null reference is wired in through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_HTML", "Ficheros", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second navigation to Ficheros, over FK_newsletter_Ficheros_ListaEmails. It shares the role
    ''' name "Ficheros" with the first, so only the relationship name tells the two apart, and
    ''' swapping the two strings would read or write the other association without any error.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_newsletter_Ficheros_ListaEmails", "Ficheros")>  _
    Public Property Ficheros1() As Ficheros
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_ListaEmails", "Ficheros").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_ListaEmails", "Ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property Ficheros1Reference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_ListaEmails", "Ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_newsletter_Ficheros_ListaEmails", "Ficheros", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Many side of FK_PublicacioesNewsletter_Newsletter; the relationship name is spelled as in
    ''' the model and must match the string used by NewsletterPublicacionesWeb.newsletter exactly.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacioesNewsletter_Newsletter", "NewsletterPublicacionesWeb")>  _
    Public Property NewsletterPublicacionesWeb() As EntityCollection(Of NewsletterPublicacionesWeb)
        Get
            ' Returns the live EntityCollection, not a snapshot; Add and Remove on it change the
            ' relationship itself, and the newsletter reference of each affected link row follows.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of NewsletterPublicacionesWeb)("BRISATRAModel.FK_PublicacioesNewsletter_Newsletter", "NewsletterPublicacionesWeb")
        End Get
        Set
            ' As with the references, Nothing is ignored, and a non-null collection is wired in
            ' through InitializeRelatedCollection, which lets a deserialized collection be
            ' attached to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of NewsletterPublicacionesWeb)("BRISATRAModel.FK_PublicacioesNewsletter_Newsletter", "NewsletterPublicacionesWeb", value)
            End If
        End Set
    End Property
    
    #End Region
End Class

<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="NewsletterPublicacionesWeb"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class NewsletterPublicacionesWeb
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Crear un nuevo objeto NewsletterPublicacionesWeb inicializando las propiedades necesarias.
    '''</summary>
    Public Shared Function CreateNewsletterPublicacionesWeb(ByVal idPublicacionWebNewsletter As Integer, ByVal idNewsletter As Integer, ByVal idPublicacionWeb As Integer) As NewsletterPublicacionesWeb
        ' The new link row gets only its key and the two id values; its newsletter and
        ' PublicacionesWeb navigations stay empty until they are set.
        Dim newsletterPublicacionesWeb As New NewsletterPublicacionesWeb()
        newsletterPublicacionesWeb.idPublicacionWebNewsletter = idPublicacionWebNewsletter
        newsletterPublicacionesWeb.idNewsletter = idNewsletter
        newsletterPublicacionesWeb.idPublicacionWeb = idPublicacionWeb
        Return newsletterPublicacionesWeb
    End Function
    
    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPublicacionWebNewsletter() As Integer
        Get
            Return Me._idPublicacionWebNewsletter
        End Get
        Set
            ' Same equality guard as newsletter.idNewsletter: reassigning the current key raises
            ' no notifications, and only a different value is reported and stored.
            If (Me._idPublicacionWebNewsletter <> value) Then
                Me.ReportPropertyChanging("idPublicacionWebNewsletter")
                Me._idPublicacionWebNewsletter = StructuralObject.SetValidValue(value, "idPublicacionWebNewsletter")
                Me.ReportPropertyChanged("idPublicacionWebNewsletter")
            End If
        End Set
    End Property
    Private _idPublicacionWebNewsletter As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idNewsletter() As Integer
        Get
            Return Me._idNewsletter
        End Get
        Set
            ' Holds the newsletter id as a plain integer; like the other non-key setters, it
            ' reports a change even when the value is equal to the current one.
            Me.ReportPropertyChanging("idNewsletter")
            Me._idNewsletter = StructuralObject.SetValidValue(value, "idNewsletter")
            Me.ReportPropertyChanged("idNewsletter")
        End Set
    End Property
    Private _idNewsletter As Integer
    
    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPublicacionWeb() As Integer
        Get
            Return Me._idPublicacionWeb
        End Get
        Set
            ' Same unguarded pattern as idNewsletter; this setter writes only the number and does
            ' not touch the PublicacionesWeb navigation.
            Me.ReportPropertyChanging("idPublicacionWeb")
            Me._idPublicacionWeb = StructuralObject.SetValidValue(value, "idPublicacionWeb")
            Me.ReportPropertyChanged("idPublicacionWeb")
        End Set
    End Property
    Private _idPublicacionWeb As Integer
    
    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' Single-valued end of FK_PublicacioesNewsletter_Newsletter, the counterpart of
    ''' newsletter.NewsletterPublicacionesWeb.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacioesNewsletter_Newsletter", "newsletter")>  _
    Public Property newsletter() As newsletter
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of newsletter)("BRISATRAModel.FK_PublicacioesNewsletter_Newsletter", "newsletter").Value
        End Get
        Set
            ' Because both names resolve to the same association, assigning a newsletter here also
            ' places this row in that newsletter's NewsletterPublicacionesWeb collection, and
            ' assigning Nothing takes it out.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of newsletter)("BRISATRAModel.FK_PublicacioesNewsletter_Newsletter", "newsletter").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Backs the newsletter navigation with the same relationship and role strings; its setter
    ''' ignores Nothing, like FicherosReference.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property newsletterReference() As EntityReference(Of newsletter)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of newsletter)("BRISATRAModel.FK_PublicacioesNewsletter_Newsletter", "newsletter")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of newsletter)("BRISATRAModel.FK_PublicacioesNewsletter_Newsletter", "newsletter", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-valued end toward PublicacionesWeb over FK_PublicacionesNewsletter_PublicacionesWeb;
    ''' together with the newsletter navigation, this gives each row one newsletter and one
    ''' publication.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PublicacionesNewsletter_PublicacionesWeb", "PublicacionesWeb")>  _
    Public Property PublicacionesWeb() As PublicacionesWeb
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesNewsletter_PublicacionesWeb", "PublicacionesWeb").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesNewsletter_PublicacionesWeb", "PublicacionesWeb").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PublicacionesWebReference() As EntityReference(Of PublicacionesWeb)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesNewsletter_PublicacionesWeb", "PublicacionesWeb")
        End Get
        Set
            ' Nothing is ignored so the current reference is kept; a non-null reference is
            ' attached through InitializeRelatedReference, in the same way as the other reference
            ' setters.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_PublicacionesNewsletter_PublicacionesWeb", "PublicacionesWeb", value)
            End If
        End Set
    End Property
    
    #End Region
End Class
