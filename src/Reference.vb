' Defines three Entity Framework entity classes, v_hp_sociedades, v_hp_sociedades_direccion and
' v_hp_sociedades_direccion1, each mapped to an entity type of the BRISATRAModel conceptual model
' and each keyed on the Integer idSociedad alone. All three follow one shape: a shared Create
' factory that sets only the key, then public properties whose setters store into a private
' backing field between ReportPropertyChanging and ReportPropertyChanged, so the EntityObject base
' can feed the change tracker and raise PropertyChanging and PropertyChanged. Getters just return
' the field, so reads never notify anyone. The classes hold no shared state; they relate only
' through the idSociedad and NIF properties they all carry. Every property is a data member for
' the data contract serializer, and each type is also marked Serializable.
Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


''' <summary>
''' One row of the v_hp_sociedades view in the BRISATRAModel model. Entity Framework links this
''' class to the model entity through NamespaceName and Name, so those two strings must keep
''' matching the model even if the class is renamed. IsReference:=true makes the data contract
''' serializer write an object that is reached twice only once and refer back to it.
''' </summary>
<Serializable(),  _
 Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades"),  _
 DataContract(IsReference:=true)>  _
Public Class v_hp_sociedades
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new v_hp_sociedades object.
    '''</summary>
    '''<param name="idSociedad">Initial value of the idSociedad property.</param>
    Public Shared Function Createv_hp_sociedades(idSociedad As Integer) As v_hp_sociedades
        ' The factory builds the object with the parameterless constructor and sets only the key,
        ' so every other property keeps its type default, which is Nothing for all the String and
        ' Nullable members, until a caller assigns it.
        Dim v_hp_sociedades As New v_hp_sociedades()
        ' Assigning through the property rather than the field runs the key setter's guard and
        ' notifications. Example: Createv_hp_sociedades(5) finds the field still at 0, so 5 <> 0
        ' reports the change and stores 5; Createv_hp_sociedades(0) finds 0 = 0, skips the whole
        ' block and leaves the field at 0 without any notification.
        v_hp_sociedades.idSociedad = idSociedad
        Return v_hp_sociedades
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' EntityKeyProperty:=true makes idSociedad the only key of this entity type, so Entity
    ''' Framework builds each instance's EntityKey from this one Integer and resolves rows with the
    ''' same id to the same tracked object; IsNullable:=false matches the non-nullable Integer field
    ''' behind it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            ' The equality guard keeps an unchanged key out of the notification path entirely.
            ' Entity Framework rejects changes to key properties of an entity it already tracks,
            ' so reassigning the id the object already holds must not be reported as a change.
            If (Me._idSociedad <> value) Then
                ' The changing notice has to come before the field is overwritten, so the tracker
                ' and any PropertyChanging listener still see the old value at that moment.
                Me.ReportPropertyChanging("idSociedad")
                ' For a value type SetValidValue returns the value it is given, so in practice
                ' this line just stores the new key.
                Me._idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
                ' The changed notice comes after the store, so the tracker records the new value
                ' and PropertyChanged listeners read the updated field.
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it starts at 0, which is why the guard above skips notifications
    ''' when the factory is asked for id 0.
    ''' </summary>
    Private _idSociedad As Integer
    
    ''' <summary>
    ''' String columns are declared IsNullable:=true here and their setters pass the same true to
    ''' SetValidValue; the two must agree, since the attribute describes the model column while the
    ''' setter flag decides whether Nothing is accepted at run time.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            ' Unlike the key setter, non-key setters have no equality check, so every assignment,
            ' even of the value the field already holds, goes through both notifications.
            Me.ReportPropertyChanging("NIF")
            ' The middle argument true is the isNullable flag; with false, SetValidValue would
            ' throw a ConstraintException on Nothing. Example: NIF = Nothing passes the check and
            ' leaves _NIF as Nothing.
            Me._NIF = StructuralObject.SetValidValue(value,true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroRegistro() As String
        Get
            Return Me._NumeroRegistro
        End Get
        Set
            Me.ReportPropertyChanging("NumeroRegistro")
            Me._NumeroRegistro = StructuralObject.SetValidValue(value,true, "NumeroRegistro")
            Me.ReportPropertyChanged("NumeroRegistro")
        End Set
    End Property
    Private _NumeroRegistro As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroNoColegio() As String
        Get
            Return Me._NumeroNoColegio
        End Get
        Set
            Me.ReportPropertyChanging("NumeroNoColegio")
            Me._NumeroNoColegio = StructuralObject.SetValidValue(value,true, "NumeroNoColegio")
            Me.ReportPropertyChanged("NumeroNoColegio")
        End Set
    End Property
    Private _NumeroNoColegio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroOtroColegio() As String
        Get
            Return Me._NumeroOtroColegio
        End Get
        Set
            Me.ReportPropertyChanging("NumeroOtroColegio")
            Me._NumeroOtroColegio = StructuralObject.SetValidValue(value,true, "NumeroOtroColegio")
            Me.ReportPropertyChanged("NumeroOtroColegio")
        End Set
    End Property
    Private _NumeroOtroColegio As String
    
    ''' <summary>
    ''' Nullable(Of Integer) properties call the value-type overload of SetValidValue with no
    ''' nullable flag, because the Nullable type itself carries the absent case: assigning Nothing
    ''' stores a value whose HasValue is False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idColegioResidencia() As Nullable(Of Integer)
        Get
            Return Me._idColegioResidencia
        End Get
        Set
            Me.ReportPropertyChanging("idColegioResidencia")
            Me._idColegioResidencia = StructuralObject.SetValidValue(value, "idColegioResidencia")
            Me.ReportPropertyChanged("idColegioResidencia")
        End Set
    End Property
    Private _idColegioResidencia As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial() As String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            Me._RazonSocial = StructuralObject.SetValidValue(value,true, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Representante() As String
        Get
            Return Me._Representante
        End Get
        Set
            Me.ReportPropertyChanging("Representante")
            Me._Representante = StructuralObject.SetValidValue(value,true, "Representante")
            Me.ReportPropertyChanged("Representante")
        End Set
    End Property
    Private _Representante As String
    
    ''' <summary>
    ''' AltaProvisional, AltaDefinitiva, SolicitudBaja and Baja all follow this Nullable(Of Date)
    ''' pattern; an absent date reads back with HasValue False, and calling .Value on it throws
    ''' InvalidOperationException, so callers check HasValue first.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property AltaProvisional() As Nullable(Of Date)
        Get
            Return Me._AltaProvisional
        End Get
        Set
            Me.ReportPropertyChanging("AltaProvisional")
            Me._AltaProvisional = StructuralObject.SetValidValue(value, "AltaProvisional")
            Me.ReportPropertyChanged("AltaProvisional")
        End Set
    End Property
    Private _AltaProvisional As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property AltaDefinitiva() As Nullable(Of Date)
        Get
            Return Me._AltaDefinitiva
        End Get
        Set
            Me.ReportPropertyChanging("AltaDefinitiva")
            Me._AltaDefinitiva = StructuralObject.SetValidValue(value, "AltaDefinitiva")
            Me.ReportPropertyChanged("AltaDefinitiva")
        End Set
    End Property
    Private _AltaDefinitiva As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SolicitudBaja() As Nullable(Of Date)
        Get
            Return Me._SolicitudBaja
        End Get
        Set
            Me.ReportPropertyChanging("SolicitudBaja")
            Me._SolicitudBaja = StructuralObject.SetValidValue(value, "SolicitudBaja")
            Me.ReportPropertyChanged("SolicitudBaja")
        End Set
    End Property
    Private _SolicitudBaja As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Baja() As Nullable(Of Date)
        Get
            Return Me._Baja
        End Get
        Set
            Me.ReportPropertyChanging("Baja")
            Me._Baja = StructuralObject.SetValidValue(value, "Baja")
            Me.ReportPropertyChanged("Baja")
        End Set
    End Property
    Private _Baja As Nullable(Of Date)
    
    ''' <summary>
    ''' Telefono1 and the String properties after it repeat the NIF pattern: nullable, no trimming,
    ''' no length or format check in the setter, so the stored text is exactly what was assigned.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono1() As String
        Get
            Return Me._Telefono1
        End Get
        Set
            Me.ReportPropertyChanging("Telefono1")
            Me._Telefono1 = StructuralObject.SetValidValue(value,true, "Telefono1")
            Me.ReportPropertyChanged("Telefono1")
        End Set
    End Property
    Private _Telefono1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono2() As String
        Get
            Return Me._Telefono2
        End Get
        Set
            Me.ReportPropertyChanging("Telefono2")
            Me._Telefono2 = StructuralObject.SetValidValue(value,true, "Telefono2")
            Me.ReportPropertyChanged("Telefono2")
        End Set
    End Property
    Private _Telefono2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FAX() As String
        Get
            Return Me._FAX
        End Get
        Set
            Me.ReportPropertyChanging("FAX")
            Me._FAX = StructuralObject.SetValidValue(value,true, "FAX")
            Me.ReportPropertyChanged("FAX")
        End Set
    End Property
    Private _FAX As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set
            Me.ReportPropertyChanging("Email")
            Me._Email = StructuralObject.SetValidValue(value,true, "Email")
            Me.ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String
    
    ''' <summary>
    ''' FechaConstitucion and FechaFinConstitucion are set independently; neither setter reads the
    ''' other, so nothing in this class keeps one date before the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaConstitucion() As Nullable(Of Date)
        Get
            Return Me._FechaConstitucion
        End Get
        Set
            Me.ReportPropertyChanging("FechaConstitucion")
            Me._FechaConstitucion = StructuralObject.SetValidValue(value, "FechaConstitucion")
            Me.ReportPropertyChanged("FechaConstitucion")
        End Set
    End Property
    Private _FechaConstitucion As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFinConstitucion() As Nullable(Of Date)
        Get
            Return Me._FechaFinConstitucion
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinConstitucion")
            Me._FechaFinConstitucion = StructuralObject.SetValidValue(value, "FechaFinConstitucion")
            Me.ReportPropertyChanged("FechaFinConstitucion")
        End Set
    End Property
    Private _FechaFinConstitucion As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NotarioAutorizante1() As String
        Get
            Return Me._NotarioAutorizante1
        End Get
        Set
            Me.ReportPropertyChanging("NotarioAutorizante1")
            Me._NotarioAutorizante1 = StructuralObject.SetValidValue(value,true, "NotarioAutorizante1")
            Me.ReportPropertyChanged("NotarioAutorizante1")
        End Set
    End Property
    Private _NotarioAutorizante1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NotarioAutorizante2() As String
        Get
            Return Me._NotarioAutorizante2
        End Get
        Set
            Me.ReportPropertyChanging("NotarioAutorizante2")
            Me._NotarioAutorizante2 = StructuralObject.SetValidValue(value,true, "NotarioAutorizante2")
            Me.ReportPropertyChanged("NotarioAutorizante2")
        End Set
    End Property
    Private _NotarioAutorizante2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property InscripcionRegistroMercantil() As String
        Get
            Return Me._InscripcionRegistroMercantil
        End Get
        Set
            Me.ReportPropertyChanging("InscripcionRegistroMercantil")
            Me._InscripcionRegistroMercantil = StructuralObject.SetValidValue(value,true, "InscripcionRegistroMercantil")
            Me.ReportPropertyChanged("InscripcionRegistroMercantil")
        End Set
    End Property
    Private _InscripcionRegistroMercantil As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInscripcion() As Nullable(Of Date)
        Get
            Return Me._FechaInscripcion
        End Get
        Set
            Me.ReportPropertyChanging("FechaInscripcion")
            Me._FechaInscripcion = StructuralObject.SetValidValue(value, "FechaInscripcion")
            Me.ReportPropertyChanged("FechaInscripcion")
        End Set
    End Property
    Private _FechaInscripcion As Nullable(Of Date)
    
    ''' <summary>
    ''' CapitalSocial is a binary floating-point Double, so a decimal amount such as 0.1 is held as
    ''' the nearest Double rather than exactly, and sums or equality tests on it carry that
    ''' rounding.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CapitalSocial() As Nullable(Of Double)
        Get
            Return Me._CapitalSocial
        End Get
        Set
            Me.ReportPropertyChanging("CapitalSocial")
            Me._CapitalSocial = StructuralObject.SetValidValue(value, "CapitalSocial")
            Me.ReportPropertyChanged("CapitalSocial")
        End Set
    End Property
    Private _CapitalSocial As Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set
            Me.ReportPropertyChanging("NumeroPoliza")
            Me._NumeroPoliza = StructuralObject.SetValidValue(value,true, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String
    
    ''' <summary>
    ''' FechaInicioVigencia and FechaFinVigencia, like the constitution dates above, are two
    ''' unrelated setters; any range rule between start and end has to be checked by the caller.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicioVigencia() As Nullable(Of Date)
        Get
            Return Me._FechaInicioVigencia
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicioVigencia")
            Me._FechaInicioVigencia = StructuralObject.SetValidValue(value, "FechaInicioVigencia")
            Me.ReportPropertyChanged("FechaInicioVigencia")
        End Set
    End Property
    Private _FechaInicioVigencia As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFinVigencia() As Nullable(Of Date)
        Get
            Return Me._FechaFinVigencia
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinVigencia")
            Me._FechaFinVigencia = StructuralObject.SetValidValue(value, "FechaFinVigencia")
            Me.ReportPropertyChanged("FechaFinVigencia")
        End Set
    End Property
    Private _FechaFinVigencia As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IBANCuota() As String
        Get
            Return Me._IBANCuota
        End Get
        Set
            Me.ReportPropertyChanging("IBANCuota")
            Me._IBANCuota = StructuralObject.SetValidValue(value,true, "IBANCuota")
            Me.ReportPropertyChanged("IBANCuota")
        End Set
    End Property
    Private _IBANCuota As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IBANOtro() As String
        Get
            Return Me._IBANOtro
        End Get
        Set
            Me.ReportPropertyChanging("IBANOtro")
            Me._IBANOtro = StructuralObject.SetValidValue(value,true, "IBANOtro")
            Me.ReportPropertyChanged("IBANOtro")
        End Set
    End Property
    Private _IBANOtro As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value,true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    ''' <summary>
    ''' ImporteDeuda uses the same Nullable(Of Double) storage as CapitalSocial; Nothing and 0 are
    ''' different states here, the first giving HasValue False and the second a real zero amount.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ImporteDeuda() As Nullable(Of Double)
        Get
            Return Me._ImporteDeuda
        End Get
        Set
            Me.ReportPropertyChanging("ImporteDeuda")
            Me._ImporteDeuda = StructuralObject.SetValidValue(value, "ImporteDeuda")
            Me.ReportPropertyChanged("ImporteDeuda")
        End Set
    End Property
    Private _ImporteDeuda As Nullable(Of Double)
    
    ''' <summary>
    ''' libre1 is typed as Nullable(Of Date), so only a Date or Nothing can be assigned to it, even
    ''' though it sits among String properties.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property libre1() As Nullable(Of Date)
        Get
            Return Me._libre1
        End Get
        Set
            Me.ReportPropertyChanging("libre1")
            Me._libre1 = StructuralObject.SetValidValue(value, "libre1")
            Me.ReportPropertyChanged("libre1")
        End Set
    End Property
    Private _libre1 As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ProvinciaResidencia() As String
        Get
            Return Me._ProvinciaResidencia
        End Get
        Set
            Me.ReportPropertyChanging("ProvinciaResidencia")
            Me._ProvinciaResidencia = StructuralObject.SetValidValue(value,true, "ProvinciaResidencia")
            Me.ReportPropertyChanged("ProvinciaResidencia")
        End Set
    End Property
    Private _ProvinciaResidencia As String
    
    ''' <summary>
    ''' CiaSeguro is the last mapped member of v_hp_sociedades; any property added after it needs
    ''' the same attributes and a scalar property of the same name in the BRISATRAModel entity,
    ''' since the EdmScalarPropertyAttribute ties the two by name.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CiaSeguro() As String
        Get
            Return Me._CiaSeguro
        End Get
        Set
            Me.ReportPropertyChanging("CiaSeguro")
            Me._CiaSeguro = StructuralObject.SetValidValue(value,true, "CiaSeguro")
            Me.ReportPropertyChanged("CiaSeguro")
        End Set
    End Property
    Private _CiaSeguro As String
    
    #End Region
End Class

''' <summary>
''' Second entity type, mapped to v_hp_sociedades_direccion in the same model, with the same
''' idSociedad key and NIF property as v_hp_sociedades plus String address members. Because its key
''' is idSociedad alone, a context tracks at most one v_hp_sociedades_direccion per id, and rows
''' sharing an id resolve to a single object.
''' </summary>
<Serializable(),  _
 Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_direccion"),  _
 DataContract(IsReference:=true)>  _
Public Class v_hp_sociedades_direccion
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new v_hp_sociedades_direccion object.
    '''</summary>
    '''<param name="idSociedad">Initial value of the idSociedad property.</param>
    Public Shared Function Createv_hp_sociedades_direccion(idSociedad As Integer) As v_hp_sociedades_direccion
        ' Same factory pattern as Createv_hp_sociedades: only the key is set, through the guarded
        ' setter, and every address property starts as Nothing.
        Dim v_hp_sociedades_direccion As New v_hp_sociedades_direccion()
        v_hp_sociedades_direccion.idSociedad = idSociedad
        Return v_hp_sociedades_direccion
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' The key attribute must stay on this property alone, because the EntityKey of each tracked
    ''' instance is built from idSociedad and nothing else.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            ' As in the first class, assigning the id already held is a no-op, so a tracked entity
            ' never reports a change to its key for an identical value.
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            ' As with every String setter in this class, isNullable is passed as true to match
            ' IsNullable:=true on the attribute, so Nothing is stored without error.
            Me._NIF = StructuralObject.SetValidValue(value,true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String
    
    ''' <summary>
    ''' TipoDomicilio is free text to this class; the setter checks it against no list of allowed
    ''' values.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDomicilio() As String
        Get
            Return Me._TipoDomicilio
        End Get
        Set
            Me.ReportPropertyChanging("TipoDomicilio")
            Me._TipoDomicilio = StructuralObject.SetValidValue(value,true, "TipoDomicilio")
            Me.ReportPropertyChanged("TipoDomicilio")
        End Set
    End Property
    Private _TipoDomicilio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Domicilio() As String
        Get
            Return Me._Domicilio
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio")
            Me._Domicilio = StructuralObject.SetValidValue(value,true, "Domicilio")
            Me.ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String
    
    ''' <summary>
    ''' CodigoPostal is a String rather than a number, so leading zeros stay exactly as assigned and
    ''' no length or digit format is enforced.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value,true, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Provincia() As String
        Get
            Return Me._Provincia
        End Get
        Set
            Me.ReportPropertyChanging("Provincia")
            Me._Provincia = StructuralObject.SetValidValue(value,true, "Provincia")
            Me.ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Poblacion() As String
        Get
            Return Me._Poblacion
        End Get
        Set
            Me.ReportPropertyChanging("Poblacion")
            Me._Poblacion = StructuralObject.SetValidValue(value,true, "Poblacion")
            Me.ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As String
    
    ''' <summary>
    ''' Nacion is the last mapped member of this type; like the others it is stored as given, with
    ''' Nothing accepted.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nacion() As String
        Get
            Return Me._Nacion
        End Get
        Set
            Me.ReportPropertyChanging("Nacion")
            Me._Nacion = StructuralObject.SetValidValue(value,true, "Nacion")
            Me.ReportPropertyChanged("Nacion")
        End Set
    End Property
    Private _Nacion As String
    
    #End Region
End Class

''' <summary>
''' Third entity type, mapped to v_hp_sociedades_direccion1. It shares the idSociedad key and NIF
''' with v_hp_sociedades_direccion, but its other members carry a 1 suffix and it adds phone, email
''' and TipoDireccion1 properties, so code copying data between the two types must map each property
''' by hand rather than by matching names.
''' </summary>
<Serializable(),  _
 Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_direccion1"),  _
 DataContract(IsReference:=true)>  _
Public Class v_hp_sociedades_direccion1
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new v_hp_sociedades_direccion1 object.
    '''</summary>
    '''<param name="idSociedad">Initial value of the idSociedad property.</param>
    Public Shared Function Createv_hp_sociedades_direccion1(idSociedad As Integer) As v_hp_sociedades_direccion1
        ' Same factory as the other two types: only idSociedad is set, through the guarded setter,
        ' and every other property starts as Nothing.
        Dim v_hp_sociedades_direccion1 As New v_hp_sociedades_direccion1()
        v_hp_sociedades_direccion1.idSociedad = idSociedad
        Return v_hp_sociedades_direccion1
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' idSociedad is again the whole key, so one tracked v_hp_sociedades_direccion1 exists per id
    ''' in a context, separately from the other two entity types with the same id.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            ' Same equality guard: setting the id already held skips both notifications, which
            ' keeps tracked instances from reporting a key change.
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = StructuralObject.SetValidValue(value,true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String
    
    ''' <summary>
    ''' The suffixed CLR names are the names matched against the model's properties, so dropping the
    ''' suffix, for example renaming TipoDomicilio1 to TipoDomicilio, would break the mapping to the
    ''' BRISATRAModel entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDomicilio1() As String
        Get
            Return Me._TipoDomicilio1
        End Get
        Set
            Me.ReportPropertyChanging("TipoDomicilio1")
            Me._TipoDomicilio1 = StructuralObject.SetValidValue(value,true, "TipoDomicilio1")
            Me.ReportPropertyChanged("TipoDomicilio1")
        End Set
    End Property
    Private _TipoDomicilio1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Domicilio1() As String
        Get
            Return Me._Domicilio1
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio1")
            Me._Domicilio1 = StructuralObject.SetValidValue(value,true, "Domicilio1")
            Me.ReportPropertyChanged("Domicilio1")
        End Set
    End Property
    Private _Domicilio1 As String
    
    ''' <summary>
    ''' CodigoPostal1 is kept as text like CodigoPostal in the previous type, so its leading zeros
    ''' survive and no format is checked.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal1() As String
        Get
            Return Me._CodigoPostal1
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal1")
            Me._CodigoPostal1 = StructuralObject.SetValidValue(value,true, "CodigoPostal1")
            Me.ReportPropertyChanged("CodigoPostal1")
        End Set
    End Property
    Private _CodigoPostal1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Provincia1() As String
        Get
            Return Me._Provincia1
        End Get
        Set
            Me.ReportPropertyChanging("Provincia1")
            Me._Provincia1 = StructuralObject.SetValidValue(value,true, "Provincia1")
            Me.ReportPropertyChanged("Provincia1")
        End Set
    End Property
    Private _Provincia1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Poblacion1() As String
        Get
            Return Me._Poblacion1
        End Get
        Set
            Me.ReportPropertyChanging("Poblacion1")
            Me._Poblacion1 = StructuralObject.SetValidValue(value,true, "Poblacion1")
            Me.ReportPropertyChanged("Poblacion1")
        End Set
    End Property
    Private _Poblacion1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Nacion1() As String
        Get
            Return Me._Nacion1
        End Get
        Set
            Me.ReportPropertyChanging("Nacion1")
            Me._Nacion1 = StructuralObject.SetValidValue(value,true, "Nacion1")
            Me.ReportPropertyChanged("Nacion1")
        End Set
    End Property
    Private _Nacion1 As String
    
    ''' <summary>
    ''' Telefono11 and Telefono21 follow the same 1 suffix as the other members of this type; both
    ''' accept any string or Nothing with no format check.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono11() As String
        Get
            Return Me._Telefono11
        End Get
        Set
            Me.ReportPropertyChanging("Telefono11")
            Me._Telefono11 = StructuralObject.SetValidValue(value,true, "Telefono11")
            Me.ReportPropertyChanged("Telefono11")
        End Set
    End Property
    Private _Telefono11 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono21() As String
        Get
            Return Me._Telefono21
        End Get
        Set
            Me.ReportPropertyChanging("Telefono21")
            Me._Telefono21 = StructuralObject.SetValidValue(value,true, "Telefono21")
            Me.ReportPropertyChanged("Telefono21")
        End Set
    End Property
    Private _Telefono21 As String
    
    ''' <summary>
    ''' Email1 is stored exactly as assigned; the setter checks no address format, and Nothing is
    ''' accepted because isNullable is true.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Email1() As String
        Get
            Return Me._Email1
        End Get
        Set
            Me.ReportPropertyChanging("Email1")
            Me._Email1 = StructuralObject.SetValidValue(value,true, "Email1")
            Me.ReportPropertyChanged("Email1")
        End Set
    End Property
    Private _Email1 As String
    
    ''' <summary>
    ''' TipoDireccion1 has no counterpart in v_hp_sociedades_direccion, so data moved from this type
    ''' into that one has no property to receive it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDireccion1() As String
        Get
            Return Me._TipoDireccion1
        End Get
        Set
            Me.ReportPropertyChanging("TipoDireccion1")
            Me._TipoDireccion1 = StructuralObject.SetValidValue(value,true, "TipoDireccion1")
            Me.ReportPropertyChanged("TipoDireccion1")
        End Set
    End Property
    Private _TipoDireccion1 As String
    
    #End Region
End Class
