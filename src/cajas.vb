' Defines the Entity Framework entity for a caja in BRISATRAModel. It has tracked scalar columns,
' navigation collections to the rows that depend on it, and shared helpers that read configuration
' and number movements. Each scalar setter stores its value between ReportPropertyChanging and
' ReportPropertyChanged so the ObjectContext change tracker sees the edit. The navigation
' properties delegate to the RelationshipManager by relationship and role name. The shared members
' cache their lookups in process-wide fields on first read, and ObtieneCodigoMovimiento relies on
' the cached ListadoCajas both to validate the code and to get the object it locks on.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Dralevo.Rutinas


''' <summary>
''' Serializable plus a data contract with IsReference preserves object identity, so a graph that
''' includes navigation collections serializes shared entities once instead of duplicating them.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="cajas")>
<DataContractAttribute(IsReference:=True)>
Public Class cajas
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields hold the raw column values; in this class they are only written through the
    ''' property setters, so change notification is not bypassed.
    ''' </summary>
    Private _idCaja As Integer
    Private _Descripcion As String
    Private _Tipo As Integer
    Private _idPermiso As Nullable(Of Integer)
    Private _IBAN As String
    Private _FechaBaja As Nullable(Of DateTime)
    Private _SaldoAlCierre As Double
    Private _FechaCierre As Nullable(Of DateTime)
    Private _SufijoBancario As String
    Private _Codigo As String
    Private _Contador As Integer
    Private _CuentaContable As String
    Private _NoImportarDesdeHP As Boolean

    ''' <summary>
    ''' Builds a detached instance that fills only the columns marked non-nullable. idPermiso, IBAN,
    ''' FechaBaja, FechaCierre, SufijoBancario and CuentaContable stay Nothing. Passing Nothing for
    ''' descripcion or codigo fails in their setters, because those columns reject null.
    ''' </summary>
    Public Shared Function Createcajas(ByVal idCaja As Integer, ByVal descripcion As String, ByVal tipo As Integer, ByVal saldoAlCierre As Double, ByVal codigo As String, ByVal contador As Integer, ByVal noImportarDesdeHP As Boolean) As cajas
        Dim cajas As New cajas()
        cajas.idCaja = idCaja
        cajas.Descripcion = descripcion
        cajas.Tipo = tipo
        cajas.SaldoAlCierre = saldoAlCierre
        cajas.Codigo = codigo
        cajas.Contador = contador
        cajas.NoImportarDesdeHP = noImportarDesdeHP
        Return cajas
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCaja() As Integer
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Integer)
            ' The key setter reports a change only when the value actually differs, so reassigning
            ' the same key to a tracked entity is not reported as a key modification, which Entity
            ' Framework rejects on attached entities.
            If (_idCaja <> value) Then
                ReportPropertyChanging("idCaja")
                _idCaja = StructuralObject.SetValidValue(value, "idCaja")
                ReportPropertyChanged("idCaja")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike the key, this and the other scalar setters report a change even when the
            ' value is unchanged, so every assignment notifies the tracker.
            ReportPropertyChanging("Descripcion")
            ' The False argument declares the column non-nullable: SetValidValue raises an
            ' exception for Nothing instead of storing it.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBAN")
            ' True allows Nothing, matching the nullable IBAN column.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SaldoAlCierre() As Double
        Get
            Return _SaldoAlCierre
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("SaldoAlCierre")
            _SaldoAlCierre = StructuralObject.SetValidValue(value, "SaldoAlCierre")
            ReportPropertyChanged("SaldoAlCierre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCierre() As Nullable(Of DateTime)
        Get
            Return _FechaCierre
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCierre")
            _FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SufijoBancario() As String
        Get
            Return _SufijoBancario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("SufijoBancario")
            _SufijoBancario = StructuralObject.SetValidValue(value, True, "SufijoBancario")
            ReportPropertyChanged("SufijoBancario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            ' Codigo feeds ListadoCajas and becomes the prefix of the codes built by
            ' ObtieneCodigoMovimiento, so a code changed after the list is cached is not seen by
            ' that list.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Contador() As Integer
        Get
            Return _Contador
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Contador")
            _Contador = StructuralObject.SetValidValue(value, "Contador")
            ReportPropertyChanged("Contador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaContable() As String
        Get
            Return _CuentaContable
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

    ''' <summary>
    ''' ObtieneCodigoMovimiento only numbers movements for cajas where this flag is True; otherwise
    ''' it throws.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NoImportarDesdeHP() As Boolean
        Get
            Return _NoImportarDesdeHP
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("NoImportarDesdeHP")
            _NoImportarDesdeHP = StructuralObject.SetValidValue(value, "NoImportarDesdeHP")
            ReportPropertyChanged("NoImportarDesdeHP")
        End Set
    End Property

    ''' <summary>
    ''' The getter asks the RelationshipManager for the related end named by relationship and role.
    ''' The Xml and Soap ignore attributes keep it out of those serializers, while the data contract
    ''' still carries it.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_cajasautorizadas_cajas", "cajasautorizadas")>
    Public Property cajasautorizadas() As EntityCollection(Of cajasautorizadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cajasautorizadas)("BRISATRAModel.FK_cajasautorizadas_cajas", "cajasautorizadas")
        End Get
        Set(ByVal value As EntityCollection(Of cajasautorizadas))
            ' Nothing is ignored, so a serializer that assigns an empty member cannot clear the
            ' relationship; a non-null collection is wired in as this end of it.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cajasautorizadas)("BRISATRAModel.FK_cajasautorizadas_cajas", "cajasautorizadas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_conciliacionesbancarias_cajas", "conciliacionesbancarias")>
    Public Property conciliacionesbancarias() As EntityCollection(Of conciliacionesbancarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conciliacionesbancarias)("BRISATRAModel.FK_conciliacionesbancarias_cajas", "conciliacionesbancarias")
        End Get
        Set(ByVal value As EntityCollection(Of conciliacionesbancarias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conciliacionesbancarias)("BRISATRAModel.FK_conciliacionesbancarias_cajas", "conciliacionesbancarias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_extractosbancarios_cajas", "extractosbancarios")>
    Public Property extractosbancarios() As EntityCollection(Of extractosbancarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of extractosbancarios)("BRISATRAModel.FK_extractosbancarios_cajas", "extractosbancarios")
        End Get
        Set(ByVal value As EntityCollection(Of extractosbancarios))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of extractosbancarios)("BRISATRAModel.FK_extractosbancarios_cajas", "extractosbancarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FacturasRecibidas_cajas", "FacturasRecibidas")>
    Public Property FacturasRecibidas() As EntityCollection(Of FacturasRecibidas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_cajas", "FacturasRecibidas")
        End Get
        Set(ByVal value As EntityCollection(Of FacturasRecibidas))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_cajas", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' These are the rows that ObtieneCodigoMovimiento scans, though it queries ctx.movimientoscaja
    ''' directly rather than going through this property.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientoscaja_cajas", "movimientoscaja")>
    Public Property movimientoscaja() As EntityCollection(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("BRISATRAModel.FK_movimientoscaja_cajas", "movimientoscaja")
        End Get
        Set(ByVal value As EntityCollection(Of movimientoscaja))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("BRISATRAModel.FK_movimientoscaja_cajas", "movimientoscaja", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_talones_cajas", "talones")>
    Public Property talones() As EntityCollection(Of talones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talones)("BRISATRAModel.FK_talones_cajas", "talones")
        End Get
        Set(ByVal value As EntityCollection(Of talones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talones)("BRISATRAModel.FK_talones_cajas", "talones", value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' Process-wide caches filled on first read. In Visual Basic Nothing compares equal to "", so
    ''' the initial unassigned state triggers the query.
    ''' </summary>
    Private Shared _CodigoCajaRegistro As String
    Private Shared _CodigoCajaTramites As String
    Public Shared ReadOnly Property CodigoCajaRegistro As String
        Get
            ' A configured value that trims to an empty string cannot be told apart from the
            ' unloaded state, so it is read again on every access.
            If _CodigoCajaRegistro = "" Then
                ' A short-lived context is opened only for this lookup and is disposed before the
                ' value is returned.
                Using ctx As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                    ' First throws when no Enumeraciones row has code CONF.CCR. Because the field
                    ' is then left unassigned, the next access tries again.
                    _CodigoCajaRegistro = ctx.Enumeraciones.First(Function(x) x.Codigo = "CONF.CCR").ValorAlfabetico1.Trim
                End Using
            End If
            Return _CodigoCajaRegistro
        End Get
    End Property
    ''' <summary>
    ''' Same lazy pattern as CodigoCajaRegistro, reading the CONF.CCT row instead.
    ''' </summary>
    Public Shared ReadOnly Property CodigoCajaTramites As String
        Get
            If _CodigoCajaTramites = "" Then
                Using ctx As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                    _CodigoCajaTramites = ctx.Enumeraciones.First(Function(x) x.Codigo = "CONF.CCT").ValorAlfabetico1.Trim
                End Using
            End If
            Return _CodigoCajaTramites
        End Get
    End Property
    Private Shared _ListadoCajas As List(Of String)
    Public Shared ReadOnly Property ListadoCajas As List(Of String)
        Get
            ' Loaded once per process with every non-null Codigo and never refreshed here. A caja
            ' inserted later is absent from the list, so ObtieneCodigoMovimiento fails for it.
            If _ListadoCajas Is Nothing Then
                Using ctx As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                    _ListadoCajas = (From x In ctx.cajas
                                     Where x.Codigo IsNot Nothing
                                     Select x.Codigo).ToList
                End Using
            End If
            Return _ListadoCajas
        End Get
    End Property
    ''' <summary>
    ''' Returns the next movement code as Codigo/NNNNNNN. For example, CodigoCaja "C1" whose latest
    ''' movement is "C1/0000041" gives "C1/0000042", and a caja with no movements gives
    ''' "C1/0000001".
    ''' </summary>
    Public Shared Function ObtieneCodigoMovimiento(ByVal CodigoCaja As String) As String
        Try
            ' The lock object is the string instance held in ListadoCajas, so every caller in this
            ' process asking for the same code locks the same object. An unknown code makes First
            ' throw before any query runs.
            SyncLock (From x In ListadoCajas Where x = CodigoCaja).First
                Dim caja As cajas
                Using ctx As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                    caja = ctx.cajas.FirstOrDefault(Function(x) x.Codigo = CodigoCaja)
                    ' Numbering is refused for cajas whose NoImportarDesdeHP is False.
                    If Not caja.NoImportarDesdeHP Then Throw New Exception($"La caja {CodigoCaja} es controlada por HP")
                    ' The latest movement is chosen by ordering Codigo as text. That matches
                    ' numeric order only while every code keeps the same prefix and a seven-digit
                    ' suffix.
                    Dim ultimo = ctx.movimientoscaja _
                        .Where(Function(x) x.idCaja = caja.idCaja) _
                        .OrderByDescending(Function(x) x.Codigo) _
                        .FirstOrDefault
                    ' Returning from inside Using and SyncLock still disposes the context and
                    ' releases the lock.
                    If ultimo Is Nothing Then
                        Return $"{CodigoCaja}/{"1".PadLeft(7, "0"c)}"
                    Else
                        ' Takes the segment after the first slash, adds one and pads to seven
                        ' digits. Past 9999999 the result has eight digits, because PadLeft never
                        ' truncates.
                        Return $"{CodigoCaja}/{(CInt(ultimo.Codigo.Split("/"c)(1)) + 1).ToString.PadLeft(7, "0"c)}"
                    End If
                End Using
            End SyncLock
        Catch ex As Exception
            ' Every failure is rewrapped in a plain Exception with the same message and the
            ' original kept as InnerException, so callers see only the Exception type.
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' METALICO and BANCO take the values 0 and 1 by declaration order. Tipo is stored as a plain
    ''' Integer, so nothing here converts between the two.
    ''' </summary>
    Public Enum TipoCaja
        METALICO
        BANCO
    End Enum

End Class
