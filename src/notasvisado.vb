' Entity Framework entity for a note tied to a document. Its scalar properties store values in
' private fields and report each change to the change tracker. Its navigation properties resolve
' the related email, document and two user records through named relationships in the
' RelationshipManager. Read-only properties that are not stored build display text, a note state
' and an expediente-plus-number label from those values and relations. The shared
' ObtieneNombreFicheroNota builds a note file's path from a root directory read from the
' Enumeraciones table, and it can create folders while doing so.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.CompilerServices
Imports System.IO
Imports tsl5.Extensiones
''' <summary>
''' No Metadoc comments available for notasvisado.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="notasvisado"),Serializable(),DataContract(IsReference:=true)>
Partial Public Class notasvisado
    Inherits EntityObject
#Region "Factory Method"
    
    ''' <summary>
    ''' Create a new notasvisado object.
    ''' </summary>
    ''' <param name="idNota">Initial value of the idNota property.</param>
    ''' <param name="idDocumento">Initial value of the idDocumento property.</param>
    ''' <param name="numeroNota">Initial value of the NumeroNota property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    ''' <param name="fecha">Initial value of the Fecha property.</param>
    ''' <param name="faltaFicheroPDF">Initial value of the FaltaFicheroPDF property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="esNotaVisadoHP">Initial value of the EsNotaVisadoHP property.</param>
    ''' <param name="fechaIncorporacion">Initial value of the FechaIncorporacion property.</param>
    Public Shared Function Createnotasvisado(ByVal idNota As Integer, ByVal idDocumento As Integer, ByVal numeroNota As Integer, ByVal tipo As Integer, ByVal fecha As Date, ByVal faltaFicheroPDF As Boolean, ByVal descripcion As String, ByVal esNotaVisadoHP As Boolean, ByVal fechaIncorporacion As Date) As notasvisado
        ' Only the non-nullable properties are set here. The nullable ones (FechaComprobacionPDF,
        ' idUsuario, FechaResolucion, idUsuarioResuelve, idCorreoComunicacion) stay Nothing. Each
        ' assignment goes through its property setter, so the same validation and change
        ' notifications apply as for later edits.
        Dim notasvisado As New notasvisado()
        
        ' idNota is the entity key. Its setter does nothing when the value is unchanged, so
        ' assigning 0 to a fresh object (already 0) reports no change.
        notasvisado.idNota = idNota
        notasvisado.idDocumento = idDocumento
        notasvisado.NumeroNota = numeroNota
        notasvisado.Tipo = tipo
        notasvisado.Fecha = fecha
        notasvisado.FaltaFicheroPDF = faltaFicheroPDF
        notasvisado.Descripcion = descripcion
        notasvisado.EsNotaVisadoHP = esNotaVisadoHP
        notasvisado.FechaIncorporacion = fechaIncorporacion
        
        Return notasvisado
    End Function
#End Region

#Region "Primitive Properties"
    
    ''' <summary>
    ''' No Metadoc comments available for idNota.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),DataMemberAttribute()>  _
    Public Property idNota() As Integer
        Get
            Return Me._idNota
        End Get
        Set(ByVal value As Integer)
            ' This is the only setter here that compares before reporting. The other scalar
            ' setters call ReportPropertyChanging and ReportPropertyChanged on every assignment,
            ' even when the value is the same.
            If Me._idNota <> value Then
                ' ReportPropertyChanging must come before the field is written and
                ' ReportPropertyChanged after it. That order lets the change tracker capture the
                ' old value before the change.
                Me.ReportPropertyChanging("idNota")
                Me._idNota = StructuralObject.SetValidValue(value, "idNota")
                Me.ReportPropertyChanged("idNota")
            End If
        End Set
    End Property
    Private _idNota As Integer
    
    ''' <summary>
    ''' No Metadoc comments available for idDocumento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Integer)
            ' There is no equality check here, so assigning the current value still goes through
            ' the change notifications.
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Integer
    
    ''' <summary>
    ''' No Metadoc comments available for NumeroNota.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property NumeroNota() As Integer
        Get
            Return Me._NumeroNota
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("NumeroNota")
            Me._NumeroNota = StructuralObject.SetValidValue(value, "NumeroNota")
            Me.ReportPropertyChanged("NumeroNota")
        End Set
    End Property
    Private _NumeroNota As Integer
    
    ''' <summary>
    ''' No Metadoc comments available for Tipo.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer
    
    ''' <summary>
    ''' No Metadoc comments available for Fecha.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date
    
    ''' <summary>
    ''' No Metadoc comments available for FaltaFicheroPDF.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property FaltaFicheroPDF() As Boolean
        Get
            Return Me._FaltaFicheroPDF
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FaltaFicheroPDF")
            Me._FaltaFicheroPDF = StructuralObject.SetValidValue(value, "FaltaFicheroPDF")
            Me.ReportPropertyChanged("FaltaFicheroPDF")
        End Set
    End Property
    Private _FaltaFicheroPDF As Boolean
    
    ''' <summary>
    ''' No Metadoc comments available for FechaComprobacionPDF.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()>  _
    Public Property FechaComprobacionPDF() As Nullable(Of Date)
        Get
            Return Me._FechaComprobacionPDF
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaComprobacionPDF")
            ' A Nothing value is accepted and stored, because the property is declared nullable.
            Me._FechaComprobacionPDF = StructuralObject.SetValidValue(value, "FechaComprobacionPDF")
            Me.ReportPropertyChanged("FechaComprobacionPDF")
        End Set
    End Property
    Private _FechaComprobacionPDF As Nullable(Of Date)
    
    ''' <summary>
    ''' No Metadoc comments available for idUsuario.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()>  _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuario")
            ' CreadaPor relies on this value. When it has a value, CreadaPor reads the usuarios
            ' navigation property.
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)
    
    ''' <summary>
    ''' No Metadoc comments available for Descripcion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' The false argument declares the string non-nullable, so
            ' StructuralObject.SetValidValue rejects Nothing with an exception. An empty string is
            ' still accepted.
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    ''' <summary>
    ''' No Metadoc comments available for FechaResolucion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()>  _
    Public Property FechaResolucion() As Nullable(Of Date)
        Get
            Return Me._FechaResolucion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaResolucion")
            ' Estado checks only whether this date has a value. Any date makes the note RESUELTA,
            ' whatever state the related document has.
            Me._FechaResolucion = StructuralObject.SetValidValue(value, "FechaResolucion")
            Me.ReportPropertyChanged("FechaResolucion")
        End Set
    End Property
    Private _FechaResolucion As Nullable(Of Date)
    
    ''' <summary>
    ''' No Metadoc comments available for idUsuarioResuelve.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()>  _
    Public Property idUsuarioResuelve() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioResuelve
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuarioResuelve")
            ' ResueltaPor relies on this value. When it has a value, ResueltaPor reads usuarios1,
            ' not usuarios.
            Me._idUsuarioResuelve = StructuralObject.SetValidValue(value, "idUsuarioResuelve")
            Me.ReportPropertyChanged("idUsuarioResuelve")
        End Set
    End Property
    Private _idUsuarioResuelve As Nullable(Of Integer)
    
    ''' <summary>
    ''' No Metadoc comments available for EsNotaVisadoHP.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property EsNotaVisadoHP() As Boolean
        Get
            Return Me._EsNotaVisadoHP
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("EsNotaVisadoHP")
            Me._EsNotaVisadoHP = StructuralObject.SetValidValue(value, "EsNotaVisadoHP")
            Me.ReportPropertyChanged("EsNotaVisadoHP")
        End Set
    End Property
    Private _EsNotaVisadoHP As Boolean
    
    ''' <summary>
    ''' No Metadoc comments available for FechaIncorporacion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),DataMemberAttribute()>  _
    Public Property FechaIncorporacion() As Date
        Get
            Return Me._FechaIncorporacion
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("FechaIncorporacion")
            Me._FechaIncorporacion = StructuralObject.SetValidValue(value, "FechaIncorporacion")
            Me.ReportPropertyChanged("FechaIncorporacion")
        End Set
    End Property
    Private _FechaIncorporacion As Date
    
    ''' <summary>
    ''' No Metadoc comments available for idCorreoComunicacion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()>  _
    Public Property idCorreoComunicacion() As Nullable(Of Integer)
        Get
            Return Me._idCorreoComunicacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCorreoComunicacion")
            Me._idCorreoComunicacion = StructuralObject.SetValidValue(value, "idCorreoComunicacion")
            Me.ReportPropertyChanged("idCorreoComunicacion")
        End Set
    End Property
    Private _idCorreoComunicacion As Nullable(Of Integer)

#End Region

#Region "Navigation Properties"
    
    ''' <summary>
    ''' No Metadoc comments available for Correos.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_notasvisado_Correos", "Correos")>  _
    Public Property Correos() As Correos
        Get
            ' Reading Value gives whatever entity the reference currently holds. It is Nothing
            ' unless the related Correos has been loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_notasvisado_Correos", "Correos").Value
        End Get
        Set(ByVal value As Correos)
            ' Assigning an entity sets this relationship in the RelationshipManager. Assigning
            ' Nothing removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_notasvisado_Correos", "Correos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for Correos.
    ''' </summary>
    <BrowsableAttribute(false),DataMemberAttribute()>  _
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            ' Returns the EntityReference itself rather than the entity, so callers can check
            ' IsLoaded or call Load before reading Correos.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_notasvisado_Correos", "Correos")
        End Get
        Set(ByVal value As EntityReference(Of Correos))
            ' A Nothing value is ignored and the existing reference stays. A non-null reference is
            ' handed to InitializeRelatedReference, which lets a deserialized reference be
            ' attached to this entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_notasvisado_Correos", "Correos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for Documentos.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_notasvisado_Documentos", "Documentos")>  _
    Public Property Documentos() As Documentos
        Get
            ' Like Correos, this is Nothing until the document is loaded or attached. Estado,
            ' NumeroExpedienteDocumentoNota and the null-date path depend on it being present.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_notasvisado_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_notasvisado_Documentos", "Documentos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for Documentos.
    ''' </summary>
    <BrowsableAttribute(false),DataMemberAttribute()>  _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_notasvisado_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            ' Same pattern as CorreosReference: a Nothing value leaves the current reference as it
            ' is.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_notasvisado_Documentos", "Documentos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for usuarios.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_notasvisado_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            ' Resolved through FK_notasvisado_usuarios. CreadaPor reads this one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for usuarios.
    ''' </summary>
    <BrowsableAttribute(false),DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for usuarios1.
    ''' </summary>
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_notasvisado_usuarios1", "usuarios")>  _
    Public Property usuarios1() As usuarios
        Get
            ' Uses the same target role "usuarios" as the usuarios property, but a different
            ' relationship, FK_notasvisado_usuarios1. Only the relationship name separates the two
            ' user links. ResueltaPor reads this one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios1", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios1", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Metadoc comments available for usuarios1.
    ''' </summary>
    <BrowsableAttribute(false),DataMemberAttribute()>  _
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios1", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            ' A Nothing value is ignored, as in the other Reference setters.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_notasvisado_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

#End Region

#Region "Propiedades Computadas no persistentes"

    ''' <summary>
    '''     Descripción del usuario responsable de crear la nota.
    ''' </summary>
    Public ReadOnly Property CreadaPor As String
        Get
            ' Returns an empty string when idUsuario is Nothing. When idUsuario has a value, the
            ' usuarios entity must already be loaded, otherwise reading .Usuario on Nothing
            ' throws.
            If Me.idUsuario.HasValue Then Return Me.usuarios.Usuario
            Return ""
        End Get
    End Property

    ''' <summary>
    '''     Descripción del usuario responsable de resolver la nota.
    ''' </summary>
    Public ReadOnly Property ResueltaPor As String
        Get
            ' Same rule as CreadaPor, but checks idUsuarioResuelve and reads the usuarios1
            ' relation.
            If Me.idUsuarioResuelve.HasValue Then Return Me.usuarios1.Usuario
            Return ""
        End Get
    End Property

    ''' <summary>
    '''     Descripción del tipo de nota.
    ''' </summary>
    Public ReadOnly Property DescripcionTipo As String
        Get
            ' The stored integer is cast to TipoNotaEnum. 0, 1 and 2 give the member names, while
            ' an undefined value such as 5 makes ToString return "5".
            Return DirectCast(Me.Tipo, TipoNotaEnum).ToString
        End Get
    End Property


    ''' <summary>
    '''     Tipo de datos para el campo Tipo
    ''' </summary>
    Public Enum TipoNotaEnum
        ''' <summary>
        ''' No explicit values, so the members are numbered 0, 1 and 2 in declaration order.
        ''' Reordering them would change how the stored Tipo values read.
        ''' </summary>
        PARALIZACIÓN
        INFORMATIVA
        RESOLUCIÓN
    End Enum

    ''' <summary>
    ''' Has no Edm or DataMember attribute, so the context neither persists nor loads it. It only
    ''' holds a stream set by callers on this instance.
    ''' </summary>
    Dim _FicheroTMP As MemoryStream
    Public Property FicheroTMP As MemoryStream
        Get
            Return _FicheroTMP
        End Get
        Set(value As MemoryStream)
            _FicheroTMP = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Builds a path under the CONF.DIRJALBEREN root. With a non-empty NRL, the name is NRL_NN.ext
    ''' in a folder named after the NRL's first hyphen segment. Example: NRL "2021-0045", note 3,
    ''' "pdf" gives root &amp; "NOTASVISADO\2021\2021-0045_03.pdf". The fallback naming is used when
    ''' NRL is empty, or when FuerzaExistenciaFichero is True and that file is absent. With
    ''' FuerzaExistenciaFichero False, the primary name is returned even if no file exists.
    ''' </summary>
    Public Shared Function ObtieneNombreFicheroNota(ByVal bd As BRISATRAEntities, ByVal d As Documentos, Numeronota As Integer, ByVal Extension As String, ByVal FuerzaExistenciaFichero As Boolean) As String
        ObtieneNombreFicheroNota = ""

        ' First throws if no Enumeraciones row has this Codigo. The root is joined to
        ' "NOTASVISADO\" by plain concatenation, so the stored value needs its own trailing
        ' separator.
        Dim strRoot As String = bd.Enumeraciones.First(Function(x) x.Codigo = "CONF.DIRJALBEREN").ValorAlfabeticoLargo

        Dim d1 As String = d.NRL.NothingAVacio
        Dim nombrefichero As String = ""
        Dim strDir As String
        If d1 <> "" Then
            ' Split("-")(0) keeps the text before the first hyphen. If NRL has no hyphen, the
            ' whole NRL becomes the folder name.
            strDir = strRoot & "NOTASVISADO\" & d1.Split("-")(0) & "\"
            ' The folder is prepared even when the caller only wants a name, so calling this can
            ' change the file system.
            If Not IO.Directory.Exists(strDir) Then tsl5.Utilidades.CreaEstructuraDirectorio(strDir)
            ' PadLeft only widens and never truncates: 3 becomes "03", 12 stays "12", 123 stays
            ' "123".
            nombrefichero = strDir & d1 & "_" & Numeronota.ToString.PadLeft(2, "0") & "." & Extension
        End If

        ' File.Exists is evaluated first, so the file system is checked even when
        ' FuerzaExistenciaFichero is False. The result matters only when FuerzaExistenciaFichero
        ' is True.
        If nombrefichero = "" OrElse
            (Not IO.File.Exists(nombrefichero) AndAlso FuerzaExistenciaFichero) Then
            'Creamos un Nombre de fichero alternativo
            Dim n As String

            ' Slashes become hyphens, so the expediente number can serve as a file name and be
            ' split on "-". Example: "21/123" becomes "21-123".
            n = d.NumeroExpedienteDocumento.Replace("/", "-")

            Dim year As String = n.Split("-")(0)
            ' A first segment starting with "A" goes to the literal folder "19XX" and skips the
            ' numeric test.
            If year.StartsWith("A") Then
                year = "19XX"
            Else
                ' The first segment must convert with CInt here. Values above 50 go to "19XX", and
                ' 50 or below are prefixed with "20". Examples: "98" gives "19XX", "21" gives
                ' "2021", "50" gives "2050".
                If CInt(year) > 50 Then
                    year = "19XX"
                Else
                    year = "20" & year
                End If
            End If
            ' No trailing separator is added here. The backslash is added when the file name is
            ' joined below.
            strDir = strRoot & "NOTASVISADO_ND\" & year
            If Not IO.Directory.Exists(strDir) Then tsl5.Utilidades.CreaEstructuraDirectorio(strDir)

            ' Uses a hyphen before the padded number, where the primary name uses an underscore.
            ' Example: "21-123", note 3, "pdf" gives root & "NOTASVISADO_ND\2021\21-123-03.pdf".
            Dim nombre As String = n & "-" & Numeronota.ToString.PadLeft(2, "0")
            nombrefichero = strDir & "\" & nombre & "." & Extension

        End If

        ' The fallback path is returned without checking that its file exists.
        Return nombrefichero
    End Function

    Public ReadOnly Property NumeroExpedienteDocumentoNota As String
        Get
            ' Requires Documentos to be loaded. The expediente number keeps its slashes here,
            ' unlike the file name. Example: "21/123" with note 4 gives "21/123_04".
            Return Documentos.NumeroExpedienteDocumento & "_" & NumeroNota.ToString.PadLeft(2, "0")
        End Get
    End Property

    Public ReadOnly Property DescripcionEstado As String
        Get
            ' Turns the enum member name into display text. Example: PENDIENTE_REVISIÓN_SOLDEREL
            ' becomes "PENDIENTE REVISIÓN SOLDEREL". Reading this goes through Estado, so it has
            ' the same dependence on Documentos.
            Return Estado.ToString.Replace("_", " ")
        End Get
    End Property
    Enum    EstadoNotaEnum
        ''' <summary>
        ''' Explicit values fix the numbers, so reordering members does not change them. DESCONOCIDO
        ''' sits apart at 100, outside the 0 to 2 range of the known states.
        ''' </summary>
        PENDIENTE_RESOLUCIÓN_COLEGIADO = 0
        PENDIENTE_REVISIÓN_SOLDEREL = 1
        RESUELTA = 2
        DESCONOCIDO = 100
    End Enum
    ''' <summary>
    ''' A resolution date takes precedence over the document state. Without one, a document state of
    ''' 7 gives PENDIENTE_REVISIÓN_SOLDEREL, any other state gives PENDIENTE_RESOLUCIÓN_COLEGIADO,
    ''' and no state gives DESCONOCIDO. The related Documentos must be available whenever
    ''' FechaResolucion is empty, or this throws.
    ''' </summary>
    Public ReadOnly Property Estado As EstadoNotaEnum
        Get
            If Me.FechaResolucion.HasValue Then
                Return EstadoNotaEnum.RESUELTA
            Else
                ' This is the only place where the related document is dereferenced. When
                ' FechaResolucion has a value, this branch is never reached and Documentos is not
                ' needed.
                If Documentos.idEstado.HasValue Then
                    If Me.Documentos.idEstado.Value = 7 Then
                        Return EstadoNotaEnum.PENDIENTE_REVISIÓN_SOLDEREL
                    Else
                        Return EstadoNotaEnum.PENDIENTE_RESOLUCIÓN_COLEGIADO
                    End If
                Else
                    Return EstadoNotaEnum.DESCONOCIDO
                End If
            End If
        End Get
    End Property


End Class
