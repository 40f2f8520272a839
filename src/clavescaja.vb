' Maps a BRISATRAModel clavescaja row: a key, three optional strings, two optional dates, three
' required integers and two required flags. Scalar setters report each write to the inherited
' EntityObject change tracking, and the key setter alone does so only on an actual change. Two
' collection properties, cajasautorizadas and detallesmovimientoscaja, expose the many side of
' relationships held by the RelationshipManager. The nested FormaContabilizacionEnum gives names
' to the integers 0 to 2.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the BRISATRAModel clavescaja type. IsReference on the data contract lets
''' DataContractSerializer keep shared references and cycles through the navigation collections,
''' so they are neither duplicated nor followed forever.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="clavescaja")>
<DataContract(IsReference:=True)>
Public Class clavescaja
    Inherits EntityObject

    Private _idClave As Integer
    Private _Codigo As String
    Private _Descripcion As String
    ''' <summary>
    ''' Tipo, Clase and FormaContabilizacion are non-nullable integers that hold 0 until set.
    ''' </summary>
    Private _Tipo As Integer
    Private _Clase As Integer
    Private _FechaInicioActivacion As Nullable(Of DateTime)
    Private _FechaFinActivacion As Nullable(Of DateTime)
    Private _CuentaContable As String
    Private _Modificable As Boolean
    Private _PermiteBusqueda As Boolean
    Private _FormaContabilizacion As Integer

    ''' <summary>
    ''' Takes every member the model marks non-nullable, so an object built here fills all required
    ''' columns, while the strings and dates stay Nothing. Each argument goes through its property
    ''' setter. Apart from the key, each one raises change notifications even when it equals the
    ''' default, for example tipo 0 or modificable False.
    ''' </summary>
    Public Shared Function Createclavescaja(idClave As Integer, tipo As Integer, clase As Integer, modificable As Boolean, permiteBusqueda As Boolean, formaContabilizacion As Integer) As clavescaja
        Dim entidad As clavescaja = New clavescaja()
        entidad.idClave = idClave
        entidad.Tipo = tipo
        entidad.Clase = clase
        entidad.Modificable = modificable
        entidad.PermiteBusqueda = permiteBusqueda
        entidad.FormaContabilizacion = formaContabilizacion
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idClave() As Integer
        Get
            Return _idClave
        End Get
        Set(value As Integer)
            ' Skipping equal values keeps the factory's call with the current key from notifying.
            ' A genuine key change on a tracked entity is rejected by Entity Framework inside
            ' ReportPropertyChanging.
            If (_idClave <> value) Then
                ReportPropertyChanging("idClave")
                _idClave = StructuralObject.SetValidValue(value, "idClave")
                ReportPropertyChanged("idClave")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            ' SetValidValue returns an Integer unchanged, so any value is stored, negatives
            ' included.
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Clase() As Integer
        Get
            Return _Clase
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Clase")
            _Clase = StructuralObject.SetValidValue(value, "Clase")
            ReportPropertyChanged("Clase")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaInicioActivacion() As Nullable(Of DateTime)
        Get
            Return _FechaInicioActivacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaInicioActivacion")
            ' Either date may be Nothing, and the two are set independently, so the setters impose
            ' no order between FechaInicioActivacion and FechaFinActivacion.
            _FechaInicioActivacion = StructuralObject.SetValidValue(value, "FechaInicioActivacion")
            ReportPropertyChanged("FechaInicioActivacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFinActivacion() As Nullable(Of DateTime)
        Get
            Return _FechaFinActivacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFinActivacion")
            _FechaFinActivacion = StructuralObject.SetValidValue(value, "FechaFinActivacion")
            ReportPropertyChanged("FechaFinActivacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CuentaContable() As String
        Get
            Return _CuentaContable
        End Get
        Set(value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Modificable() As Boolean
        Get
            Return _Modificable
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Modificable")
            ' A Boolean cannot be Nothing, which matches the model's IsNullable False. A new
            ' object holds False until this is set.
            _Modificable = StructuralObject.SetValidValue(value, "Modificable")
            ReportPropertyChanged("Modificable")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermiteBusqueda() As Boolean
        Get
            Return _PermiteBusqueda
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PermiteBusqueda")
            _PermiteBusqueda = StructuralObject.SetValidValue(value, "PermiteBusqueda")
            ReportPropertyChanged("PermiteBusqueda")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FormaContabilizacion() As Integer
        Get
            Return _FormaContabilizacion
        End Get
        Set(value As Integer)
            ' The property is a plain Integer, not FormaContabilizacionEnum, so comparing it with
            ' the enum needs a conversion, and a value outside 0 to 2 is stored as is.
            ReportPropertyChanging("FormaContabilizacion")
            _FormaContabilizacion = StructuralObject.SetValidValue(value, "FormaContabilizacion")
            ReportPropertyChanged("FormaContabilizacion")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore leave the collection out of XML and SOAP output, while DataMember
    ''' keeps it in data-contract serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_cajasautorizadas_clavescaja", "cajasautorizadas")>
    Public Property cajasautorizadas() As EntityCollection(Of cajasautorizadas)
        Get
            ' GetRelatedCollection returns the collection the RelationshipManager keeps for this
            ' relationship and role. That collection is never Nothing and holds only rows loaded
            ' into the context or added to it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cajasautorizadas)("BRISATRAModel.FK_cajasautorizadas_clavescaja", "cajasautorizadas")
        End Get
        Set(value As EntityCollection(Of cajasautorizadas))
            ' Nothing is ignored. A non-null collection, such as one rebuilt by a serializer, is
            ' attached through InitializeRelatedCollection.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cajasautorizadas)("BRISATRAModel.FK_cajasautorizadas_clavescaja", "cajasautorizadas", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_detallesmovimientoscaja_clavescaja", "detallesmovimientoscaja")>
    Public Property detallesmovimientoscaja() As EntityCollection(Of detallesmovimientoscaja)
        Get
            ' Works like cajasautorizadas, under FK_detallesmovimientoscaja_clavescaja. The
            ' relationship and role strings are looked up by name at run time and must match the
            ' EDM model exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_clavescaja", "detallesmovimientoscaja")
        End Get
        Set(value As EntityCollection(Of detallesmovimientoscaja))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_clavescaja", "detallesmovimientoscaja", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gives names to the integers 0, 1 and 2. Its As Integer base matches the FormaContabilizacion
    ''' property type, so CType converts between them without loss.
    ''' </summary>
    Public Enum FormaContabilizacionEnum As Integer
        NORMAL = 0
        DESGLOSADO = 1
        AGRUPADOS_EN_CLAVE_MI = 2
    End Enum

End Class
