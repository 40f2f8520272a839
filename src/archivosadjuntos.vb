' Maps one attachment row onto an Entity Framework ObjectContext entity, so that the object state
' manager can track it, save it and relate it to a document, a stored file and a user. Each scalar
' property keeps its value in a private field and wraps every write between ReportPropertyChanging
' and ReportPropertyChanged, which is how the change tracker learns what to update. The navigation
' properties hold no fields of their own: they read and write through the RelationshipManager
' inherited from EntityObject, keyed by the association names of the model. The factory sets every
' non-nullable column at once and leaves the nullable user id as Nothing.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity of the BRISATRAModel conceptual model. The NamespaceName and Name must match the model
''' exactly, because the object context finds the mapping for this class by them. IsReference:=True
''' makes the data-contract serializer keep object identity, so an attachment and its parent can
''' refer to each other without endless recursion.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="archivosadjuntos")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class archivosadjuntos
    Inherits EntityObject

    #Region "Factory"

    ''' <summary>
    ''' Create a new archivosadjuntos object.
    ''' </summary>
    ''' <param name="idArchivo">Initial value of the idArchivo property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="fecha">Initial value of the Fecha property.</param>
    ''' <param name="idFichero">Initial value of the idFichero property.</param>
    ''' <param name="idDocumento">Initial value of the idDocumento property.</param>
    Public Shared Function Createarchivosadjuntos(idArchivo As Integer, descripcion As String, fecha As Date, idFichero As Integer, idDocumento As Integer) As archivosadjuntos
        ' Builds the entity through the property setters rather than the fields, so each value
        ' passes the same validation; a Nothing descripcion throws here because Descripcion is not
        ' nullable. The new instance is detached, so nothing is saved until it is added to a
        ' context.
        Dim archivosadjuntos As New archivosadjuntos()
        archivosadjuntos.idArchivo = idArchivo
        archivosadjuntos.Descripcion = descripcion
        archivosadjuntos.Fecha = fecha
        archivosadjuntos.idFichero = idFichero
        archivosadjuntos.idDocumento = idDocumento
        Return archivosadjuntos
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' Entity key. The setter reports a change only when the value really differs, because the
    ''' change tracker refuses a reported change to a key property of an attached entity; assigning
    ''' the same id again to a tracked instance stays harmless, while assigning a different one
    ''' throws.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idArchivo() As Integer
        Get
            Return Me._idArchivo
        End Get
        Set
            If Me._idArchivo <> Value Then
                ' Must run before the field changes so the tracker can record the original value;
                ' without this pair the entity would not be marked modified and SaveChanges would
                ' not write the new value.
                Me.ReportPropertyChanging("idArchivo")
                Me._idArchivo = StructuralObject.SetValidValue(Value, "idArchivo")
                Me.ReportPropertyChanged("idArchivo")
            End If
        End Set
    End Property
    Private _idArchivo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' Unlike the key, non-key setters report a change on every assignment, even when the
            ' value is the same.
            Me.ReportPropertyChanging("Descripcion")
            ' The False argument marks the column as non-nullable: SetValidValue throws a
            ' ConstraintException for Nothing, while an empty string passes.
            Me._Descripcion = StructuralObject.SetValidValue(Value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' For Integer and Date values SetValidValue returns the value as given; the call keeps
            ' every setter on the same pattern.
            Me._Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idFichero() As Integer
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(Value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(Value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Integer

    ''' <summary>
    ''' The only nullable column of this entity; Nothing is accepted and is also what the factory
    ''' leaves in place.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(Value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)

    #End Region

    #Region "Navigation Properties"

    ''' <summary>
    ''' Reads and writes the related document through the inherited RelationshipManager; the
    ''' association and role names must match the model exactly or the lookup fails at run time.
    ''' Value is Nothing until the related document is loaded or attached. XmlIgnore and SoapIgnore
    ''' keep XML and SOAP serializers from following the link, while DataMember lets the
    ''' data-contract serializer include it.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntos_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_archivosadjuntos_Documentos", "Documentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_archivosadjuntos_Documentos", "Documentos").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for loading the document explicitly or reading its key
    ''' without loading it. Browsable(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_archivosadjuntos_Documentos", "Documentos")
        End Get
        Set
            ' The setter serves deserialization: it installs a received reference through
            ' InitializeRelatedReference and silently ignores Nothing, so assigning Nothing never
            ' clears the relationship.
            If (Not (Value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_archivosadjuntos_Documentos", "Documentos", Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Documentos, over the FK_archivosadjuntos_Ficheros association.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntos_Ficheros", "Ficheros")> _
    Public Property Ficheros() As Ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_archivosadjuntos_Ficheros", "Ficheros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_archivosadjuntos_Ficheros", "Ficheros").Value = Value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FicherosReference() As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_archivosadjuntos_Ficheros", "Ficheros")
        End Get
        Set
            If (Not (Value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_archivosadjuntos_Ficheros", "Ficheros", Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern again for the user association; callers must handle a Nothing Value.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_archivosadjuntos_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_archivosadjuntos_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_archivosadjuntos_usuarios", "usuarios").Value = Value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_archivosadjuntos_usuarios", "usuarios")
        End Get
        Set
            If (Not (Value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_archivosadjuntos_usuarios", "usuarios", Value)
            End If
        End Set
    End Property

    #End Region

End Class
