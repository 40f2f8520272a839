' Maps one BRISATRAModel registroencadenado row to an Entity Framework EntityObject. It stores a
' file's serial number, name, date and hash, next to a second serial number, name, date and hash
' labelled as the previous entry, plus two Integer algorithm selectors and a Boolean flag.
' idRegistroEncadenado alone is the entity key, and only its setter compares values before
' notifying the change tracker. The factory takes exactly the eleven non-nullable members, and the
' four required strings reject Nothing through SetValidValue. The class stores these values but
' never computes or compares hashes, and a Documentos navigation property reaches a related
' Documentos entity through the relationship manager.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="registroencadenado")> _
<Serializable()> _
<DataContract(IsReference:=True)> _
Public Class registroencadenado
    Inherits EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new registroencadenado object.
    ''' </summary>
    ''' <param name="idRegistroEncadenado">Initial value of idRegistroEncadenado.</param>
    ''' <param name="numeroSerie">Initial value of NumeroSerie.</param>
    ''' <param name="nombreFichero">Initial value of NombreFichero.</param>
    ''' <param name="fechaArchivo">Initial value of FechaArchivo.</param>
    ''' <param name="hash">Initial value of Hash.</param>
    ''' <param name="numeroSerieAnterior">Initial value of NumeroSerieAnterior.</param>
    ''' <param name="nombreFicheroAnterior">Initial value of NombreFicheroAnterior.</param>
    ''' <param name="algoritmoHash">Initial value of AlgoritmoHash.</param>
    ''' <param name="algoritmoEncadenamiento">Initial value of AlgoritmoEncadenamiento.</param>
    ''' <param name="ficheroNoExistente">Initial value of FicheroNoExistente.</param>
    ''' <param name="hashAnterior">Initial value of HashAnterior.</param>
    Public Shared Function Createregistroencadenado(ByVal idRegistroEncadenado As Integer, ByVal numeroSerie As Integer, ByVal nombreFichero As String, ByVal fechaArchivo As Date, ByVal hash As String, ByVal numeroSerieAnterior As Integer, ByVal nombreFicheroAnterior As String, ByVal algoritmoHash As Integer, ByVal algoritmoEncadenamiento As Integer, ByVal ficheroNoExistente As Boolean, ByVal hashAnterior As String) As registroencadenado
        ' All fields start at type defaults. The factory then writes every required member through
        ' its setter, so a required string passed as Nothing fails here rather than later.
        Dim registroencadenado As New registroencadenado()
        registroencadenado.idRegistroEncadenado = idRegistroEncadenado
        registroencadenado.NumeroSerie = numeroSerie
        ' Passing Nothing for nombreFichero, hash, nombreFicheroAnterior or hashAnterior throws a
        ' ConstraintException from SetValidValue, and the partly built object is never returned.
        registroencadenado.NombreFichero = nombreFichero
        ' FechaArchivoAnterior, FechaUltimaComprobacion and idDocumento are nullable and not
        ' factory parameters, so they stay Nothing until the caller sets them.
        registroencadenado.FechaArchivo = fechaArchivo
        registroencadenado.Hash = hash
        registroencadenado.NumeroSerieAnterior = numeroSerieAnterior
        registroencadenado.NombreFicheroAnterior = nombreFicheroAnterior
        registroencadenado.AlgoritmoHash = algoritmoHash
        registroencadenado.AlgoritmoEncadenamiento = algoritmoEncadenamiento
        registroencadenado.FicheroNoExistente = ficheroNoExistente
        ' HashAnterior is required too, so even the first record in a sequence needs a non-Nothing
        ' value here.
        registroencadenado.HashAnterior = hashAnterior
        ' Returned without being added to any context.
        Return registroencadenado
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idRegistroEncadenado() As Integer
        Get
            Return Me._idRegistroEncadenado
        End Get
        Set(ByVal value As Integer)
            ' The only compare-before-write setter in this class. Assigning the current key value,
            ' such as 12 when the field holds 12, sends no notification.
            If (Me._idRegistroEncadenado <> value) Then
                Me.ReportPropertyChanging("idRegistroEncadenado")
                Me._idRegistroEncadenado = StructuralObject.SetValidValue(value, "idRegistroEncadenado")
                Me.ReportPropertyChanged("idRegistroEncadenado")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Sole entity key; it holds 0 until assigned.
    ''' </summary>
    Private _idRegistroEncadenado As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property NumeroSerie() As Integer
        Get
            Return Me._NumeroSerie
        End Get
        Set(ByVal value As Integer)
            ' Required non-key members still notify on every assignment, even of an equal value.
            Me.ReportPropertyChanging("NumeroSerie")
            Me._NumeroSerie = StructuralObject.SetValidValue(value, "NumeroSerie")
            Me.ReportPropertyChanged("NumeroSerie")
        End Set
    End Property
    Private _NumeroSerie As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NombreFichero")
            ' False makes the string required: SetValidValue throws a ConstraintException for
            ' Nothing instead of storing it.
            Me._NombreFichero = StructuralObject.SetValidValue(value, False, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property FechaArchivo() As Date
        Get
            Return Me._FechaArchivo
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("FechaArchivo")
            ' A non-nullable Date, stored without range or time-zone adjustment.
            Me._FechaArchivo = StructuralObject.SetValidValue(value, "FechaArchivo")
            Me.ReportPropertyChanged("FechaArchivo")
        End Set
    End Property
    Private _FechaArchivo As Date

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property Hash() As String
        Get
            Return Me._Hash
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Hash")
            ' Stored exactly as given; nothing here recomputes the hash, normalizes its case or
            ' checks it against a file.
            Me._Hash = StructuralObject.SetValidValue(value, False, "Hash")
            Me.ReportPropertyChanged("Hash")
        End Set
    End Property
    Private _Hash As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property NumeroSerieAnterior() As Integer
        Get
            Return Me._NumeroSerieAnterior
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("NumeroSerieAnterior")
            ' Not compared with NumeroSerie; any pair of values can be stored.
            Me._NumeroSerieAnterior = StructuralObject.SetValidValue(value, "NumeroSerieAnterior")
            Me.ReportPropertyChanged("NumeroSerieAnterior")
        End Set
    End Property
    Private _NumeroSerieAnterior As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property NombreFicheroAnterior() As String
        Get
            Return Me._NombreFicheroAnterior
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NombreFicheroAnterior")
            ' Same required-string rule as NombreFichero.
            Me._NombreFicheroAnterior = StructuralObject.SetValidValue(value, False, "NombreFicheroAnterior")
            Me.ReportPropertyChanged("NombreFicheroAnterior")
        End Set
    End Property
    Private _NombreFicheroAnterior As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaArchivoAnterior() As Nullable(Of Date)
        Get
            Return Me._FechaArchivoAnterior
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaArchivoAnterior")
            ' Nullable, unlike FechaArchivo, so a record can name a previous file and hash without
            ' a previous date.
            Me._FechaArchivoAnterior = StructuralObject.SetValidValue(value, "FechaArchivoAnterior")
            Me.ReportPropertyChanged("FechaArchivoAnterior")
        End Set
    End Property
    Private _FechaArchivoAnterior As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property AlgoritmoHash() As Integer
        Get
            Return Me._AlgoritmoHash
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("AlgoritmoHash")
            ' A plain Integer, with no set of allowed values enforced here.
            Me._AlgoritmoHash = StructuralObject.SetValidValue(value, "AlgoritmoHash")
            Me.ReportPropertyChanged("AlgoritmoHash")
        End Set
    End Property
    Private _AlgoritmoHash As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property AlgoritmoEncadenamiento() As Integer
        Get
            Return Me._AlgoritmoEncadenamiento
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("AlgoritmoEncadenamiento")
            ' Like AlgoritmoHash, this accepts any Integer and is not cross-checked with it.
            Me._AlgoritmoEncadenamiento = StructuralObject.SetValidValue(value, "AlgoritmoEncadenamiento")
            Me.ReportPropertyChanged("AlgoritmoEncadenamiento")
        End Set
    End Property
    Private _AlgoritmoEncadenamiento As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaUltimaComprobacion() As Nullable(Of Date)
        Get
            Return Me._FechaUltimaComprobacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaUltimaComprobacion")
            ' Set independently of the hash fields; assigning Hash does not update this date.
            Me._FechaUltimaComprobacion = StructuralObject.SetValidValue(value, "FechaUltimaComprobacion")
            Me.ReportPropertyChanged("FechaUltimaComprobacion")
        End Set
    End Property
    Private _FechaUltimaComprobacion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=True)> _
    <DataMember()> _
    Public Property idDocumento() As Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idDocumento")
            ' Stored as a scalar; the Documentos navigation property below is read and written
            ' separately through the relationship manager.
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property FicheroNoExistente() As Boolean
        Get
            Return Me._FicheroNoExistente
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FicheroNoExistente")
            ' Not derived from NombreFichero or from any file check; it holds whatever the caller
            ' assigns.
            Me._FicheroNoExistente = StructuralObject.SetValidValue(value, "FicheroNoExistente")
            Me.ReportPropertyChanged("FicheroNoExistente")
        End Set
    End Property
    Private _FicheroNoExistente As Boolean

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarProperty(IsNullable:=False)> _
    <DataMember()> _
    Public Property HashAnterior() As String
        Get
            Return Me._HashAnterior
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("HashAnterior")
            ' Required string; Nothing throws a ConstraintException.
            Me._HashAnterior = StructuralObject.SetValidValue(value, False, "HashAnterior")
            Me.ReportPropertyChanged("HashAnterior")
        End Set
    End Property
    Private _HashAnterior As String

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_registroencadenado_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            ' Returns whatever Documentos entity the relationship reference currently holds,
            ' possibly Nothing. XML and SOAP serializers skip this property, while the
            ' DataContract serializer includes it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_registroencadenado_Documentos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            ' Assigning Value changes the relationship in the relationship manager, which the
            ' context tracks along with the scalar changes.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_registroencadenado_Documentos", "Documentos").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            ' Exposes the EntityReference itself, so callers can check or load the related
            ' Documentos without going through the Value shortcut.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_registroencadenado_Documentos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            ' A Nothing assignment is ignored, and the existing reference stays in place.
            If value IsNot Nothing Then
                ' InitializeRelatedReference connects the supplied EntityReference to this
                ' entity's relationship manager under the same relationship name and role as the
                ' getter uses.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_registroencadenado_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    #End Region

End Class
