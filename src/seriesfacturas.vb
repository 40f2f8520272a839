' Maps a database row describing an invoice series onto an Entity Framework ObjectContext entity,
' with change-tracked scalar properties, links to issued and received invoices and to another
' series, and read-only display text built from those values. Shared, lazily filled caches hold
' configuration codes, the list of series codes and the Verifactu lookup lists; each is loaded
' from the database on its first access and kept for the life of the process. ObtieneNumeroFactura
' takes a per-code lock object from CodigoSerieBloqueo, which depends on the cached ListadoSeries.
' It then reads the series and the highest issued invoice number for the requested year to compute
' the next number. The Descripcion* properties look up the entity's nullable codes in the cached
' Enumeraciones lists.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.Objects
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No Metadoc Example available for norviVan.seriesfacturas in EDM
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="seriesfacturas")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class seriesfacturas
    Inherits EntityObject
    ''' <summary>
    ''' Values for the integer Tipo column; DescripcionTipo casts Tipo to this enum to build its
    ''' display text.
    ''' </summary>
    Public Enum TipoFacturaEnum
        FACTURAS_EMITIDAS = 0
        CUOTAS_COLEGIALES = 1
        FACTURAS_RECIBIDAS = 100
    End Enum

#Region "Factory Method"

    ''' <summary>
    ''' Create a new seriesfacturas object.
    ''' </summary>
    ''' <param name="idSerie">Initial value of the idSerie property.</param>
    ''' <param name="descripcion">Initial value of the Descripcion property.</param>
    ''' <param name="contador">Initial value of the Contador property.</param>
    ''' <param name="tieneIVA">Initial value of the TieneIVA property.</param>
    ''' <param name="codigo">Initial value of the Codigo property.</param>
    ''' <param name="numeroCuentaContable">Initial value of the NumeroCuentaContable property.</param>
    ''' <param name="esPrefactura">Initial value of the EsPrefactura property.</param>
    ''' <param name="esFacturaColegiado">Initial value of the EsFacturaColegiado property.</param>
    ''' <param name="tipo">Initial value of the Tipo property.</param>
    ''' <param name="exportarAHP">Initial value of the ExportarAHP property.</param>
    ''' <param name="numeroDigitos">Initial value of the NumeroDigitos property.</param>
    ''' <param name="numeroCaracteresSerieYAnno">Initial value of the NumeroCaracteresSerieYAnno property.</param>
    Public Shared Function Createseriesfacturas(idSerie As Integer, descripcion As String, contador As Integer, tieneIVA As Boolean, codigo As String, numeroCuentaContable As String, esPrefactura As Boolean, esFacturaColegiado As Boolean, tipo As Integer, exportarAHP As Boolean, numeroDigitos As Integer, numeroCaracteresSerieYAnno As Integer) As seriesfacturas
        ' Sets every non-nullable property, so a string argument of Nothing throws in that
        ' property's setter. The nullable Verifactu fields, FechaBaja and idSerieRectificativa are
        ' left as Nothing.
        Dim seriesfacturas As New seriesfacturas With {.idSerie = idSerie, .Descripcion = descripcion, .Contador = contador, .TieneIVA = tieneIVA, .Codigo = codigo, .NumeroCuentaContable = numeroCuentaContable, .EsPrefactura = esPrefactura, .EsFacturaColegiado = esFacturaColegiado, .Tipo = tipo, .ExportarAHP = exportarAHP, .NumeroDigitos = numeroDigitos, .NumeroCaracteresSerieYAnno = numeroCaracteresSerieYAnno}
        Return seriesfacturas
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.idSerie in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idSerie As Integer
        Get
            Return _idSerie
        End Get
        Set(value As Integer)
            ' Only the key property checks for a real change before reporting it. Reassigning the
            ' same key, for example the default 0 during factory creation, does not raise a key
            ' change, and change tracking would reject a key change on an attached entity.
            If _idSerie <> value Then
                ReportPropertyChanging("idSerie")
                _idSerie = StructuralObject.SetValidValue(value, "idSerie")
                ReportPropertyChanged("idSerie")
            End If
        End Set
    End Property
    Private _idSerie As Integer

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.Descripcion in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ' Unlike idSerie, this setter and the other non-key setters report a change on every
            ' assignment, even when the value is unchanged. The False argument marks the column
            ' non-nullable, so SetValidValue throws ConstraintException for Nothing.
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.Contador in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Contador As Integer
        Get
            Return _Contador
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Contador")
            _Contador = StructuralObject.SetValidValue(value, "Contador")
            ReportPropertyChanged("Contador")
        End Set
    End Property
    Private _Contador As Integer

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.TieneIVA in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TieneIVA As Boolean
        Get
            Return _TieneIVA
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("TieneIVA")
            _TieneIVA = StructuralObject.SetValidValue(value, "TieneIVA")
            ReportPropertyChanged("TieneIVA")
        End Set
    End Property
    Private _TieneIVA As Boolean

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.Codigo in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.NumeroCuentaContable in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroCuentaContable As String
        Get
            Return _NumeroCuentaContable
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroCuentaContable")
            _NumeroCuentaContable = StructuralObject.SetValidValue(value, False, "NumeroCuentaContable")
            ReportPropertyChanged("NumeroCuentaContable")
        End Set
    End Property
    Private _NumeroCuentaContable As String

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.EsPrefactura in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsPrefactura As Boolean
        Get
            Return _EsPrefactura
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsPrefactura")
            _EsPrefactura = StructuralObject.SetValidValue(value, "EsPrefactura")
            ReportPropertyChanged("EsPrefactura")
        End Set
    End Property
    Private _EsPrefactura As Boolean

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.EsFacturaColegiado in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property EsFacturaColegiado As Boolean
        Get
            Return _EsFacturaColegiado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsFacturaColegiado")
            _EsFacturaColegiado = StructuralObject.SetValidValue(value, "EsFacturaColegiado")
            ReportPropertyChanged("EsFacturaColegiado")
        End Set
    End Property
    Private _EsFacturaColegiado As Boolean

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.Tipo in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Tipo As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.ExportarAHP in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ExportarAHP As Boolean
        Get
            Return _ExportarAHP
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ExportarAHP")
            _ExportarAHP = StructuralObject.SetValidValue(value, "ExportarAHP")
            ReportPropertyChanged("ExportarAHP")
        End Set
    End Property
    Private _ExportarAHP As Boolean

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.TipoVerifactu in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TipoVerifactu As Nullable(Of Integer)
        Get
            Return _TipoVerifactu
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable scalar: Nothing is accepted and stored as-is. The Descripcion* properties
            ' show "* NO ASIGNADO *" for it.
            ReportPropertyChanging("TipoVerifactu")
            _TipoVerifactu = StructuralObject.SetValidValue(value, "TipoVerifactu")
            ReportPropertyChanged("TipoVerifactu")
        End Set
    End Property
    Private _TipoVerifactu As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.TranscendenciaTributaria in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property TranscendenciaTributaria As Nullable(Of Integer)
        Get
            Return _TranscendenciaTributaria
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("TranscendenciaTributaria")
            _TranscendenciaTributaria = StructuralObject.SetValidValue(value, "TranscendenciaTributaria")
            ReportPropertyChanged("TranscendenciaTributaria")
        End Set
    End Property
    Private _TranscendenciaTributaria As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.CalificacionOperacionesOExencion in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CalificacionOperacionesOExencion As Nullable(Of Integer)
        Get
            Return _CalificacionOperacionesOExencion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CalificacionOperacionesOExencion")
            _CalificacionOperacionesOExencion = StructuralObject.SetValidValue(value, "CalificacionOperacionesOExencion")
            ReportPropertyChanged("CalificacionOperacionesOExencion")
        End Set
    End Property
    Private _CalificacionOperacionesOExencion As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.ConceptoVerifactu in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property ConceptoVerifactu As String
        Get
            Return _ConceptoVerifactu
        End Get
        Set(value As String)
            ReportPropertyChanging("ConceptoVerifactu")
            ' Passing True allows Nothing here, unlike Descripcion, Codigo and
            ' NumeroCuentaContable, which pass False and reject it.
            _ConceptoVerifactu = StructuralObject.SetValidValue(value, True, "ConceptoVerifactu")
            ReportPropertyChanged("ConceptoVerifactu")
        End Set
    End Property
    Private _ConceptoVerifactu As String

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.FechaBaja in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaBaja As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.NumeroDigitos in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroDigitos As Integer
        Get
            Return _NumeroDigitos
        End Get
        Set(value As Integer)
            ReportPropertyChanging("NumeroDigitos")
            _NumeroDigitos = StructuralObject.SetValidValue(value, "NumeroDigitos")
            ReportPropertyChanged("NumeroDigitos")
        End Set
    End Property
    Private _NumeroDigitos As Integer

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.NumeroCaracteresSerieYAnno in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroCaracteresSerieYAnno As Integer
        Get
            Return _NumeroCaracteresSerieYAnno
        End Get
        Set(value As Integer)
            ReportPropertyChanging("NumeroCaracteresSerieYAnno")
            _NumeroCaracteresSerieYAnno = StructuralObject.SetValidValue(value, "NumeroCaracteresSerieYAnno")
            ReportPropertyChanged("NumeroCaracteresSerieYAnno")
        End Set
    End Property
    Private _NumeroCaracteresSerieYAnno As Integer

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.idSerieRectificativa in EDM
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idSerieRectificativa As Nullable(Of Integer)
        Get
            Return _idSerieRectificativa
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSerieRectificativa")
            _idSerieRectificativa = StructuralObject.SetValidValue(value, "idSerieRectificativa")
            ReportPropertyChanged("idSerieRectificativa")
        End Set
    End Property
    Private _idSerieRectificativa As Nullable(Of Integer)

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.facturasemitidas in EDM
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_facturasemitidas_seriesfacturas", "facturasemitidas")> _
    Public Property facturasemitidas As EntityCollection(Of facturasemitidas)
        Get
            ' The collection comes from the RelationshipManager for the named association and end,
            ' so it reflects whatever the context has loaded or attached for this series.
            Return (CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_seriesfacturas", "facturasemitidas")
        End Get
        Set(value As EntityCollection(Of facturasemitidas))
            ' Nothing is ignored, so this setter can never detach an existing collection; it only
            ' hands over a collection supplied during deserialization.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturasemitidas)("BRISATRAModel.FK_facturasemitidas_seriesfacturas", "facturasemitidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.FacturasRecibidas in EDM
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FacturasRecibidas_seriesfacturas", "FacturasRecibidas")> _
    Public Property FacturasRecibidas As EntityCollection(Of FacturasRecibidas)
        Get
            Return (CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_seriesfacturas", "FacturasRecibidas")
        End Get
        Set(value As EntityCollection(Of FacturasRecibidas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FacturasRecibidas)("BRISATRAModel.FK_FacturasRecibidas_seriesfacturas", "FacturasRecibidas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.seriesfacturas1 in EDM
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_seriesfacturas_seriesfacturas", "seriesfacturas1")> _
    Public Property seriesfacturas1 As EntityCollection(Of seriesfacturas)
        Get
            ' Both this collection and seriesfacturas2 use the same self-association
            ' FK_seriesfacturas_seriesfacturas from opposite ends: this one lists the series on
            ' the many side that point at this one.
            Return (CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of seriesfacturas)("BRISATRAModel.FK_seriesfacturas_seriesfacturas", "seriesfacturas1")
        End Get
        Set(value As EntityCollection(Of seriesfacturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of seriesfacturas)("BRISATRAModel.FK_seriesfacturas_seriesfacturas", "seriesfacturas1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.seriesfacturas2 in EDM
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_seriesfacturas_seriesfacturas", "seriesfacturas")> _
    Public Property seriesfacturas2 As seriesfacturas
        Get
            ' Returns Nothing when no related series is loaded or set. SerieRectificativa relies
            ' on that to return an empty code.
            Return (CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_seriesfacturas_seriesfacturas", "seriesfacturas").Value
        End Get
        Set(value As seriesfacturas)
            ' Assigning Nothing clears the relationship to the other series; assigning an entity
            ' links this row to it through the association.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_seriesfacturas_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadoc Example available for norviVan.seriesfacturas.seriesfacturas2 in EDM
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property seriesfacturas2Reference As EntityReference(Of seriesfacturas)
        Get
            ' Exposes the EntityReference itself so callers can use members such as Load or
            ' IsLoaded, which the plain seriesfacturas2 property hides.
            Return (CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_seriesfacturas_seriesfacturas", "seriesfacturas")
        End Get
        Set(value As EntityReference(Of seriesfacturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("BRISATRAModel.FK_seriesfacturas_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

#End Region

#Region " Metodos Autogenerados por EntityModeGen.tt"
    ''' <summary>
    ''' Process-wide cache; it is filled on the first read of SerieFacturaRegistro and never
    ''' cleared.
    ''' </summary>
    Private Shared _SerieFacturaRegistro As String
    Public Shared ReadOnly Property SerieFacturaRegistro As String
        Get
            ' VB string equality treats Nothing as equal to "", so the first read loads the value.
            ' A stored value that trims to empty is queried again on every read.
            If _SerieFacturaRegistro = "" Then
                Using db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' First throws when no Enumeraciones row has this code. Trim throws when
                ' ValorAlfabetico1 is Nothing, and in either case nothing is cached.
                _SerieFacturaRegistro = (From x In db.Enumeraciones Where x.Codigo = "CONF.SFR").First.ValorAlfabetico1.Trim
                End Using
            End If
            Return _SerieFacturaRegistro

        End Get
    End Property

    Private Shared _SerieFacturaTramite As String
    Public Shared ReadOnly Property SerieFacturaTramite As String
        Get
            ' Same caching rule as SerieFacturaRegistro: a Nothing or empty cached value triggers
            ' a fresh query against a different configuration code.
            If _SerieFacturaTramite = "" Then
                Using db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                _SerieFacturaTramite = (From x In db.Enumeraciones Where x.Codigo = "CONF.SFT").First.ValorAlfabetico1.Trim
                End Using
            End If
            Return _SerieFacturaTramite

        End Get
    End Property

    Private Shared _ListadoSeries As List(Of String)
    Public Shared ReadOnly Property ListadoSeries As List(Of String)
        Get
            ' All series codes are loaded once per process, including series with a FechaBaja, and
            ' codes added later are appended when first requested.
            ' ObtieneNumeroFactura locks on these string instances, so the list must keep the same
            ' objects for as long as it is in use.
            If _ListadoSeries Is Nothing Then
                Using db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                _ListadoSeries = (From x In db.seriesfacturas Select x.Codigo).ToList
                End Using
            End If
            Return _ListadoSeries
        End Get
    End Property

    ''' <summary>
    ''' Serializes only the refresh of _ListadoSeries in CodigoSerieBloqueo; it is not held while
    ''' invoice numbers are computed.
    ''' </summary>
    Private Shared ReadOnly _BloqueoListadoSeries As New Object

    ''' <summary>
    ''' Returns the exact string instance stored in the cached list that is equal to Serie, so every
    ''' caller passing an equal code gets the same object to lock on. For example, two threads
    ''' passing separately built "A" strings both receive the list's own "A".
    ''' </summary>
    Private Shared Function CodigoSerieBloqueo(Serie As String) As String
        ' Fast path without locking: most calls find the code already cached and return
        ' immediately.
        Dim Existente = ListadoSeries.FirstOrDefault(Function(x) x = Serie)
        If Existente IsNot Nothing Then Return Existente
        SyncLock _BloqueoListadoSeries
            ' Works on a copy because other threads may be enumerating the current list at the
            ' unlocked fast path. Replacing the whole list avoids modifying a list while it is
            ' read.
            Dim Lista As New List(Of String)(ListadoSeries)
            ' Checked again under the lock because another thread may have refreshed the list
            ' while this one waited.
            Existente = Lista.FirstOrDefault(Function(x) x = Serie)
            If Existente IsNot Nothing Then Return Existente
            Using db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
            ' Only codes not yet present are appended, so the string instances already handed out
            ' as lock objects stay in the list and remain the ones returned.
            For Each Nuevo In (From x In db.seriesfacturas Select x.Codigo).ToList
                If Not Lista.Contains(Nuevo) Then Lista.Add(Nuevo)
            Next
            End Using
            ' The new list is published only after it is complete, so readers see either the old
            ' list or the finished one.
            _ListadoSeries = Lista
            ' Throws InvalidOperationException when the database has no series with this code.
            ' ObtieneNumeroFactura then wraps that exception.
            Return Lista.First(Function(x) x = Serie)
        End SyncLock
    End Function


    ''' <summary>
    ''' Computes the next invoice number for a series in the year of FechaFactura. The number is
    ''' only computed: nothing is written here, so a later call sees it only after a
    ''' facturasemitidas row carrying it has been saved.
    ''' </summary>
    Shared Function ObtieneNumeroFactura(Serie As String, FechaFactura As Date) As String
        Try
            ' The lock is taken on the string instance held in the cached ListadoSeries, so calls
            ' for the same code in this process run one at a time, while different codes don't
            ' block each other. A code missing from the list is looked up again in the database,
            ' and it throws only when the series does not exist there.
            SyncLock CodigoSerieBloqueo(Serie)
                Using db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                ' A second lookup of the series row, so its ExportarAHP flag and Codigo are read
                ' fresh rather than taken from the cached list.
                Dim objSerie = (From x In db.seriesfacturas Where x.Codigo = Serie).FirstOrDefault
                If objSerie Is Nothing Then Throw New Exception("No existe la serie de factura " & Serie)
                ' A series whose ExportarAHP is False is rejected here, and no number is produced
                ' for it.
                If Not objSerie.ExportarAHP Then Throw New Exception("La serie " & Serie & " es controlada por HP")

                Dim UltimaFactura As facturasemitidas
                Dim Anno As Integer = FechaFactura.Year
                Dim UltimoNumeroFactura As String

                ' Only invoices of this series with a FechaFactura in the same calendar year are
                ' considered; rows with no date are skipped. The ordering compares NumeroFactura
                ' as text, and the highest string is taken as the last number.
                UltimaFactura = (From x In db.facturasemitidas Where x.idSerieFactura = objSerie.idSerie AndAlso x.FechaFactura.HasValue AndAlso x.FechaFactura.Value.Year = Anno Order By x.NumeroFactura Descending).FirstOrDefault
                ' No invoice yet this year: the first number is built as the code, "/2", the year
                ' modulo 100 and a padded 1. A code longer than three characters gets four digits
                ' of padding instead of five.
                If UltimaFactura Is Nothing Then
                    If objSerie.Codigo.Length > 3 Then
                        ' Example for code "ABCD" in 2024: "ABCD" & "/2" & "24" & "0001" gives
                        ' "ABCD/2240001".
                        UltimoNumeroFactura = Serie & "/2" & (Anno Mod 100).ToString & "1".PadLeft(4, "0"c)
                    Else
                        ' Example for code "AB" in 2024: "AB" & "/2" & "24" & "00001" gives
                        ' "AB/22400001".
                        UltimoNumeroFactura = Serie & "/2" & (Anno Mod 100).ToString & "1".PadLeft(5, "0"c)
                    End If
                Else
                    ' The part after the first "/" is parsed as an integer and incremented. For
                    ' example, "AB/22400001" splits to "22400001", which becomes 22400002 and
                    ' gives "AB/22400002". Because the part starts with the non-zero "2", no
                    ' leading zeros are lost in the conversion.
                    UltimoNumeroFactura = Serie & "/" & (CInt(UltimaFactura.NumeroFactura.Split("/"c)(1)) + 1)
                End If
                ' Returning inside Using and SyncLock still disposes the context and releases the
                ' lock before the caller receives the number.
                Return UltimoNumeroFactura
                End Using
            End SyncLock
        Catch ex As Exception
            ' Every failure reaches the caller as a plain Exception with the original message, and
            ' the original exception is kept as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public ReadOnly Property CodigoDescripcion As String
        Get
            ' Example: Codigo "A1" and Descripcion "Ventas" give "A1 - Ventas".
            Return Codigo + " - " + Descripcion
        End Get
    End Property

    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Example: Tipo 100 gives "FACTURAS RECIBIDAS". A Tipo not defined in TipoFacturaEnum,
            ' such as 5, converts to "5".
            Return CType(Tipo, seriesfacturas.TipoFacturaEnum).ToString.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property EsRectificativa As Boolean
        Get
            ' Nothing, zero and negative values are never treated as rectifying without any
            ' lookup.
            If TipoVerifactu.HasValue AndAlso TipoVerifactu.Value > 0 Then
                ' Usamos el descriptor para diferenciarlas.
                Dim TipoVerifactu_ = Enumeraciones.ListaTiposVerifactu.FirstOrDefault(Function(x) x.ValorEntero1 = Me.TipoVerifactu.Value)
                ' Also False when the value is not in Enumeraciones.ListaTiposVerifactu. The check
                ' is a plain case-sensitive search for "R" anywhere in Descripcion.
                Return TipoVerifactu_ IsNot Nothing AndAlso TipoVerifactu_.Descripcion.Contains("R")
            Else
                Return False
            End If

        End Get
    End Property

    Private Shared _ListaTipoFacturaVerifactu As List(Of Enumeraciones)
    Public Shared ReadOnly Property ListaTipoFacturaVerifactu As List(Of Enumeraciones)
        Get
            ' The list for group "TFVF" is loaded once and kept for the process, so later changes
            ' to those Enumeraciones rows are not seen until restart.
            If _ListaTipoFacturaVerifactu Is Nothing Then
                Dim db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                _ListaTipoFacturaVerifactu = (From x In db.Enumeraciones Where x.GruposEnumeraciones.Grupo = "TFVF").ToList
            End If
            Return _ListaTipoFacturaVerifactu

        End Get
    End Property


    Private Shared _ListaCalificacionOpExenVerifactu As List(Of Enumeraciones)
    Public Shared ReadOnly Property ListaCalificacionOpExenVerifactu As List(Of Enumeraciones)
        Get
            ' Same one-time load as the other Verifactu lists, here for group "COOEVF".
            If _ListaCalificacionOpExenVerifactu Is Nothing Then
                Dim db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                _ListaCalificacionOpExenVerifactu = (From x In db.Enumeraciones Where x.GruposEnumeraciones.Grupo = "COOEVF").ToList
            End If
            Return _ListaCalificacionOpExenVerifactu

        End Get
    End Property


    Private Shared _ListaTranscendenciaTributariaVerifactu As List(Of Enumeraciones)
    Public Shared ReadOnly Property ListaTranscendenciaTributariaVerifactu As List(Of Enumeraciones)
        Get
            ' Same one-time load, here for group "TTVF".
            If _ListaTranscendenciaTributariaVerifactu Is Nothing Then
                Dim db As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                _ListaTranscendenciaTributariaVerifactu = (From x In db.Enumeraciones Where x.GruposEnumeraciones.Grupo = "TTVF").ToList
            End If
            Return _ListaTranscendenciaTributariaVerifactu

        End Get
    End Property

    Public ReadOnly Property DescripcionTipoFacturaVerifactu As String
        Get
            ' Three outcomes: "* NO ASIGNADO *" when unset, "* DESCONOCIDO *" when the code has no
            ' entry with that ValorEntero1, otherwise that entry's ValorAlfabeticoLargo.
            If TipoVerifactu Is Nothing Then
                Return "* NO ASIGNADO *"
            Else
                ' When several entries share the same ValorEntero1, the first one in the cached
                ' list is used.
                Dim TipoVerifactu_ = ListaTipoFacturaVerifactu.FirstOrDefault(Function(x) x.ValorEntero1 = Me.TipoVerifactu)
                Return If(TipoVerifactu_ Is Nothing, "* DESCONOCIDO *", TipoVerifactu_.ValorAlfabeticoLargo)
            End If
        End Get
    End Property
    Public ReadOnly Property DescripcionTranscendenciaTributariaVerifactu As String
        Get
            ' Same three-outcome rule as DescripcionTipoFacturaVerifactu, using the "TTVF" list.
            If TranscendenciaTributaria Is Nothing Then
                Return "* NO ASIGNADO *"
            Else
                Dim TranscendenciaTributaria_ = ListaTranscendenciaTributariaVerifactu.FirstOrDefault(Function(x) x.ValorEntero1 = Me.TranscendenciaTributaria)
                Return If(TranscendenciaTributaria_ Is Nothing, "* DESCONOCIDO *", TranscendenciaTributaria_.ValorAlfabeticoLargo)
            End If
        End Get
    End Property
    Public ReadOnly Property DescripcionCalificacionOpExenVerifactu As String
        Get
            ' Same three-outcome rule, using the "COOEVF" list.
            If CalificacionOperacionesOExencion Is Nothing Then
                Return "* NO ASIGNADO *"
            Else
                Dim CalificacionOpExen = ListaCalificacionOpExenVerifactu.FirstOrDefault(Function(x) x.ValorEntero1 = Me.CalificacionOperacionesOExencion)
                Return If(CalificacionOpExen Is Nothing, "* DESCONOCIDO *", CalificacionOpExen.ValorAlfabeticoLargo)
            End If
        End Get
    End Property

    Public ReadOnly Property SerieRectificativa As String
        Get
            ' Reads through seriesfacturas2, so it returns "" both when no series is linked and
            ' when the link has not been loaded into the context.
            If seriesfacturas2 IsNot Nothing Then
                Return seriesfacturas2.Codigo
            Else
                Return ""
            End If
        End Get
    End Property

#End Region

End Class
