' Represents one movimientoscaja record as an Entity Framework EntityObject. Scalar properties
' hold its columns, and each setter reports the change to the state manager before and after
' storing the value so an attached context can track it. Navigation properties reach the related
' asientos, cajas and usuarios entities and the detallesmovimientoscaja and liquidaciones
' collections through the relationship manager. They are keyed by association names that must
' match the BRISATRAModel model. The two read-only Relacion properties walk the
' detallesmovimientoscaja rows and join their NumeroFactura or NumeroExpedienteDocumento values
' into one space-separated string.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' Objeto del modelo.
'''</summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="movimientoscaja"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class movimientoscaja
    Inherits EntityObject
    
    #Region "Constructor de objetos"
    '''<summary>
    '''Cree un nuevo objeto movimientoscaja.
    '''</summary>
    '''<param name="idMovimiento">Valor inicial de la propiedad idMovimiento.</param>
    '''<param name="codigo">Valor inicial de la propiedad Codigo.</param>
    '''<param name="fecha">Valor inicial de la propiedad Fecha.</param>
    '''<param name="tipo">Valor inicial de la propiedad Tipo.</param>
    '''<param name="idCaja">Valor inicial de la propiedad idCaja.</param>
    '''<param name="importe">Valor inicial de la propiedad Importe.</param>
    Public Shared Function Createmovimientoscaja(ByVal idMovimiento As Global.System.Int32, ByVal codigo As Global.System.String, ByVal fecha As Global.System.DateTime, ByVal tipo As Global.System.Int32, ByVal idCaja As Global.System.Int32, ByVal importe As Global.System.Double) As movimientoscaja
        ' Fills only the non-nullable scalar columns; idUsuario, idAsiento and
        ' FechaContabilizacion stay Nothing and no navigation property is set, so related entities
        ' must be attached separately before saving.
        Dim movimientoscaja As New movimientoscaja()
        ' Each assignment goes through the property setter, so the Codigo setter's nullable check
        ' applies here too: passing Nothing for codigo throws instead of returning an object.
        movimientoscaja.idMovimiento = idMovimiento
        movimientoscaja.Codigo = codigo
        movimientoscaja.Fecha = fecha
        movimientoscaja.Tipo = tipo
        movimientoscaja.idCaja = idCaja
        movimientoscaja.Importe = importe
        Return movimientoscaja
    End Function
    #End Region

    #Region "Propiedades escalares"
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idMovimiento() As Global.System.Int32
        Get
            Return Me._idMovimiento
        End Get
        Set
            ' Unlike the other setters, the key setter reports only when the value actually
            ' differs. Re-assigning the same key to a tracked entity does nothing, while the state
            ' manager refuses a real key change on an attached entity.
            If (Me._idMovimiento <> value) Then
                ' Changing must come before the assignment and Changed after it, because the state
                ' manager records the original value between the two calls; reordering them would
                ' capture the wrong original.
                Me.ReportPropertyChanging("idMovimiento")
                Me._idMovimiento = StructuralObject.SetValidValue(value, "idMovimiento")
                Me.ReportPropertyChanged("idMovimiento")
            End If
        End Set
    End Property
    Private _idMovimiento As Global.System.Int32
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Codigo() As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set
            ' There is no equality check, so assigning the same Codigo still raises both change
            ' notifications.
            Me.ReportPropertyChanging("Codigo")
            ' The False argument marks the column non-nullable, so SetValidValue rejects Nothing;
            ' an empty string still passes.
            Me._Codigo = StructuralObject.SetValidValue(value, false, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.DateTime
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' DateTime is a value type, so Fecha can never be Nothing and this overload needs no
            ' nullable flag; an unset Fecha holds DateTime.MinValue.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.DateTime
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            ' The Nullable(Of Int32) type matches IsNullable:=true, so Nothing is accepted and
            ' stored. This is the raw id column, while usuarios holds the related object.
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Tipo() As Global.System.Int32
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Global.System.Int32
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAsiento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idAsiento
        End Get
        Set
            Me.ReportPropertyChanging("idAsiento")
            ' Nullable like idUsuario, so a movement may exist without an idAsiento; the asientos
            ' navigation property then has no related entity.
            Me._idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            Me.ReportPropertyChanged("idAsiento")
        End Set
    End Property
    Private _idAsiento As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaContabilizacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaContabilizacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaContabilizacion")
            ' Nothing is a valid value here, unlike Fecha, which always holds a date.
            Me._FechaContabilizacion = StructuralObject.SetValidValue(value, "FechaContabilizacion")
            Me.ReportPropertyChanged("FechaContabilizacion")
        End Set
    End Property
    Private _FechaContabilizacion As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idCaja() As Global.System.Int32
        Get
            Return Me._idCaja
        End Get
        Set
            Me.ReportPropertyChanging("idCaja")
            ' Non-nullable, so every movement carries some idCaja; an instance built with New and
            ' never assigned holds 0.
            Me._idCaja = StructuralObject.SetValidValue(value, "idCaja")
            Me.ReportPropertyChanged("idCaja")
        End Set
    End Property
    Private _idCaja As Global.System.Int32
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Importe() As Global.System.Double
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            ' Importe is a Double, so amounts are binary floating point: 0.1 + 0.2 gives
            ' 0.30000000000000004, which matters if totals are compared for equality.
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Double
    
    #End Region

    #Region "Propiedades de navegación"
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientoscaja_asientos", "asientos")>  _
    Public Property asientos() As asientos
        Get
            ' Returns the EntityReference's Value, which is Nothing when the related asientos
            ' entity is not loaded or not set. The association string must match the model, or the
            ' relationship manager throws.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_movimientoscaja_asientos", "asientos").Value
        End Get
        Set
            ' Assigning through Value replaces the single related asientos entity; assigning
            ' Nothing clears the relation.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_movimientoscaja_asientos", "asientos").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            ' Exposes the EntityReference itself, so callers can, for example, call Load or check
            ' IsLoaded before reading asientos.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("BRISATRAModel.FK_movimientoscaja_asientos", "asientos")
        End Get
        Set
            ' A Nothing value is ignored, so setting asientosReference to Nothing does not clear
            ' the relation. A non-null reference is attached through InitializeRelatedReference,
            ' as happens when the data contract serializer restores this DataMember.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("BRISATRAModel.FK_movimientoscaja_asientos", "asientos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientoscaja_cajas", "cajas")>  _
    Public Property cajas() As cajas
        Get
            ' Same pattern as asientos, resolved through the FK_movimientoscaja_cajas association.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_movimientoscaja_cajas", "cajas").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_movimientoscaja_cajas", "cajas").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property cajasReference() As EntityReference(Of cajas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("BRISATRAModel.FK_movimientoscaja_cajas", "cajas")
        End Get
        Set
            ' As with asientosReference, Nothing is skipped and only a real reference is
            ' initialized.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("BRISATRAModel.FK_movimientoscaja_cajas", "cajas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_detallesmovimientoscaja_movimientoscaja", "detallesmovimientoscaja")>  _
    Public Property detallesmovimientoscaja() As EntityCollection(Of detallesmovimientoscaja)
        Get
            ' One-to-many side: the getter returns a collection rather than a single Value, and
            ' adding or removing items changes which detallesmovimientoscaja rows belong to this
            ' movement.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_movimientoscaja", "detallesmovimientoscaja")
        End Get
        Set
            ' The setter only initializes the collection from a non-null value and never clears
            ' it.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesmovimientoscaja)("BRISATRAModel.FK_detallesmovimientoscaja_movimientoscaja", "detallesmovimientoscaja", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_liquidaciones_movimientoscaja", "liquidaciones")>  _
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            ' Same collection pattern for liquidaciones through FK_liquidaciones_movimientoscaja.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_movimientoscaja", "liquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("BRISATRAModel.FK_liquidaciones_movimientoscaja", "liquidaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_movimientoscaja_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            ' Because idUsuario is nullable, this getter may return Nothing even when the relation
            ' is loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_movimientoscaja_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_movimientoscaja_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay ninguna documentación disponible en el modelo.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_movimientoscaja_usuarios", "usuarios")
        End Get
        Set
            ' Same guard as the other reference setters: Nothing leaves the existing reference
            ' untouched.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_movimientoscaja_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    #End Region

    Private _R_FacturasEmitidas As String
    Private _R_Documentos As String

    Public ReadOnly Property RelacionFacturasEmitidas() As String
        Get
            Dim facturas As String = ""
            ' Where runs in memory over the collection's items and keeps only details with an
            ' idFacturaEmitida. ToList takes a snapshot before the loop reads each related
            ' facturasemitidas.
            For Each detalle As detallesmovimientoscaja In Me.detallesmovimientoscaja.Where(Function(x) x.idFacturaEmitida.HasValue).ToList
                ' Each number is followed by a space, and the final Trim removes the last one. For
                ' two details numbered F1 and F2 the loop builds "F1 F2 " and the property returns
                ' "F1 F2".
                facturas = facturas + detalle.facturasemitidas.NumeroFactura + " "
            Next
            ' With no matching details the result is the empty string. Trim also strips leading
            ' spaces on the first number and trailing spaces on the last.
            Return facturas.Trim
        End Get
    End Property

    Public ReadOnly Property RelacionDocumentos() As String
        Get
            Dim documentos As String = ""
            ' Same filtering as RelacionFacturasEmitidas, but on idDocumento and the related
            ' Documentos' NumeroExpedienteDocumento.
            For Each detalle As detallesmovimientoscaja In Me.detallesmovimientoscaja.Where(Function(x) x.idDocumento.HasValue).ToList
                ' Numbers keep the order in which the collection yields the details, separated by
                ' single spaces; a value that is itself empty still adds its separator.
                documentos = documentos + detalle.Documentos.NumeroExpedienteDocumento + " "
            Next
            ' Trim removes only outer spaces, so an empty value in the middle leaves two adjacent
            ' spaces inside the result.
            Return documentos.Trim
        End Get
    End Property

    ''' <summary>
    ''' Members have explicit values 0, 1 and 2, so reordering them does not change which integer
    ''' each one stands for. Under Option Strict Off an Int32 such as Tipo can be compared with them
    ''' without a cast.
    ''' </summary>
    Enum TipoMovimientoEnum
        COBRO = 0
        COBRO_NUEVO = 1
        PAGO = 2
    End Enum
End Class
