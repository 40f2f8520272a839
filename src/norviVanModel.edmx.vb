' Defines Entity Framework entity classes for six types of BRISATRAModel: one cash-movement record
' keyed on six columns, and five otrainfcol records with an identical shape keyed on
' NumeroColegiado and NIF. Each class inherits EntityObject, so an ObjectContext can materialize
' and track its instances. Every property setter passes its value through
' StructuralObject.SetValidValue between ReportPropertyChanging and ReportPropertyChanged, so the
' context's change tracker sees each write. The shared Create functions build a detached instance
' by assigning only the non-nullable key properties through those same setters. Key setters act
' only when the value differs, while the nullable non-key setters report every assignment.
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Entity for the v_hp_movcaja type of BRISATRAModel. Its key is the six columns idMovimiento,
''' Codigo, Fecha, Tipo, idCaja and Importe together, so two rows are the same record only when
''' all six match. IsReference:=True makes the data contract serializer keep an object that is
''' reached twice as one shared instance rather than writing two copies.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_movcaja"), _
 DataContractAttribute(IsReference:=True)> _
Public Class v_hp_movcaja
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Create a new v_hp_movcaja object.
    '''</summary>
    '''<param name="idMovimiento">Initial value of the idMovimiento property.</param>
    '''<param name="codigo">Initial value of the Codigo property.</param>
    '''<param name="fecha">Initial value of the Fecha property.</param>
    '''<param name="tipo">Initial value of the Tipo property.</param>
    '''<param name="idCaja">Initial value of the idCaja property.</param>
    '''<param name="importe">Initial value of the Importe property.</param>
    Public Shared Function Createv_hp_movcaja(ByVal idMovimiento As Int32, ByVal codigo As String, ByVal fecha As Date, ByVal tipo As Int32, ByVal idCaja As Int32, ByVal importe As Double) As v_hp_movcaja
        ' Builds a new instance that belongs to no context. Only the six key values are set, so
        ' idUsuario, idAsiento, FechaContabilizacion, idActualizacion and NumeroAsiento stay
        ' Nothing until assigned.
        Dim v_hp_movcaja As New v_hp_movcaja
        ' Assignments go through the public setters rather than the backing fields, so the same
        ' guard and validation apply as for any later change. Example: Createv_hp_movcaja(7, "A1",
        ' d, 2, 3, 15.5) yields a record whose identity is the whole tuple (7, "A1", d, 2, 3,
        ' 15.5).
        v_hp_movcaja.idMovimiento = idMovimiento
        ' On a fresh instance _Codigo is Nothing, so a codigo of Nothing compares equal under the
        ' setter's guard and never reaches SetValidValue. The non-null check in that setter fires
        ' only for a real change.
        v_hp_movcaja.Codigo = codigo
        v_hp_movcaja.Fecha = fecha
        v_hp_movcaja.Tipo = tipo
        v_hp_movcaja.idCaja = idCaja
        v_hp_movcaja.Importe = importe
        Return v_hp_movcaja
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty:=True makes this column one of the six key parts. IsNullable:=False tells
    ''' the model it never holds null, and DataMember puts it in the data contract under the
    ''' property name.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idMovimiento() As Int32
        Get
            Return _idMovimiento
        End Get
        Set(ByVal value As Int32)
            ' The guard turns reassigning the current value into a no-op. That matters for key
            ' columns: once the entity is tracked as Unchanged or Modified, the state manager
            ' rejects a reported change to a key member. Only a genuinely new value reaches
            ' ReportPropertyChanging.
            If (_idMovimiento <> value) Then
                ' ReportPropertyChanging must come before the field write, so the tracker can take
                ' the original value. ReportPropertyChanged after it closes the pair, and the two
                ' must bracket the write in this order.
                ReportPropertyChanging("idMovimiento")
                ' For an Int32, SetValidValue returns the value as given. The property name only
                ' labels any error it raises.
                _idMovimiento = StructuralObject.SetValidValue(value, "idMovimiento")
                ReportPropertyChanged("idMovimiento")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for a key part. Writing it directly skips both the guard and change reporting,
    ''' so a context tracking the entity would not see the new value.
    ''' </summary>
    Private _idMovimiento As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            If (_Codigo <> value) Then
                ReportPropertyChanging("Codigo")
                ' Passing False as isNullable makes SetValidValue throw a ConstraintException when
                ' value is Nothing. This enforces the non-null key rule on the object before
                ' anything reaches the database.
                _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
                ReportPropertyChanged("Codigo")
            End If
        End Set
    End Property
    Private _Codigo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Date)
            ' Date inequality compares the full tick count. Two values that differ only by
            ' milliseconds therefore count as a change, and on a tracked entity as a key change.
            If (_Fecha <> value) Then
                ReportPropertyChanging("Fecha")
                _Fecha = StructuralObject.SetValidValue(value, "Fecha")
                ReportPropertyChanged("Fecha")
            End If
        End Set
    End Property
    Private _Fecha As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idUsuario() As Nullable(Of Int32)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' There is no equality guard here because idUsuario is not part of the key. Assigning
            ' the value it already holds is still reported to the tracker as a change.
            ReportPropertyChanging("idUsuario")
            ' Nothing passes straight through, matching IsNullable:=True on the attribute.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Tipo() As Int32
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Int32)
            ' Tipo follows the same guarded pattern as idMovimiento, because it is also a key part
            ' and cannot be reported as changed once the entity is tracked.
            If (_Tipo <> value) Then
                ReportPropertyChanging("Tipo")
                _Tipo = StructuralObject.SetValidValue(value, "Tipo")
                ReportPropertyChanged("Tipo")
            End If
        End Set
    End Property
    Private _Tipo As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idAsiento() As Nullable(Of Int32)
        Get
            Return _idAsiento
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Like the other nullable integers, idAsiento is reported on every assignment, and
            ' setting Nothing clears it without any validation error.
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property
    Private _idAsiento As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaContabilizacion() As Nullable(Of Date)
        Get
            Return _FechaContabilizacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nothing is a valid value for this property. Fecha, in contrast, is a plain Date key
            ' part and holds the Date type's default minimum value when never set.
            ReportPropertyChanging("FechaContabilizacion")
            _FechaContabilizacion = StructuralObject.SetValidValue(value, "FechaContabilizacion")
            ReportPropertyChanged("FechaContabilizacion")
        End Set
    End Property
    Private _FechaContabilizacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idCaja() As Int32
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Int32)
            ' idCaja is the fifth key part; the same unchanged-value shortcut protects it from a
            ' rejected key change.
            If (_idCaja <> value) Then
                ReportPropertyChanging("idCaja")
                _idCaja = StructuralObject.SetValidValue(value, "idCaja")
                ReportPropertyChanged("idCaja")
            End If
        End Set
    End Property
    Private _idCaja As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Importe() As Double
        Get
            Return _Importe
        End Get
        Set(ByVal value As Double)
            ' A Double key part is compared by exact equality, so 15.5 and 15.500000000000002 are
            ' different values. An Importe produced by arithmetic may not equal the one stored in
            ' a tracked entity.
            If (_Importe <> value) Then
                ReportPropertyChanging("Importe")
                _Importe = StructuralObject.SetValidValue(value, "Importe")
                ReportPropertyChanged("Importe")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Default 0.0 until assigned; the factory always sets it, so instances made there carry the
    ''' caller's amount.
    ''' </summary>
    Private _Importe As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idActualizacion() As Nullable(Of Int32)
        Get
            Return _idActualizacion
        End Get
        Set(ByVal value As Nullable(Of Int32))
            ' Reported without a guard, like idUsuario and idAsiento; nullable non-key columns may
            ' be freely rewritten on a tracked entity.
            ReportPropertyChanging("idActualizacion")
            _idActualizacion = StructuralObject.SetValidValue(value, "idActualizacion")
            ReportPropertyChanged("idActualizacion")
        End Set
    End Property
    Private _idActualizacion As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property NumeroAsiento() As String
        Get
            Return _NumeroAsiento
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroAsiento")
            ' True as isNullable lets Nothing through, unlike the key strings, which pass False
            ' and reject it.
            _NumeroAsiento = StructuralObject.SetValidValue(value, True, "NumeroAsiento")
            ReportPropertyChanged("NumeroAsiento")
        End Set
    End Property
    Private _NumeroAsiento As String

    #End Region

End Class

''' <summary>
''' Entity for the v_hp_otrainfcol1 type of BRISATRAModel. The key is the pair NumeroColegiado and
''' NIF, and OtraInf is the only non-key value. The four otrainfcol classes after it have the
''' same shape and differ only in the entity type they map to.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_otrainfcol1"), _
 DataContractAttribute(IsReference:=True)> _
Public Class v_hp_otrainfcol1
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Create a new v_hp_otrainfcol1 object.
    '''</summary>
    '''<param name="numeroColegiado">Initial value of the NumeroColegiado property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    Public Shared Function Createv_hp_otrainfcol1(ByVal numeroColegiado As String, ByVal nIF As String) As v_hp_otrainfcol1
        ' Only the two key strings are set. OtraInf stays Nothing, which its nullable mapping
        ' allows.
        Dim v_hp_otrainfcol1 As New v_hp_otrainfcol1
        ' A Nothing argument leaves the field Nothing without raising, since the guard sees no
        ' change on a fresh instance.
        v_hp_otrainfcol1.NumeroColegiado = numeroColegiado
        v_hp_otrainfcol1.NIF = nIF
        Return v_hp_otrainfcol1
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' First of the two key parts; together with NIF it must be non-null and unique per entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroColegiado() As String
        Get
            Return _NumeroColegiado
        End Get
        Set(ByVal value As String)
            ' The inequality check keeps a tracked entity from reporting a key edit when the same
            ' string is assigned again.
            If (_NumeroColegiado <> value) Then
                ReportPropertyChanging("NumeroColegiado")
                _NumeroColegiado = StructuralObject.SetValidValue(value, False, "NumeroColegiado")
                ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    Private _NumeroColegiado As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            If (_NIF <> value) Then
                ReportPropertyChanging("NIF")
                ' Rejects Nothing with a ConstraintException, because NIF is part of the key and
                ' declared non-nullable.
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property OtraInf() As String
        Get
            Return _OtraInf
        End Get
        Set(ByVal value As String)
            ' OtraInf is the only property a tracked instance can change freely, so it is reported
            ' without comparing old and new.
            ReportPropertyChanging("OtraInf")
            ' Accepts Nothing, since OtraInf is mapped as nullable.
            _OtraInf = StructuralObject.SetValidValue(value, True, "OtraInf")
            ReportPropertyChanged("OtraInf")
        End Set
    End Property
    Private _OtraInf As String

    #End Region

End Class

''' <summary>
''' Same shape as v_hp_otrainfcol1, but bound to the v_hp_otrainfcol2 entity type. The Name and
''' NamespaceName in EdmEntityTypeAttribute are what tie the class to the model type.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_otrainfcol2"), _
 DataContractAttribute(IsReference:=True)> _
Public Class v_hp_otrainfcol2
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Create a new v_hp_otrainfcol2 object.
    '''</summary>
    '''<param name="numeroColegiado">Initial value of the NumeroColegiado property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    Public Shared Function Createv_hp_otrainfcol2(ByVal numeroColegiado As String, ByVal nIF As String) As v_hp_otrainfcol2
        ' The new instance belongs to no context, so its setters report to no tracker until it is
        ' attached or added.
        Dim v_hp_otrainfcol2 As New v_hp_otrainfcol2
        v_hp_otrainfcol2.NumeroColegiado = numeroColegiado
        v_hp_otrainfcol2.NIF = nIF
        ' Both key parts are set on return, so a context can form the EntityKey from them when the
        ' instance is added.
        Return v_hp_otrainfcol2
    End Function

    #End Region

    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroColegiado() As String
        Get
            Return _NumeroColegiado
        End Get
        Set(ByVal value As String)
            ' Skipping an unchanged value avoids reporting a key edit, which the state manager
            ' refuses on a tracked entity.
            If (_NumeroColegiado <> value) Then
                ReportPropertyChanging("NumeroColegiado")
                _NumeroColegiado = StructuralObject.SetValidValue(value, False, "NumeroColegiado")
                ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    Private _NumeroColegiado As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            If (_NIF <> value) Then
                ReportPropertyChanging("NIF")
                ' A non-null check via isNullable False; replacing an existing NIF with Nothing
                ' throws here before the field changes.
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property OtraInf() As String
        Get
            Return _OtraInf
        End Get
        Set(ByVal value As String)
            ' No guard: every write to OtraInf is reported, even when the string is unchanged.
            ReportPropertyChanging("OtraInf")
            _OtraInf = StructuralObject.SetValidValue(value, True, "OtraInf")
            ReportPropertyChanged("OtraInf")
        End Set
    End Property
    Private _OtraInf As String

    #End Region

End Class

''' <summary>
''' Identical members to the other otrainfcol classes; only the mapped entity type name,
''' v_hp_otrainfcol3, differs.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_otrainfcol3"), _
 DataContractAttribute(IsReference:=True)> _
Public Class v_hp_otrainfcol3
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Create a new v_hp_otrainfcol3 object.
    '''</summary>
    '''<param name="numeroColegiado">Initial value of the NumeroColegiado property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    Public Shared Function Createv_hp_otrainfcol3(ByVal numeroColegiado As String, ByVal nIF As String) As v_hp_otrainfcol3
        Dim v_hp_otrainfcol3 As New v_hp_otrainfcol3
        v_hp_otrainfcol3.NumeroColegiado = numeroColegiado
        ' If a non-empty NIF is later replaced by Nothing, the comparison sees a change, and
        ' SetValidValue then raises the ConstraintException.
        v_hp_otrainfcol3.NIF = nIF
        Return v_hp_otrainfcol3
    End Function

    #End Region

    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroColegiado() As String
        Get
            Return _NumeroColegiado
        End Get
        Set(ByVal value As String)
            If (_NumeroColegiado <> value) Then
                ReportPropertyChanging("NumeroColegiado")
                ' The key string must be non-null. SetValidValue enforces this only on the
                ' changed-value path inside the guard.
                _NumeroColegiado = StructuralObject.SetValidValue(value, False, "NumeroColegiado")
                ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    Private _NumeroColegiado As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            If (_NIF <> value) Then
                ReportPropertyChanging("NIF")
                ' The change reports wrap the write, so the tracker records the old NIF as the
                ' original value.
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property OtraInf() As String
        Get
            Return _OtraInf
        End Get
        Set(ByVal value As String)
            ' True allows Nothing, matching the nullable OtraInf column.
            ReportPropertyChanging("OtraInf")
            _OtraInf = StructuralObject.SetValidValue(value, True, "OtraInf")
            ReportPropertyChanged("OtraInf")
        End Set
    End Property
    Private _OtraInf As String

    #End Region

End Class

''' <summary>
''' Maps to v_hp_otrainfcol4. Attribute-based mapping matches on this Name, so renaming the class
''' alone does not affect the model binding.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_otrainfcol4"), _
 DataContractAttribute(IsReference:=True)> _
Public Class v_hp_otrainfcol4
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Create a new v_hp_otrainfcol4 object.
    '''</summary>
    '''<param name="numeroColegiado">Initial value of the NumeroColegiado property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    Public Shared Function Createv_hp_otrainfcol4(ByVal numeroColegiado As String, ByVal nIF As String) As v_hp_otrainfcol4
        Dim v_hp_otrainfcol4 As New v_hp_otrainfcol4
        v_hp_otrainfcol4.NumeroColegiado = numeroColegiado
        ' Sets the second key part through its guarded setter, in the same order as the other
        ' factories.
        v_hp_otrainfcol4.NIF = nIF
        Return v_hp_otrainfcol4
    End Function

    #End Region

    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroColegiado() As String
        Get
            Return _NumeroColegiado
        End Get
        Set(ByVal value As String)
            If (_NumeroColegiado <> value) Then
                ReportPropertyChanging("NumeroColegiado")
                ' Validated as non-nullable; Nothing is rejected once the value actually changes.
                _NumeroColegiado = StructuralObject.SetValidValue(value, False, "NumeroColegiado")
                ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    Private _NumeroColegiado As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            If (_NIF <> value) Then
                ReportPropertyChanging("NIF")
                ' Notifies the tracker only after the guard confirms a new value, keeping key
                ' reports to real edits.
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property OtraInf() As String
        Get
            Return _OtraInf
        End Get
        Set(ByVal value As String)
            ' Reported on every assignment, because OtraInf is outside the key and may change
            ' after tracking begins.
            ReportPropertyChanging("OtraInf")
            _OtraInf = StructuralObject.SetValidValue(value, True, "OtraInf")
            ReportPropertyChanged("OtraInf")
        End Set
    End Property
    Private _OtraInf As String

    #End Region

End Class

''' <summary>
''' Last of the otrainfcol classes, mapped to v_hp_otrainfcol5, with the same key pair and nullable
''' OtraInf.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_otrainfcol5"), _
 DataContractAttribute(IsReference:=True)> _
Public Class v_hp_otrainfcol5
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Create a new v_hp_otrainfcol5 object.
    '''</summary>
    '''<param name="numeroColegiado">Initial value of the NumeroColegiado property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    Public Shared Function Createv_hp_otrainfcol5(ByVal numeroColegiado As String, ByVal nIF As String) As v_hp_otrainfcol5
        Dim v_hp_otrainfcol5 As New v_hp_otrainfcol5
        v_hp_otrainfcol5.NumeroColegiado = numeroColegiado
        ' NIF completes the composite key; the returned object is ready to add to a context.
        v_hp_otrainfcol5.NIF = nIF
        Return v_hp_otrainfcol5
    End Function

    #End Region

    #Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NumeroColegiado() As String
        Get
            Return _NumeroColegiado
        End Get
        Set(ByVal value As String)
            If (_NumeroColegiado <> value) Then
                ReportPropertyChanging("NumeroColegiado")
                ' SetValidValue with False throws for Nothing, so the field never holds null
                ' through this path once a value has been set.
                _NumeroColegiado = StructuralObject.SetValidValue(value, False, "NumeroColegiado")
                ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    Private _NumeroColegiado As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            If (_NIF <> value) Then
                ReportPropertyChanging("NIF")
                ' The same non-null rule applies to the second key part.
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property OtraInf() As String
        Get
            Return _OtraInf
        End Get
        Set(ByVal value As String)
            ' Wrapped in the changing/changed pair like every other setter, so a tracked entity
            ' registers OtraInf as modified.
            ReportPropertyChanging("OtraInf")
            _OtraInf = StructuralObject.SetValidValue(value, True, "OtraInf")
            ReportPropertyChanged("OtraInf")
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Nothing and is never set by the factory.
    ''' </summary>
    Private _OtraInf As String

    #End Region

End Class
