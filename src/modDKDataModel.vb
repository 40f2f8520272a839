' Defines four Entity Framework entity classes for the BRISATRAModel conceptual model. Each
' derives from EntityObject, so the ObjectContext change tracker is told about every write. Each
' class has a shared Create factory that fills its non-nullable scalars. Scalar properties are
' backed by private fields, and their setters wrap each write between ReportPropertyChanging and
' ReportPropertyChanged. Navigation properties hold no fields; they look up an EntityReference in
' the RelationshipManager by association and role name, and those strings must match the model
' exactly or the lookup fails at run time. The classes are both Serializable and
' DataContract(IsReference:=True), so only DataMember members are written by the data contract
' serializer and shared objects are written once.
Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Linq.Dynamic.Core
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


''' <summary>
''' Holds the key idValidador, the required integers idRegistroSalida and idFirmante, and the
''' optional FechaValidacion and ip, plus navigation to FirmantesRegistro and RegistroSalida.
''' IsReference:=True lets a graph that points back from related entities serialize without
''' duplicating them.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ValidadoresRegistroSalida"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class ValidadoresRegistroSalida
    Inherits EntityObject

    ''' <summary>
    ''' Fills only the three non-nullable integers; FechaValidacion, ip and both navigation
    ''' references stay empty, and the object is detached until added to a context. For example, (5,
    ''' 12, 3) gives idValidador 5, idRegistroSalida 12 and idFirmante 3. Passing 0 as idValidador
    ''' skips the key setter body, because the field already defaults to 0, and the result is the
    ''' same.
    ''' </summary>
    Public Shared Function CreateValidadoresRegistroSalida(ByVal idValidador As Int32, ByVal idRegistroSalida As Int32, ByVal idFirmante As Int32) As ValidadoresRegistroSalida
        Dim validador As ValidadoresRegistroSalida = New ValidadoresRegistroSalida
        validador.idValidador = idValidador
        validador.idRegistroSalida = idRegistroSalida
        validador.idFirmante = idFirmante
        Return validador
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idValidador() As Int32
        Get
            Return Me._idValidador
        End Get
        Set(ByVal value As Int32)
            ' The key setter acts only on a real change, so assigning the current value raises no
            ' notification. The change tracker refuses changes to key values of an entity it
            ' already tracks, so this guard keeps a same-value reassignment harmless.
            If (Me._idValidador <> value) Then
                Me.ReportPropertyChanging("idValidador")
                ' ReportPropertyChanging must run before the field is written so the tracker can
                ' capture the original value. SetValidValue returns a non-nullable Int32
                ' unchanged, and ReportPropertyChanged then records the change and raises
                ' PropertyChanged.
                Me._idValidador = StructuralObject.SetValidValue(value, "idValidador")
                Me.ReportPropertyChanged("idValidador")
            End If
        End Set
    End Property
    Private _idValidador As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idRegistroSalida() As Int32
        Get
            Return Me._idRegistroSalida
        End Get
        Set(ByVal value As Int32)
            ' Non-key setters have no equality guard, so even assigning the same number goes
            ' through both Report calls and is reported to the tracker as a change.
            Me.ReportPropertyChanging("idRegistroSalida")
            Me._idRegistroSalida = StructuralObject.SetValidValue(value, "idRegistroSalida")
            Me.ReportPropertyChanged("idRegistroSalida")
        End Set
    End Property
    Private _idRegistroSalida As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idFirmante() As Int32
        Get
            Return Me._idFirmante
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("idFirmante")
            Me._idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
            Me.ReportPropertyChanged("idFirmante")
        End Set
    End Property
    Private _idFirmante As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaValidacion() As Nullable(Of Date)
        Get
            Return Me._FechaValidacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaValidacion")
            ' The Nullable(Of Date) overload of SetValidValue accepts Nothing, so assigning
            ' Nothing clears the validation date.
            Me._FechaValidacion = StructuralObject.SetValidValue(value, "FechaValidacion")
            Me.ReportPropertyChanged("FechaValidacion")
        End Set
    End Property
    Private _FechaValidacion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ip() As String
        Get
            Return Me._ip
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ip")
            ' The True argument marks the value as nullable, so Nothing is stored as it is.
            ' SetValidValue rejects Nothing for a string only when that flag is False.
            Me._ip = StructuralObject.SetValidValue(value, True, "ip")
            Me.ReportPropertyChanged("ip")
        End Set
    End Property
    Private _ip As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ValidadoresRegistroSalida_FirmantesRegistro", "FirmantesRegistro")> _
    Public Property FirmantesRegistro() As FirmantesRegistro
        Get
            ' The getter resolves the EntityReference for association
            ' FK_ValidadoresRegistroSalida_FirmantesRegistro, role FirmantesRegistro, and returns
            ' its Value, which is Nothing while the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresRegistroSalida_FirmantesRegistro", "FirmantesRegistro").Value
        End Get
        Set(ByVal value As FirmantesRegistro)
            ' Assigning sets the reference's Value, which the tracker treats as a change to the
            ' relationship; assigning Nothing removes the relationship from this side.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresRegistroSalida_FirmantesRegistro", "FirmantesRegistro").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FirmantesRegistroReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FirmantesRegistro)
        Get
            ' Exposes the EntityReference itself, so callers can use Load, IsLoaded or EntityKey
            ' without going through Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresRegistroSalida_FirmantesRegistro", "FirmantesRegistro")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FirmantesRegistro))
            ' A Nothing argument is ignored and the existing reference stays in place. A
            ' non-Nothing reference is passed to InitializeRelatedReference, which binds a
            ' reference object that has no owner yet to this entity under the same association and
            ' role.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresRegistroSalida_FirmantesRegistro", "FirmantesRegistro", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ValidadoresRegistroSalida_RegistroSalida", "RegistroSalida")> _
    Public Property RegistroSalida() As RegistroSalida
        Get
            ' Follows the same pattern on association FK_ValidadoresRegistroSalida_RegistroSalida.
            ' The strings here and in RegistroSalidaReference must stay identical, because both
            ' resolve the same EntityReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_RegistroSalida", "RegistroSalida").Value
        End Get
        Set(ByVal value As RegistroSalida)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_RegistroSalida", "RegistroSalida").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property RegistroSalidaReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of RegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_RegistroSalida", "RegistroSalida")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of RegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of RegistroSalida)("BRISATRAModel.FK_ValidadoresRegistroSalida_RegistroSalida", "RegistroSalida", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' Has the same shape as ValidadoresRegistroSalida, but pairs idFirmante with idTipoRegistroSalida
''' instead of idRegistroSalida and has no ip column. Its key is idValidadorTipo alone.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ValidadoresTiposRegistroSalida"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class ValidadoresTiposRegistroSalida
    Inherits EntityObject

    ''' <summary>
    ''' Sets the three required integers and leaves FechaValidacion as Nothing. For example, (1, 4,
    ''' 9) yields idValidadorTipo 1, idTipoRegistroSalida 4 and idFirmante 9.
    ''' </summary>
    Public Shared Function CreateValidadoresTiposRegistroSalida(ByVal idValidadorTipo As Int32, ByVal idTipoRegistroSalida As Int32, ByVal idFirmante As Int32) As ValidadoresTiposRegistroSalida
        Dim validadorTipo As ValidadoresTiposRegistroSalida = New ValidadoresTiposRegistroSalida
        validadorTipo.idValidadorTipo = idValidadorTipo
        validadorTipo.idTipoRegistroSalida = idTipoRegistroSalida
        validadorTipo.idFirmante = idFirmante
        Return validadorTipo
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idValidadorTipo() As Int32
        Get
            Return Me._idValidadorTipo
        End Get
        Set(ByVal value As Int32)
            If (Me._idValidadorTipo <> value) Then
                Me.ReportPropertyChanging("idValidadorTipo")
                Me._idValidadorTipo = StructuralObject.SetValidValue(value, "idValidadorTipo")
                Me.ReportPropertyChanged("idValidadorTipo")
            End If
        End Set
    End Property
    Private _idValidadorTipo As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idTipoRegistroSalida() As Int32
        Get
            Return Me._idTipoRegistroSalida
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("idTipoRegistroSalida")
            Me._idTipoRegistroSalida = StructuralObject.SetValidValue(value, "idTipoRegistroSalida")
            Me.ReportPropertyChanged("idTipoRegistroSalida")
        End Set
    End Property
    Private _idTipoRegistroSalida As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idFirmante() As Int32
        Get
            Return Me._idFirmante
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("idFirmante")
            ' Same unguarded pattern as the other non-key integers: every assignment is reported,
            ' even an unchanged one.
            Me._idFirmante = StructuralObject.SetValidValue(value, "idFirmante")
            Me.ReportPropertyChanged("idFirmante")
        End Set
    End Property
    Private _idFirmante As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaValidacion() As Nullable(Of Date)
        Get
            Return Me._FechaValidacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nothing is accepted and clears the date.
            Me.ReportPropertyChanging("FechaValidacion")
            Me._FechaValidacion = StructuralObject.SetValidValue(value, "FechaValidacion")
            Me.ReportPropertyChanged("FechaValidacion")
        End Set
    End Property
    Private _FechaValidacion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro")> _
    Public Property FirmantesRegistro() As FirmantesRegistro
        Get
            ' Targets the same FirmantesRegistro type as ValidadoresRegistroSalida but through a
            ' different association name, so the two relationships are tracked separately.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro").Value
        End Get
        Set(ByVal value As FirmantesRegistro)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property FirmantesRegistroReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FirmantesRegistro)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of FirmantesRegistro))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of FirmantesRegistro)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_FirmantesRegistro", "FirmantesRegistro", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "TiposRegistroSalida")> _
    Public Property TiposRegistroSalida() As TiposRegistroSalida
        Get
            ' Navigates to TiposRegistroSalida through
            ' FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida. The getter returns Nothing
            ' while that reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "TiposRegistroSalida").Value
        End Get
        Set(ByVal value As TiposRegistroSalida)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "TiposRegistroSalida").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property TiposRegistroSalidaReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of TiposRegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "TiposRegistroSalida")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of TiposRegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of TiposRegistroSalida)("BRISATRAModel.FK_ValidadoresTiposRegistroSalida_TiposRegistroSalida", "TiposRegistroSalida", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' Holds a row that belongs to a tablas entity: key idValorTabla, required idTabla, two required
''' Double values MasDe and Hasta, and an optional string ValorOFormula.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="valorestablas"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class valorestablas
    Inherits EntityObject

    ''' <summary>
    ''' Requires both Double values and stores them as given without comparing them. For example,
    ''' (10, 2, 0.0, 1500.5) gives MasDe 0.0 and Hasta 1500.5, with ValorOFormula left as Nothing.
    ''' </summary>
    Public Shared Function Createvalorestablas(ByVal idValorTabla As Int32, ByVal idTabla As Int32, ByVal masDe As Double, ByVal hasta As Double) As valorestablas
        Dim nuevoValor As valorestablas = New valorestablas
        nuevoValor.idValorTabla = idValorTabla
        nuevoValor.idTabla = idTabla
        nuevoValor.MasDe = masDe
        nuevoValor.Hasta = hasta
        Return nuevoValor
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idValorTabla() As Int32
        Get
            Return Me._idValorTabla
        End Get
        Set(ByVal value As Int32)
            ' As in the other classes, only the key setter compares against the stored value
            ' before reporting.
            If (Me._idValorTabla <> value) Then
                Me.ReportPropertyChanging("idValorTabla")
                Me._idValorTabla = StructuralObject.SetValidValue(value, "idValorTabla")
                Me.ReportPropertyChanged("idValorTabla")
            End If
        End Set
    End Property
    Private _idValorTabla As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property idTabla() As Int32
        Get
            Return Me._idTabla
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("idTabla")
            Me._idTabla = StructuralObject.SetValidValue(value, "idTabla")
            Me.ReportPropertyChanged("idTabla")
        End Set
    End Property
    Private _idTabla As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property MasDe() As Double
        Get
            Return Me._MasDe
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("MasDe")
            ' Double is a non-nullable scalar, so SetValidValue returns the value as passed and
            ' never rejects it.
            Me._MasDe = StructuralObject.SetValidValue(value, "MasDe")
            Me.ReportPropertyChanged("MasDe")
        End Set
    End Property
    Private _MasDe As Double

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()> _
    Public Property Hasta() As Double
        Get
            Return Me._Hasta
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Hasta")
            Me._Hasta = StructuralObject.SetValidValue(value, "Hasta")
            Me.ReportPropertyChanged("Hasta")
        End Set
    End Property
    Private _Hasta As Double

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property ValorOFormula() As String
        Get
            Return Me._ValorOFormula
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ValorOFormula")
            ' This is a nullable string, so Nothing is accepted; the text is stored verbatim, and
            ' nothing in this class interprets it.
            Me._ValorOFormula = StructuralObject.SetValidValue(value, True, "ValorOFormula")
            Me.ReportPropertyChanged("ValorOFormula")
        End Set
    End Property
    Private _ValorOFormula As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_valorestablas_tablas", "tablas")> _
    Public Property tablas() As tablas
        Get
            ' Resolves the owning tablas entity through FK_valorestablas_tablas, role tablas. The
            ' value is Nothing while the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tablas)("BRISATRAModel.FK_valorestablas_tablas", "tablas").Value
        End Get
        Set(ByVal value As tablas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tablas)("BRISATRAModel.FK_valorestablas_tablas", "tablas").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property tablasReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of tablas)
        Get
            ' The same EntityReference as the tablas property, returned whole so it can be loaded
            ' or keyed directly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tablas)("BRISATRAModel.FK_valorestablas_tablas", "tablas")
        End Get
        Set(ByVal value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of tablas))
            ' A Nothing assignment leaves the current reference untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tablas)("BRISATRAModel.FK_valorestablas_tablas", "tablas", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' The key is composite: idPeticion, FechaHoraPeticion and Estado all carry
''' EntityKeyProperty:=True, so the context identifies an instance by all three together. Two
''' instances with the same idPeticion but a different Estado are separate entities. All three
''' setters carry the equality guard, and the class has no navigation properties.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="vf_peticionesverifactureducidas"), Serializable(), DataContractAttribute(IsReference:=True)> _
Public Class vf_peticionesverifactureducidas
    Inherits EntityObject

    ''' <summary>
    ''' Fills every key member and leaves FechaHoraRespuesta and CSV as Nothing. For example, (7, t,
    ''' 0) builds an entity keyed by (7, t, 0).
    ''' </summary>
    Public Shared Function Createvf_peticionesverifactureducidas(ByVal idPeticion As Int32, ByVal fechaHoraPeticion As Date, ByVal estado As Int32) As vf_peticionesverifactureducidas
        Dim peticion As vf_peticionesverifactureducidas = New vf_peticionesverifactureducidas
        peticion.idPeticion = idPeticion
        peticion.FechaHoraPeticion = fechaHoraPeticion
        peticion.Estado = estado
        Return peticion
    End Function

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property idPeticion() As Int32
        Get
            Return Me._idPeticion
        End Get
        Set(ByVal value As Int32)
            ' idPeticion is the first of the three key members, and like the others it skips
            ' notification when the value is unchanged.
            If (Me._idPeticion <> value) Then
                Me.ReportPropertyChanging("idPeticion")
                Me._idPeticion = StructuralObject.SetValidValue(value, "idPeticion")
                Me.ReportPropertyChanged("idPeticion")
            End If
        End Set
    End Property
    Private _idPeticion As Int32

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property FechaHoraPeticion() As Date
        Get
            Return Me._FechaHoraPeticion
        End Get
        Set(ByVal value As Date)
            ' Date inequality compares the full tick count, so timestamps that differ by one
            ' millisecond count as a change and reach ReportPropertyChanging.
            If (Me._FechaHoraPeticion <> value) Then
                Me.ReportPropertyChanging("FechaHoraPeticion")
                Me._FechaHoraPeticion = StructuralObject.SetValidValue(value, "FechaHoraPeticion")
                Me.ReportPropertyChanged("FechaHoraPeticion")
            End If
        End Set
    End Property
    Private _FechaHoraPeticion As Date

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property FechaHoraRespuesta() As Nullable(Of Date)
        Get
            Return Me._FechaHoraRespuesta
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' FechaHoraRespuesta is nullable, so Nothing is a valid value here.
            Me.ReportPropertyChanging("FechaHoraRespuesta")
            Me._FechaHoraRespuesta = StructuralObject.SetValidValue(value, "FechaHoraRespuesta")
            Me.ReportPropertyChanged("FechaHoraRespuesta")
        End Set
    End Property
    Private _FechaHoraRespuesta As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()> _
    Public Property CSV() As String
        Get
            Return Me._CSV
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CSV")
            ' CSV is a nullable string; the True flag lets Nothing through.
            Me._CSV = StructuralObject.SetValidValue(value, True, "CSV")
            Me.ReportPropertyChanged("CSV")
        End Set
    End Property
    Private _CSV As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()> _
    Public Property Estado() As Int32
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As Int32)
            ' Because Estado is part of the key, the tracker refuses a changed value on an already
            ' tracked instance, just as it does for any other key change.
            If (Me._Estado <> value) Then
                Me.ReportPropertyChanging("Estado")
                Me._Estado = StructuralObject.SetValidValue(value, "Estado")
                Me.ReportPropertyChanged("Estado")
            End If
        End Set
    End Property
    Private _Estado As Int32

    ''' <summary>
    ''' This property is computed and read-only, and it carries neither EdmScalarPropertyAttribute
    ''' nor DataMemberAttribute. It is therefore not mapped to a column, not written by the data
    ''' contract serializer, and recomputed from Estado on every read.
    ''' </summary>
    Public ReadOnly Property DescripcionEstado() As String
        Get
            ' Casts the integer to peticionesverifactu.EstadoEnum, takes the member name and
            ' replaces underscores with spaces, so a member named A_B yields "A B". An Estado
            ' value with no matching member renders as its digits, so 42 gives "42".
            Return CType(Estado, peticionesverifactu.EstadoEnum).ToString().Replace("_", " ")
        End Get
    End Property
End Class

#Region "Fin"

#End Region
