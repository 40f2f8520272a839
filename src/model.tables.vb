'''<summary>
''' There are no comments for Model in the schema.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_detallesfacturasemitidas")>
<Global.System.Serializable()>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>
Public Class v_hp_detallesfacturasemitidas
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new v_hp_detallesfacturasemitidas object.
    '''</summary>
    '''<param name="idDetalle">Initial value of the idDetalle property.</param>
    '''<param name="idFactura">Initial value of the idFactura property.</param>
    '''<param name="descripcion">Initial value of the Descripcion property.</param>
    '''<param name="cantidad">Initial value of the Cantidad property.</param>
    '''<param name="precio">Initial value of the Precio property.</param>
    '''<param name="porcentajeIVA">Initial value of the PorcentajeIVA property.</param>
    Public Shared Function Createv_hp_detallesfacturasemitidas(idDetalle As Integer, idFactura As Integer, descripcion As String, cantidad As Double, precio As Double, porcentajeIVA As Double) As v_hp_detallesfacturasemitidas
        ' Builds a detached instance and fills exactly the members that make up its entity key:
        ' idDetalle, idFactura, Descripcion, Cantidad, Precio and PorcentajeIVA. It assigns them
        ' through the property setters, so the same guards, checks and change notifications apply
        ' as for any later assignment. idConcepto, Expr1, NumeroFactura, idActualizacion and
        ' Concepto stay Nothing until set.
        Dim v_hp_detallesfacturasemitidas As New v_hp_detallesfacturasemitidas()
        ' The new object's field already holds 0, so passing idDetalle = 0 fails the setter's
        ' inequality guard. No notification is raised and the field simply keeps 0, which is the
        ' same end result.
        v_hp_detallesfacturasemitidas.idDetalle = idDetalle
        v_hp_detallesfacturasemitidas.idFactura = idFactura
        ' The backing field starts as Nothing, and VB string comparison treats Nothing and "" as
        ' equal. So passing either value skips the setter entirely and leaves Nothing stored. The
        ' non-nullable check in SetValidValue is therefore not reached from this factory.
        v_hp_detallesfacturasemitidas.Descripcion = descripcion
        v_hp_detallesfacturasemitidas.Cantidad = cantidad
        v_hp_detallesfacturasemitidas.Precio = precio
        v_hp_detallesfacturasemitidas.PorcentajeIVA = porcentajeIVA
        ' Nothing here attaches the object to a context, so it is not change-tracked until some
        ' caller adds or attaches it.
        Return v_hp_detallesfacturasemitidas
    End Function
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for idDetalle in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDetalle() As Integer
        Get
            ' Returns the backing field as stored; the getter does no loading or conversion.
            Return Me._idDetalle
        End Get
        Set
            ' Assigning the value already held is a no-op, so the change tracker sees no
            ' modification. For example, setting 7 over 7 raises neither event; setting 8 over 7
            ' runs the three steps below.
            If (Me._idDetalle <> Value) Then
                ' Must run before the field is written, so the entity framework can see the old
                ' value first. Because idDetalle is a key member, an entity the context already
                ' tracks can have this change rejected at this call.
                Me.ReportPropertyChanging("idDetalle")
                ' For a non-nullable Integer, SetValidValue hands the value back unchanged. The
                ' property name is only passed for error reporting.
                Me._idDetalle = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idDetalle")
                ' Raised after the write so that PropertyChanged listeners and the tracker read
                ' the new value. Swapping it with the Changing call would break the before/after
                ' pairing.
                Me.ReportPropertyChanged("idDetalle")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the first of this entity's six key members; it is written only through the
    ''' idDetalle setter.
    ''' </summary>
    Private _idDetalle As Integer
    
    '''<summary>
    ''' There are no comments for idFactura in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFactura() As Integer
        Get
            Return Me._idFactura
        End Get
        Set
            ' The same guard-notify-write-notify sequence as idDetalle. idFactura is the second
            ' key member, so two rows that differ only here are distinct entities.
            If (Me._idFactura <> Value) Then
                Me.ReportPropertyChanging("idFactura")
                Me._idFactura = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idFactura")
                Me.ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for idFactura, defaulting to 0 until the factory or setter runs.
    ''' </summary>
    Private _idFactura As Integer
    
    '''<summary>
    ''' There are no comments for idConcepto in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idConcepto() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idConcepto
        End Get
        Set
            ' Unlike the key members, this nullable setter has no equality guard. Every assignment
            ' raises both notifications even when unchanged; for example, setting 5 over 5 still
            ' reports a change.
            Me.ReportPropertyChanging("idConcepto")
            ' Nothing is a valid value for a Nullable(Of Integer) and is stored as-is.
            Me._idConcepto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idConcepto")
            Me.ReportPropertyChanged("idConcepto")
        End Set
    End Property
    ''' <summary>
    ''' Not part of the key and not set by the factory, so it stays Nothing on new objects.
    ''' </summary>
    Private _idConcepto As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Descripcion in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' The guard uses VB string comparison, so "" over Nothing, or Nothing over "", is
            ' treated as no change and skipped. Only text that differs, such as "abc" over "",
            ' reaches the write.
            If (Me._Descripcion <> Value) Then
                Me.ReportPropertyChanging("Descripcion")
                ' The False argument marks the value as non-nullable, so a Nothing that gets past
                ' the guard makes SetValidValue throw. For example, assigning Nothing when the
                ' field holds "abc" throws here, after ReportPropertyChanging has already been
                ' raised.
                Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, false, "Descripcion")
                Me.ReportPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds a key member of type String, so the description text forms part of the entity's
    ''' identity together with the other five key members.
    ''' </summary>
    Private _Descripcion As String
    
    '''<summary>
    ''' There are no comments for Cantidad in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Cantidad() As Double
        Get
            Return Me._Cantidad
        End Get
        Set
            ' Double comparison: NaN is never equal to anything, so assigning NaN always passes
            ' the guard and always notifies. 0.0 and -0.0 compare equal, so writing -0.0 over 0.0
            ' is skipped.
            If (Me._Cantidad <> Value) Then
                Me.ReportPropertyChanging("Cantidad")
                ' SetValidValue returns the Double unchanged; there is no range or sign check
                ' here, so negative quantities are stored as given.
                Me._Cantidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "Cantidad")
                Me.ReportPropertyChanged("Cantidad")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Because this Double is a key member, values differing only in the last bit, such as 0.1+0.2
    ''' versus 0.3, produce different entity keys.
    ''' </summary>
    Private _Cantidad As Double
    
    '''<summary>
    ''' There are no comments for Precio in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Precio() As Double
        Get
            Return Me._Precio
        End Get
        Set
            ' The same Double guard rules as Cantidad apply, including the NaN and signed-zero
            ' cases.
            If (Me._Precio <> Value) Then
                Me.ReportPropertyChanging("Precio")
                Me._Precio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "Precio")
                Me.ReportPropertyChanged("Precio")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for Precio, another Double key member, so exact binary equality decides
    ''' identity.
    ''' </summary>
    Private _Precio As Double
    
    '''<summary>
    ''' There are no comments for PorcentajeIVA in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PorcentajeIVA() As Double
        Get
            Return Me._PorcentajeIVA
        End Get
        Set
            ' The last of the six key members; it follows the same guard and notification order as
            ' the other Double members.
            If (Me._PorcentajeIVA <> Value) Then
                Me.ReportPropertyChanging("PorcentajeIVA")
                ' No percentage range is enforced; any Double, including values above 100 or below
                ' 0, is stored.
                Me._PorcentajeIVA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "PorcentajeIVA")
                Me.ReportPropertyChanged("PorcentajeIVA")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for PorcentajeIVA, which defaults to 0 until assigned.
    ''' </summary>
    Private _PorcentajeIVA As Double
    
    '''<summary>
    ''' There are no comments for Expr1 in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Expr1() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Expr1
        End Get
        Set
            ' This nullable Integer setter has no guard, like idConcepto, so repeated equal
            ' assignments still raise both events.
            Me.ReportPropertyChanging("Expr1")
            Me._Expr1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "Expr1")
            Me.ReportPropertyChanged("Expr1")
        End Set
    End Property
    ''' <summary>
    ''' Not part of the key, and left as Nothing by the factory.
    ''' </summary>
    Private _Expr1 As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for NumeroFactura in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NumeroFactura() As String
        Get
            Return Me._NumeroFactura
        End Get
        Set
            ' This nullable String setter is unguarded, so even assigning the same text reports a
            ' change.
            Me.ReportPropertyChanging("NumeroFactura")
            ' The True argument allows Nothing, so no exception is possible here, unlike for
            ' Descripcion.
            Me._NumeroFactura = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "NumeroFactura")
            Me.ReportPropertyChanged("NumeroFactura")
        End Set
    End Property
    ''' <summary>
    ''' Not part of the key; it may hold Nothing, "" or any text.
    ''' </summary>
    Private _NumeroFactura As String
    
    '''<summary>
    ''' There are no comments for idActualizacion in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idActualizacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idActualizacion
        End Get
        Set
            ' The same unguarded nullable pattern as idConcepto and Expr1.
            Me.ReportPropertyChanging("idActualizacion")
            Me._idActualizacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idActualizacion")
            Me.ReportPropertyChanged("idActualizacion")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for idActualizacion, which starts as Nothing.
    ''' </summary>
    Private _idActualizacion As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Concepto in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Concepto() As String
        Get
            Return Me._Concepto
        End Get
        Set
            ' Each assignment notifies unconditionally, and the True flag lets Nothing through.
            Me.ReportPropertyChanging("Concepto")
            Me._Concepto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Concepto")
            Me.ReportPropertyChanged("Concepto")
        End Set
    End Property
    ''' <summary>
    ''' Concepto and idConcepto are stored independently; nothing in this class keeps them
    ''' consistent.
    ''' </summary>
    Private _Concepto As String

    #End Region

End Class

'''<summary>
''' There are no comments for Model in the schema.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_detallesmovimientoscaja")>
<Global.System.Serializable()>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>
Public Class v_hp_detallesmovimientoscaja
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new v_hp_detallesmovimientoscaja object.
    '''</summary>
    '''<param name="idDetalleMovimiento">Initial value of the idDetalleMovimiento property.</param>
    '''<param name="idMovimientoCaja">Initial value of the idMovimientoCaja property.</param>
    '''<param name="idClave">Initial value of the idClave property.</param>
    '''<param name="importeEntrada">Initial value of the ImporteEntrada property.</param>
    '''<param name="importeSalida">Initial value of the ImporteSalida property.</param>
    Public Shared Function Createv_hp_detallesmovimientoscaja(idDetalleMovimiento As Integer, idMovimientoCaja As Integer, idClave As Integer, importeEntrada As Double, importeSalida As Double) As v_hp_detallesmovimientoscaja
        ' Fills the five key members (idDetalleMovimiento, idMovimientoCaja, idClave,
        ' ImporteEntrada and ImporteSalida) through their guarded setters. Every other member
        ' stays Nothing.
        Dim v_hp_detallesmovimientoscaja As New v_hp_detallesmovimientoscaja()
        v_hp_detallesmovimientoscaja.idDetalleMovimiento = idDetalleMovimiento
        v_hp_detallesmovimientoscaja.idMovimientoCaja = idMovimientoCaja
        v_hp_detallesmovimientoscaja.idClave = idClave
        ' Passing 0.0 leaves the field untouched, because the guard sees it equal to the default.
        ' The resulting value is still 0.
        v_hp_detallesmovimientoscaja.ImporteEntrada = importeEntrada
        v_hp_detallesmovimientoscaja.ImporteSalida = importeSalida
        ' The result is detached; tracking starts only once some caller attaches or adds it.
        Return v_hp_detallesmovimientoscaja
    End Function
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for idDetalleMovimiento in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDetalleMovimiento() As Integer
        Get
            Return Me._idDetalleMovimiento
        End Get
        Set
            ' First key member; an unchanged value is skipped before any notification is raised.
            If (Me._idDetalleMovimiento <> Value) Then
                Me.ReportPropertyChanging("idDetalleMovimiento")
                ' Passes the Integer through unchanged; no range is checked, so 0 or negative
                ' identifiers are stored.
                Me._idDetalleMovimiento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idDetalleMovimiento")
                Me.ReportPropertyChanged("idDetalleMovimiento")
            End If
        End Set
    End Property
    Private _idDetalleMovimiento As Integer
    
    '''<summary>
    ''' There are no comments for idMovimientoCaja in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idMovimientoCaja() As Integer
        Get
            Return Me._idMovimientoCaja
        End Get
        Set
            ' Second key member; the same order of Changing, write and Changed applies.
            If (Me._idMovimientoCaja <> Value) Then
                Me.ReportPropertyChanging("idMovimientoCaja")
                Me._idMovimientoCaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idMovimientoCaja")
                Me.ReportPropertyChanged("idMovimientoCaja")
            End If
        End Set
    End Property
    Private _idMovimientoCaja As Integer
    
    '''<summary>
    ''' There are no comments for idClave in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idClave() As Integer
        Get
            Return Me._idClave
        End Get
        Set
            ' Third key member. Changing it on an entity already tracked can be rejected at the
            ' Changing call, as for the other key members.
            If (Me._idClave <> Value) Then
                Me.ReportPropertyChanging("idClave")
                Me._idClave = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idClave")
                Me.ReportPropertyChanged("idClave")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for idClave, which is part of the five-member key.
    ''' </summary>
    Private _idClave As Integer
    
    '''<summary>
    ''' There are no comments for idFacturaEmitida in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFacturaEmitida() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFacturaEmitida
        End Get
        Set
            ' Unguarded nullable setter; every assignment raises both events.
            Me.ReportPropertyChanging("idFacturaEmitida")
            Me._idFacturaEmitida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idFacturaEmitida")
            Me.ReportPropertyChanged("idFacturaEmitida")
        End Set
    End Property
    Private _idFacturaEmitida As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for idFacturaRecibida in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFacturaRecibida() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFacturaRecibida
        End Get
        Set
            ' Stored independently of idFacturaEmitida; nothing here requires exactly one, both or
            ' neither of them to be set.
            Me.ReportPropertyChanging("idFacturaRecibida")
            Me._idFacturaRecibida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idFacturaRecibida")
            Me.ReportPropertyChanged("idFacturaRecibida")
        End Set
    End Property
    Private _idFacturaRecibida As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for idDocumento in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDocumento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDocumento
        End Get
        Set
            ' Accepts Nothing and notifies on every assignment, equal or not.
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property
    Private _idDocumento As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Identificacion in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Identificacion() As String
        Get
            Return Me._Identificacion
        End Get
        Set
            Me.ReportPropertyChanging("Identificacion")
            ' The True flag permits Nothing, so this string member never throws on Nothing.
            Me._Identificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Identificacion")
            Me.ReportPropertyChanged("Identificacion")
        End Set
    End Property
    Private _Identificacion As String
    
    '''<summary>
    ''' There are no comments for Observaciones in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' Same nullable String pattern; no length or content check is made here.
            Me._Observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    '''<summary>
    ''' There are no comments for DatosHP in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DatosHP() As String
        Get
            Return Me._DatosHP
        End Get
        Set
            Me.ReportPropertyChanging("DatosHP")
            ' Stores any string, including Nothing, with unconditional notifications.
            Me._DatosHP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "DatosHP")
            Me.ReportPropertyChanged("DatosHP")
        End Set
    End Property
    Private _DatosHP As String
    
    '''<summary>
    ''' There are no comments for ImporteEntrada in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ImporteEntrada() As Double
        Get
            Return Me._ImporteEntrada
        End Get
        Set
            ' A Double key member. NaN always passes the guard, and -0.0 over 0.0 is skipped.
            If (Me._ImporteEntrada <> Value) Then
                Me.ReportPropertyChanging("ImporteEntrada")
                ' No sign check is made, so a negative ImporteEntrada is stored as given. Entrada
                ' and Salida are not checked against each other.
                Me._ImporteEntrada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "ImporteEntrada")
                Me.ReportPropertyChanged("ImporteEntrada")
            End If
        End Set
    End Property
    Private _ImporteEntrada As Double
    
    '''<summary>
    ''' There are no comments for ImporteSalida in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ImporteSalida() As Double
        Get
            Return Me._ImporteSalida
        End Get
        Set
            ' The last key member; because both amounts are keys, two rows that differ only by a
            ' tiny rounding difference in an amount are separate entities.
            If (Me._ImporteSalida <> Value) Then
                Me.ReportPropertyChanging("ImporteSalida")
                Me._ImporteSalida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "ImporteSalida")
                Me.ReportPropertyChanged("ImporteSalida")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for ImporteSalida, which defaults to 0.
    ''' </summary>
    Private _ImporteSalida As Double
    
    '''<summary>
    ''' There are no comments for idMovimiento in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idMovimiento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idMovimiento
        End Get
        Set
            ' Nullable and unguarded; setting the same value twice still reports two changes.
            Me.ReportPropertyChanging("idMovimiento")
            Me._idMovimiento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idMovimiento")
            Me.ReportPropertyChanged("idMovimiento")
        End Set
    End Property
    Private _idMovimiento As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Codigo in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' The True flag lets Nothing be stored without an exception.
            Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    '''<summary>
    ''' There are no comments for idActualizacion in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idActualizacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idActualizacion
        End Get
        Set
            ' The same unguarded nullable Integer pattern as idMovimiento.
            Me.ReportPropertyChanging("idActualizacion")
            Me._idActualizacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "idActualizacion")
            Me.ReportPropertyChanged("idActualizacion")
        End Set
    End Property
    Private _idActualizacion As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Clave in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Clave() As String
        Get
            Return Me._Clave
        End Get
        Set
            Me.ReportPropertyChanging("Clave")
            ' Nullable String; Clave is kept separately from idClave with no consistency check.
            Me._Clave = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Clave")
            Me.ReportPropertyChanged("Clave")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for Clave, which is Nothing on objects built by the factory.
    ''' </summary>
    Private _Clave As String

    #End Region

End Class

'''<summary>
''' There are no comments for Model in the schema.
'''</summary>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_expedientescolegiados")>
<Global.System.Serializable()>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>
Public Class v_hp_expedientescolegiados
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new v_hp_expedientescolegiados object.
    '''</summary>
    '''<param name="id">Initial value of the id property.</param>
    Public Shared Function Createv_hp_expedientescolegiados(id As Integer) As v_hp_expedientescolegiados
        ' Creates a detached instance with only its single key member, id, assigned; every other
        ' member is nullable and left as Nothing.
        Dim v_hp_expedientescolegiados As New v_hp_expedientescolegiados()
        v_hp_expedientescolegiados.id = id
        Return v_hp_expedientescolegiados
    End Function
    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for id in the schema.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set
            ' The guard means passing id = 0 to the factory changes nothing, since the field
            ' already holds 0.
            If (Me._id <> Value) Then
                ' id is the whole entity key here, so on a tracked entity this call is where a key
                ' change can be refused.
                Me.ReportPropertyChanging("id")
                Me._id = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "id")
                Me.ReportPropertyChanged("id")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The sole key member; unlike the other two entity types, identity here does not depend on any
    ''' Double or String values.
    ''' </summary>
    Private _id As Integer
    
    '''<summary>
    ''' There are no comments for NumeroColegiado in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NumeroColegiado() As String
        Get
            Return Me._NumeroColegiado
        End Get
        Set
            ' Unguarded, so each assignment notifies even when unchanged.
            Me.ReportPropertyChanging("NumeroColegiado")
            Me._NumeroColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "NumeroColegiado")
            Me.ReportPropertyChanged("NumeroColegiado")
        End Set
    End Property
    Private _NumeroColegiado As String
    
    '''<summary>
    ''' There are no comments for Tipo in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set
            ' Nullable String with no check on its content.
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    
    '''<summary>
    ''' There are no comments for Subtipo in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Subtipo() As String
        Get
            Return Me._Subtipo
        End Get
        Set
            ' Subtipo and Tipo are set independently; nothing here checks that they match.
            Me.ReportPropertyChanging("Subtipo")
            Me._Subtipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Subtipo")
            Me.ReportPropertyChanged("Subtipo")
        End Set
    End Property
    Private _Subtipo As String
    
    '''<summary>
    ''' There are no comments for Descripcion in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' Unlike Descripcion in v_hp_detallesfacturasemitidas, this one is nullable and
            ' outside the key. It takes Nothing without throwing and notifies on every assignment.
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    '''<summary>
    ''' There are no comments for Fecha in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            ' A Nullable(Of Date) accepts Nothing; any non-null Date is passed through and stored.
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for FechaFin in the schema.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaFin() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            ' No ordering between Fecha and FechaFin is checked, so FechaFin may be earlier than
            ' Fecha or set while Fecha is Nothing.
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(Value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    ''' <summary>
    ''' Backing store for FechaFin, which starts as Nothing.
    ''' </summary>
    Private _FechaFin As Global.System.Nullable(Of Date)

    #End Region

End Class
