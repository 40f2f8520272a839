' Defines three Entity Framework entity classes for the BRISATRAModel conceptual model, each
' deriving from EntityObject so that an ObjectContext can track its changes. Every mapped scalar
' property is backed by a private field and writes through ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged, in that order; this is how the change
' tracker learns which columns to update and how the model's nullability rules are enforced.
' Navigation properties keep no fields of their own: they look up references and collections in
' the entity's RelationshipManager by association name and role name. The Create factory methods
' fill only the non-nullable properties. The DataContract and DataMember attributes let whole
' graphs go through DataContractSerializer, while XmlSerializer and SOAP serialization skip the
' navigation properties.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True makes DataContractSerializer write each instance once and refer back to it
''' afterwards. A graph that reaches the same entity again through celdasinformescontables therefore
''' serializes as a reference instead of recursing without end.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="cuentasceldasinformescontables"), _
 DataContractAttribute(IsReference:=True)> _
Public Class cuentasceldasinformescontables
    Inherits EntityObject

    ''' <summary>
    ''' Sets the five non-nullable scalars through their property setters, so each value passes the
    ''' same SetValidValue checks as a normal assignment; a Nothing numeroCuenta therefore throws
    ''' here. idCelda and the navigation reference are left at their defaults (Nothing) for the
    ''' caller to fill. The entity is returned detached and is only tracked once it is added to a
    ''' context.
    ''' </summary>
    Public Shared Function Createcuentasceldasinformescontables(ByVal idCuenta As Integer, ByVal numeroCuenta As String, ByVal factor As Integer, ByVal soloSiPositivo As Boolean, ByVal soloSiNegativo As Boolean) As cuentasceldasinformescontables
        Dim cuentasceldasinformescontables As New cuentasceldasinformescontables()
        cuentasceldasinformescontables.idCuenta = idCuenta
        cuentasceldasinformescontables.NumeroCuenta = numeroCuenta
        cuentasceldasinformescontables.Factor = factor
        cuentasceldasinformescontables.SoloSiPositivo = soloSiPositivo
        cuentasceldasinformescontables.SoloSiNegativo = soloSiNegativo
        Return cuentasceldasinformescontables
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True marks idCuenta as the entity key, so the context uses it to identify
    ''' the row and to resolve duplicates when attaching.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idCuenta() As Integer
        Get
            Return Me._idCuenta
        End Get
        Set
            ' The equality guard means that assigning the key its current value raises no change
            ' events at all. Only a real change reaches ReportPropertyChanging, which for a key
            ' property on an entity already tracked by a context is refused by Entity Framework.
            If (Me._idCuenta <> value) Then
                ' Changing must come before the field is overwritten so the tracker can still read
                ' the old value; Changed after the write records the new one and raises
                ' PropertyChanged.
                Me.ReportPropertyChanging("idCuenta")
                ' For a non-nullable Integer, SetValidValue hands the value back unchanged; it is
                ' called so that every scalar follows one write path.
                Me._idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
                Me.ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property
    Private _idCuenta As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroCuenta() As String
        Get
            Return Me._NumeroCuenta
        End Get
        Set
            ' Unlike the key, this setter has no equality guard. Assigning the same string still
            ' reports a change, which can mark the property as modified on a tracked entity.
            Me.ReportPropertyChanging("NumeroCuenta")
            ' The False argument enforces IsNullable:=False from the attribute: SetValidValue
            ' throws a ConstraintException on Nothing, and the field and the earlier Changing
            ' notification are then left without a matching Changed. An empty string is accepted.
            Me._NumeroCuenta = StructuralObject.SetValidValue(value, False, "NumeroCuenta")
            Me.ReportPropertyChanged("NumeroCuenta")
        End Set
    End Property
    Private _NumeroCuenta As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Factor() As Integer
        Get
            Return Me._Factor
        End Get
        Set
            Me.ReportPropertyChanging("Factor")
            ' Any Integer is accepted, negatives and zero included; no range is checked on this
            ' side.
            Me._Factor = StructuralObject.SetValidValue(value, "Factor")
            Me.ReportPropertyChanged("Factor")
        End Set
    End Property
    Private _Factor As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property SoloSiPositivo() As Boolean
        Get
            Return Me._SoloSiPositivo
        End Get
        Set
            ' SoloSiPositivo and SoloSiNegativo are independent non-nullable flags. The setters do
            ' not stop both from being True at once.
            Me.ReportPropertyChanging("SoloSiPositivo")
            Me._SoloSiPositivo = StructuralObject.SetValidValue(value, "SoloSiPositivo")
            Me.ReportPropertyChanged("SoloSiPositivo")
        End Set
    End Property
    Private _SoloSiPositivo As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property SoloSiNegativo() As Boolean
        Get
            Return Me._SoloSiNegativo
        End Get
        Set
            Me.ReportPropertyChanging("SoloSiNegativo")
            Me._SoloSiNegativo = StructuralObject.SetValidValue(value, "SoloSiNegativo")
            Me.ReportPropertyChanged("SoloSiNegativo")
        End Set
    End Property
    Private _SoloSiNegativo As Boolean

    ''' <summary>
    ''' IsNullable:=True together with Nullable(Of Integer) lets idCelda hold Nothing, which is also
    ''' its value after the factory method.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idCelda() As System.Nullable(Of Integer)
        Get
            Return Me._idCelda
        End Get
        Set
            Me.ReportPropertyChanging("idCelda")
            Me._idCelda = StructuralObject.SetValidValue(value, "idCelda")
            Me.ReportPropertyChanged("idCelda")
        End Set
    End Property
    Private _idCelda As System.Nullable(Of Integer)

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep those serializers from walking into the related entity, which
    ''' has no IsReference handling there. DataMember still includes it for DataContractSerializer.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables")> _
    Public Property celdasinformescontables() As celdasinformescontables
        Get
            ' The association is looked up by its full name "BRISATRAModel.FK_..." and the target
            ' role. Value is Nothing when no related entity is attached or loaded; reading it does
            ' not query the database by itself.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of celdasinformescontables)("BRISATRAModel.FK_cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables").Value
        End Get
        Set
            ' Assigning through the EntityReference creates or replaces the relationship in the
            ' RelationshipManager, and assigning Nothing removes it; the change is tracked by the
            ' context when the entity is attached.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of celdasinformescontables)("BRISATRAModel.FK_cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the EntityReference object from designers and property grids. It is
    ''' exposed so that callers can call Load or inspect the relationship, and so that it can be
    ''' serialized.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property celdasinformescontablesReference() As EntityReference(Of celdasinformescontables)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of celdasinformescontables)("BRISATRAModel.FK_cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables")
        End Get
        Set
            ' A Nothing value is ignored, so a serializer or caller that passes Nothing leaves the
            ' current reference in place. A non-Nothing value is wired in with
            ' InitializeRelatedReference, not by replacing the reference object.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of celdasinformescontables)("BRISATRAModel.FK_cuentasceldasinformescontables_celdasinformescontables", "celdasinformescontables", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Holds the settings of one mail account; the same IsReference serialization applies as for the
''' other entities here, and two navigation collections hang off it.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="cuentascorreo"), _
 DataContractAttribute(IsReference:=True)> _
Public Class cuentascorreo
    Inherits EntityObject

    ''' <summary>
    ''' Only the key and SSL are required. Every string setting and Puerto start as Nothing, and the
    ''' three temporary Boolean flags start as False.
    ''' </summary>
    Public Shared Function Createcuentascorreo(ByVal idCuenta As Integer, ByVal sSL As Boolean) As cuentascorreo
        Dim cuentascorreo As New cuentascorreo()
        cuentascorreo.idCuenta = idCuenta
        cuentascorreo.SSL = sSL
        Return cuentascorreo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idCuenta() As Integer
        Get
            Return Me._idCuenta
        End Get
        Set
            ' Same guard as the other key setters: assigning the same key raises no change events.
            If (Me._idCuenta <> value) Then
                Me.ReportPropertyChanging("idCuenta")
                Me._idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
                Me.ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property
    Private _idCuenta As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' The True argument allows Nothing for Codigo, in line with IsNullable:=True, so
            ' SetValidValue passes the value through without a null check. The other optional
            ' string settings below follow the same pattern.
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ServidorSMTP() As String
        Get
            Return Me._ServidorSMTP
        End Get
        Set
            Me.ReportPropertyChanging("ServidorSMTP")
            Me._ServidorSMTP = StructuralObject.SetValidValue(value, True, "ServidorSMTP")
            Me.ReportPropertyChanged("ServidorSMTP")
        End Set
    End Property
    Private _ServidorSMTP As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Remitente() As String
        Get
            Return Me._Remitente
        End Get
        Set
            Me.ReportPropertyChanging("Remitente")
            Me._Remitente = StructuralObject.SetValidValue(value, True, "Remitente")
            Me.ReportPropertyChanged("Remitente")
        End Set
    End Property
    Private _Remitente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CuentaCorreo() As String
        Get
            Return Me._CuentaCorreo
        End Get
        Set
            Me.ReportPropertyChanging("CuentaCorreo")
            Me._CuentaCorreo = StructuralObject.SetValidValue(value, True, "CuentaCorreo")
            Me.ReportPropertyChanged("CuentaCorreo")
        End Set
    End Property
    Private _CuentaCorreo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set
            Me.ReportPropertyChanging("Password")
            ' Stored and change-tracked like any other nullable string; the value is kept as
            ' given.
            Me._Password = StructuralObject.SetValidValue(value, True, "Password")
            Me.ReportPropertyChanged("Password")
        End Set
    End Property
    Private _Password As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Puerto() As System.Nullable(Of Integer)
        Get
            Return Me._Puerto
        End Get
        Set
            Me.ReportPropertyChanging("Puerto")
            ' Nothing is allowed, and any Integer passes, since no port range is checked in this
            ' setter.
            Me._Puerto = StructuralObject.SetValidValue(value, "Puerto")
            Me.ReportPropertyChanged("Puerto")
        End Set
    End Property
    Private _Puerto As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property SSL() As Boolean
        Get
            Return Me._SSL
        End Get
        Set
            Me.ReportPropertyChanging("SSL")
            ' Non-nullable Boolean, so a new entity has SSL False unless the factory or a caller
            ' sets it.
            Me._SSL = StructuralObject.SetValidValue(value, "SSL")
            Me.ReportPropertyChanged("SSL")
        End Set
    End Property
    Private _SSL As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property NombreRemitente() As String
        Get
            Return Me._NombreRemitente
        End Get
        Set
            Me.ReportPropertyChanging("NombreRemitente")
            Me._NombreRemitente = StructuralObject.SetValidValue(value, True, "NombreRemitente")
            Me.ReportPropertyChanged("NombreRemitente")
        End Set
    End Property
    Private _NombreRemitente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ResponderA() As String
        Get
            Return Me._ResponderA
        End Get
        Set
            Me.ReportPropertyChanging("ResponderA")
            Me._ResponderA = StructuralObject.SetValidValue(value, True, "ResponderA")
            Me.ReportPropertyChanged("ResponderA")
        End Set
    End Property
    Private _ResponderA As String

    ''' <summary>
    ''' Collection navigation: the getter returns the live EntityCollection kept by the
    ''' RelationshipManager for the "correos_correos_cuentas" association, with "Correos" as the
    ''' target role.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "correos_correos_cuentas", "Correos")> _
    Public Property Correos() As EntityCollection(Of Correos)
        Get
            ' Each read returns the same managed collection for this entity, so Add and Remove on
            ' it change the relationship directly. It only holds what has been attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Correos)("BRISATRAModel.correos_correos_cuentas", "Correos")
        End Get
        Set
            ' Nothing is ignored. A non-Nothing collection is attached with
            ' InitializeRelatedCollection, which serves the deserializer when it rebuilds the
            ' graph, instead of replacing the current collection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Correos)("BRISATRAModel.correos_correos_cuentas", "Correos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second collection navigation, built the same way, over the
    ''' "FK_FirmantesRegistro_cuentascorreo" association with the "FirmantesRegistro" role.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FirmantesRegistro_cuentascorreo", "FirmantesRegistro")> _
    Public Property FirmantesRegistro() As EntityCollection(Of FirmantesRegistro)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FirmantesRegistro)("BRISATRAModel.FK_FirmantesRegistro_cuentascorreo", "FirmantesRegistro")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FirmantesRegistro)("BRISATRAModel.FK_FirmantesRegistro_cuentascorreo", "FirmantesRegistro", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Temporal para correos
    ''' </summary>
    Public Property EnviadoCorreos1TMP As Boolean
    ''' <summary>
    ''' Temporal para correos
    ''' </summary>
    Public Property EnviadoCorreos2TMP As Boolean
    ''' <summary>
    ''' Temporal para correos
    ''' </summary>
    Public Property ReintentandoTMP As Boolean
End Class

''' <summary>
''' Extra data for one document. It holds one required document id, several optional document ids
''' and dates, two required counts, and four references that all point to the Documentos entity
''' type.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="datosadicionalesdocumentos"), _
 DataContractAttribute(IsReference:=True)> _
Public Class datosadicionalesdocumentos
    Inherits EntityObject

    ''' <summary>
    ''' Fills the key, idDocumento and the two counts. The optional ids and dates, and all four
    ''' navigation references, are left at Nothing.
    ''' </summary>
    Public Shared Function Createdatosadicionalesdocumentos(ByVal idDatosAdicional As Integer, ByVal idDocumento As Integer, ByVal numeroPaginasLibroOrdenes As Integer, ByVal numeroEjemplaresPapel As Integer) As datosadicionalesdocumentos
        Dim datosadicionalesdocumentos As New datosadicionalesdocumentos()
        datosadicionalesdocumentos.idDatosAdicional = idDatosAdicional
        datosadicionalesdocumentos.idDocumento = idDocumento
        datosadicionalesdocumentos.NumeroPaginasLibroOrdenes = numeroPaginasLibroOrdenes
        datosadicionalesdocumentos.NumeroEjemplaresPapel = numeroEjemplaresPapel
        Return datosadicionalesdocumentos
    End Function

    ''' <summary>
    ''' Entity key of this type; only this property has EntityKeyProperty:=True.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idDatosAdicional() As Integer
        Get
            Return Me._idDatosAdicional
        End Get
        Set
            ' The key setter again skips notification when the value does not change, so
            ' re-assigning the same id on a tracked entity is harmless.
            If (Me._idDatosAdicional <> value) Then
                Me.ReportPropertyChanging("idDatosAdicional")
                Me._idDatosAdicional = StructuralObject.SetValidValue(value, "idDatosAdicional")
                Me.ReportPropertyChanged("idDatosAdicional")
            End If
        End Set
    End Property
    Private _idDatosAdicional As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            ' idDocumento is required (IsNullable:=False) but, being an Integer, it has no null to
            ' reject; a new entity holds 0 until it is set.
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Integer

    ''' <summary>
    ''' idDocumentoRef1, idDocumentoRef2 and idDocumentoQueAnula are nullable Integer scalars; the
    ''' setters store them without checking that any Documentos row with that id exists.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idDocumentoRef1() As System.Nullable(Of Integer)
        Get
            Return Me._idDocumentoRef1
        End Get
        Set
            Me.ReportPropertyChanging("idDocumentoRef1")
            Me._idDocumentoRef1 = StructuralObject.SetValidValue(value, "idDocumentoRef1")
            Me.ReportPropertyChanged("idDocumentoRef1")
        End Set
    End Property
    Private _idDocumentoRef1 As System.Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idDocumentoRef2() As System.Nullable(Of Integer)
        Get
            Return Me._idDocumentoRef2
        End Get
        Set
            Me.ReportPropertyChanging("idDocumentoRef2")
            Me._idDocumentoRef2 = StructuralObject.SetValidValue(value, "idDocumentoRef2")
            Me.ReportPropertyChanged("idDocumentoRef2")
        End Set
    End Property
    Private _idDocumentoRef2 As System.Nullable(Of Integer)

    ''' <summary>
    ''' The three optional dates take Nothing, and SetValidValue passes any date through; no order
    ''' between them is enforced.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaVisadoArqTec() As System.Nullable(Of Date)
        Get
            Return Me._FechaVisadoArqTec
        End Get
        Set
            Me.ReportPropertyChanging("FechaVisadoArqTec")
            Me._FechaVisadoArqTec = StructuralObject.SetValidValue(value, "FechaVisadoArqTec")
            Me.ReportPropertyChanged("FechaVisadoArqTec")
        End Set
    End Property
    Private _FechaVisadoArqTec As System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaFinObra() As System.Nullable(Of Date)
        Get
            Return Me._FechaFinObra
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinObra")
            Me._FechaFinObra = StructuralObject.SetValidValue(value, "FechaFinObra")
            Me.ReportPropertyChanged("FechaFinObra")
        End Set
    End Property
    Private _FechaFinObra As System.Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaEmisionCFO() As System.Nullable(Of Date)
        Get
            Return Me._FechaEmisionCFO
        End Get
        Set
            Me.ReportPropertyChanging("FechaEmisionCFO")
            Me._FechaEmisionCFO = StructuralObject.SetValidValue(value, "FechaEmisionCFO")
            Me.ReportPropertyChanged("FechaEmisionCFO")
        End Set
    End Property
    Private _FechaEmisionCFO As System.Nullable(Of Date)

    ''' <summary>
    ''' The two counts are non-nullable Integer values with no range check, so 0 and negative
    ''' numbers are stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroPaginasLibroOrdenes() As Integer
        Get
            Return Me._NumeroPaginasLibroOrdenes
        End Get
        Set
            Me.ReportPropertyChanging("NumeroPaginasLibroOrdenes")
            Me._NumeroPaginasLibroOrdenes = StructuralObject.SetValidValue(value, "NumeroPaginasLibroOrdenes")
            Me.ReportPropertyChanged("NumeroPaginasLibroOrdenes")
        End Set
    End Property
    Private _NumeroPaginasLibroOrdenes As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroEjemplaresPapel() As Integer
        Get
            Return Me._NumeroEjemplaresPapel
        End Get
        Set
            Me.ReportPropertyChanging("NumeroEjemplaresPapel")
            Me._NumeroEjemplaresPapel = StructuralObject.SetValidValue(value, "NumeroEjemplaresPapel")
            Me.ReportPropertyChanged("NumeroEjemplaresPapel")
        End Set
    End Property
    Private _NumeroEjemplaresPapel As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idDocumentoQueAnula() As System.Nullable(Of Integer)
        Get
            Return Me._idDocumentoQueAnula
        End Get
        Set
            Me.ReportPropertyChanging("idDocumentoQueAnula")
            Me._idDocumentoQueAnula = StructuralObject.SetValidValue(value, "idDocumentoQueAnula")
            Me.ReportPropertyChanged("idDocumentoQueAnula")
        End Set
    End Property
    Private _idDocumentoQueAnula As System.Nullable(Of Integer)

    ''' <summary>
    ''' First of four Documentos references. They share the same getter, setter and
    ''' Reference-property pattern and differ only in the association name string.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos", "Documentos")> _
    Public Property Documentos() As Documentos
        Get
            ' Returns Nothing when the relationship is not loaded or not set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos", "Documentos").Value
        End Get
        Set
            ' Setting Nothing clears only this association; the other three references to
            ' Documentos are not affected.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos", "Documentos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Gives access to the EntityReference object for Load calls and serialization of this first
    ''' association.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos", "Documentos")
        End Get
        Set
            ' Same rule as the other Reference setters: Nothing is skipped and a non-Nothing
            ' reference is attached through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' All four references point to Documentos with the same role name "Documentos". Only the
    ''' association name tells them apart, so each string must match its association in
    ''' BRISATRAModel exactly. A mismatch fails at run time, not at compile time.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos1", "Documentos")> _
    Public Property Documentos1() As Documentos
        Get
            ' Uses the association ending in "Documentos1"; the role string "Documentos" is the
            ' same as in the other three, so only the association name keeps the lookups apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos1", "Documentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos1", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Documentos1Reference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos1", "Documentos")
        End Get
        Set
            ' Reference setter for the "Documentos1" association; the null guard behaves as for
            ' the first reference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos1", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Third reference to Documentos, over the association ending in "Documentos2".
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos2", "Documentos")> _
    Public Property Documentos2() As Documentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos2", "Documentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos2", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Documentos2Reference() As EntityReference(Of Documentos)
        Get
            ' Returns the EntityReference for the "Documentos2" association, used to load or
            ' inspect that relationship on its own.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos2", "Documentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos2", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fourth reference to Documentos, over the association ending in "Documentos3"; its getter,
    ''' setter and Reference property keep the same string in every place where it appears.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosadicionalesdocumentos_Documentos3", "Documentos")> _
    Public Property Documentos3() As Documentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos3", "Documentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos3", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property Documentos3Reference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos3", "Documentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Attaches a deserialized reference for the "Documentos3" association only when
                ' one was supplied.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)("BRISATRAModel.FK_datosadicionalesdocumentos_Documentos3", "Documentos", value)
            End If
        End Set
    End Property

End Class
