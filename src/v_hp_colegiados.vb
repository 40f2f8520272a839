Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
''' <summary>
''' The entity key is made of eight members: NIF, NumeroColegiado, Sexo, EsFuncionario,
''' EsExtranjero, DebitoCuotas, Subvencion and RetencionJudicial. Two rows that match in all eight
''' resolve to one tracked object. Rows that differ in any of them are separate objects, so the same
''' NIF with two Subvencion amounts gives two entities. The type name and namespace in the attribute
''' must match the conceptual model, so renaming the class or these strings breaks materialization.
''' IsReference keeps shared references and cycles intact during DataContract serialization.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_colegiados")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class v_hp_colegiados
    Inherits EntityObject

    '''<summary>
    ''' Nuevo objeto v_hp_colegiados.
    '''</summary>
    Public Shared Function Createv_hp_colegiados(nIF As String, numeroColegiado As String, sexo As Integer, esFuncionario As Boolean, esExtranjero As Boolean, debitoCuotas As Double, subvencion As Double, retencionJudicial As Double) As v_hp_colegiados
        ' Only the eight key members are required here, and all are set before the object is
        ' attached anywhere, so the key guard never fires. Every other member stays Nothing until
        ' assigned. Passing Nothing for nIF or numeroColegiado throws, because both setters are
        ' non-nullable.
        Dim v_hp_colegiados As New v_hp_colegiados()
        ' The eight key assignments run on an instance that is not yet attached to any context, so
        ' their order does not matter; each one only has to pass its own setter's equality guard
        ' against the field's default value. Once the last line has run, the eight fields hold the
        ' arguments exactly as given. No other member is touched, so every non-key member keeps
        ' its default until the caller assigns it.
        v_hp_colegiados.NIF = nIF
        ' NumeroColegiado is assigned from a String parameter with no trimming or padding, so "12
        ' " and "12" become different keys. Any leading zeros the caller passes are kept as typed.
        v_hp_colegiados.NumeroColegiado = numeroColegiado
        ' Sexo starts at the Integer default 0. Passing sexo = 0 makes the setter's guard find the
        ' values equal, so nothing is reported and the field simply stays 0. Passing 2 differs
        ' from 0 and takes the reporting path. Either way the field ends up equal to the argument.
        v_hp_colegiados.Sexo = sexo
        ' EsFuncionario, and EsExtranjero on the next line, start False. Passing False skips the
        ' setter body and leaves the field False. Passing True writes the field and raises both
        ' reports.
        v_hp_colegiados.EsFuncionario = esFuncionario
        v_hp_colegiados.EsExtranjero = esExtranjero
        ' The three Double key members start at +0.0. An argument of -0.0 compares equal to 0.0,
        ' so the setter body is skipped and the field keeps +0.0. An argument of 15.5 differs from
        ' 0.0 and is stored as given.
        v_hp_colegiados.DebitoCuotas = debitoCuotas
        v_hp_colegiados.Subvencion = subvencion
        v_hp_colegiados.RetencionJudicial = retencionJudicial
        ' The new instance is returned detached. To take part in change tracking or a save, the
        ' caller must add or attach it to a context. Until then its key members can still be
        ' reassigned freely.
        Return v_hp_colegiados
    End Function

    ''' <summary>
    ''' The two flags describe NIF to the model: EntityKeyProperty True places it in the entity key,
    ''' and IsNullable False agrees with the False passed to SetValidValue in the setter. The
    ''' attribute is metadata and the flag is a runtime check, so if nullability ever changes, both
    ''' have to change together.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NIF As String
        Get
            ' The getter returns the backing field with no conversion, so whatever the setter
            ' accepted comes back unchanged, including any surrounding spaces or letter case.
            Return _NIF
        End Get
        Set(value As String)
            ' Key setters compare before reporting because the state manager throws when a key
            ' member of an attached entity is reported as changing. With this guard, assigning the
            ' value the member already holds passes silently and raises no notification, while a
            ' different value still throws once the object is attached.
            If Not _NIF = value Then
                ' Changing must be reported before the field is written so the tracker can record
                ' the original value. Changed follows the write; swapping the two loses the
                ' original for update and concurrency handling.
                ReportPropertyChanging("NIF")
                ' False marks the member as non-nullable, so assigning Nothing throws a
                ' ConstraintException from SetValidValue.
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ' The string passed to ReportPropertyChanging and ReportPropertyChanged must be
                ' the exact property name; a mismatch breaks change tracking for this member.
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only the NIF property reads or writes this backing field. Assigning the field directly would
    ''' skip both reports, so the change tracker would not see the new value. The same holds for
    ''' every backing field in this class.
    ''' </summary>
    Private _NIF As String

    ''' <summary>
    ''' NumeroColegiado is the second key member and carries the same flags as NIF. Adding or
    ''' removing EntityKeyProperty here changes which rows collapse into one tracked object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroColegiado As String
        Get
            ' Like the NIF getter, this returns the stored text exactly as it was assigned.
            Return _NumeroColegiado
        End Get
        Set(value As String)
            ' The member number is text, so numeric-looking values compare as strings: "007" and
            ' "7" are different keys.
            If Not _NumeroColegiado = value Then
                ' VB's = on strings treats Nothing and an empty string as equal. When one replaces
                ' the other, the guard above therefore skips this body: the field keeps whichever
                ' of the two it held before, and no notification is raised.
                ReportPropertyChanging("NumeroColegiado")
                ' If SetValidValue throws here, the field keeps its old value even though Changing
                ' has already been reported on the line above.
                _NumeroColegiado = StructuralObject.SetValidValue(value, False, "NumeroColegiado")
                ReportPropertyChanged("NumeroColegiado")
            End If
        End Set
    End Property
    ''' <summary>
    ''' This field starts as Nothing until the factory or a setter assigns it.
    ''' </summary>
    Private _NumeroColegiado As String

    ''' <summary>
    ''' IsNullable True in the attribute matches the True flag in this setter's SetValidValue call.
    ''' Apellidos is not part of the key, so it may change on an attached entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Apellidos As String
        Get
            Return _Apellidos
        End Get
        Set(value As String)
            ' Non-key setters have no equality guard. Every assignment, even of the value already
            ' held, raises both notifications and, on an attached entity, marks the member
            ' modified, so it is included in the next save.
            ReportPropertyChanging("Apellidos")
            ' True allows Nothing. No length, format or content check happens here.
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ' Changed is raised even when the new value equals the old one. Subscribers to the
            ' entity's PropertyChanged event therefore receive an event on each assignment to
            ' Apellidos.
            ReportPropertyChanged("Apellidos")
        End Set
    End Property
    ''' <summary>
    ''' This field starts as Nothing. A freshly created entity reads Nothing here, not an empty
    ''' string.
    ''' </summary>
    Private _Apellidos As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            ' Nombre and Apellidos are stored in separate fields. Nothing in this class joins them
            ' into a full name or requires either one to be set.
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    ''' <summary>
    ''' FechaBaja is a non-key nullable date, so it can be set or cleared on an attached entity
    ''' without affecting the entity's identity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Nullable(Of Date)
        Get
            ' The Nullable(Of Date) overload of SetValidValue takes no nullability flag. Nothing
            ' is stored as is, and the DateTimeKind is not checked.
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            ' A Date that includes a time of day keeps it, because nothing here truncates the
            ' value to the day. Code that compares this member with a plain date must allow for a
            ' time component.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    ''' <summary>
    ''' This field starts with no value, so HasValue reads False until a date is assigned.
    ''' </summary>
    Private _FechaBaja As Nullable(Of Date)

    ''' <summary>
    ''' The first address group has no numeric suffix and no TipoDireccion member. Groups 1 to 4
    ''' repeat the same members with the group number appended, and each adds its own TipoDireccion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDomicilio As String
        Get
            ' TipoDomicilio belongs to the first address group. Like the rest of that group, it is
            ' stored as plain text with no list of allowed values checked.
            Return _TipoDomicilio
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDomicilio")
            ' Assigning Nothing is accepted and clears the member. Clearing it does not clear
            ' Domicilio or any other member of the same group.
            _TipoDomicilio = StructuralObject.SetValidValue(value, True, "TipoDomicilio")
            ReportPropertyChanged("TipoDomicilio")
        End Set
    End Property
    Private _TipoDomicilio As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio As String
        Get
            Return _Domicilio
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio")
            ' Domicilio has no numeric suffix. Code that builds member names as "Domicilio" & n
            ' reaches groups 1 to 4, but it must use the bare name for the first group, because
            ' "Domicilio0" does not exist.
            _Domicilio = StructuralObject.SetValidValue(value, True, "Domicilio")
            ReportPropertyChanged("Domicilio")
        End Set
    End Property
    Private _Domicilio As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            ' The postal code is kept as a String, so a code such as "08001" keeps its leading
            ' zero, which a numeric type would drop. No length or digit check is made here.
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia As String
        Get
            Return _Provincia
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia")
            ' Provincia and Poblacion are separate free-text members. Nothing here checks that a
            ' town belongs to the named province.
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property
    Private _Provincia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion As String
        Get
            Return _Poblacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion")
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
        End Set
    End Property
    Private _Poblacion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion As String
        Get
            Return _Nacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion")
            ' Nacion is free text for this address group and is independent of NacionalidadActual
            ' and the other nationality members further down.
            _Nacion = StructuralObject.SetValidValue(value, True, "Nacion")
            ReportPropertyChanged("Nacion")
        End Set
    End Property
    Private _Nacion As String

    ''' <summary>
    ''' In the first group the trailing digit numbers the phone, not the group: Telefono1 and
    ''' Telefono2 are its two phones.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1 As String
        Get
            Return _Telefono1
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1")
            ' Phone numbers are stored as text, so leading zeros, spaces and symbols are kept
            ' exactly as entered, and no format is checked.
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property
    Private _Telefono1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2 As String
        Get
            Return _Telefono2
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property
    Private _Telefono2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email As String
        Get
            Return _Email
        End Get
        Set(value As String)
            ReportPropertyChanging("Email")
            ' Email is stored with no format check. An empty string is kept as empty and is
            ' distinct from Nothing once stored.
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDomicilio1 As String
        Get
            Return _TipoDomicilio1
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDomicilio1")
            ' Group 1 starts here and ends with TipoDireccion1. Its ten members mirror the nine of
            ' the first group, each with a 1 appended, plus TipoDireccion1.
            _TipoDomicilio1 = StructuralObject.SetValidValue(value, True, "TipoDomicilio1")
            ReportPropertyChanged("TipoDomicilio1")
        End Set
    End Property
    Private _TipoDomicilio1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio1 As String
        Get
            Return _Domicilio1
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio1")
            ' Each member of group 1 is assigned on its own. Replacing Domicilio1 does not update
            ' CodigoPostal1, Poblacion1 or any other member of the group.
            _Domicilio1 = StructuralObject.SetValidValue(value, True, "Domicilio1")
            ReportPropertyChanged("Domicilio1")
        End Set
    End Property
    Private _Domicilio1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal1 As String
        Get
            Return _CodigoPostal1
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal1")
            _CodigoPostal1 = StructuralObject.SetValidValue(value, True, "CodigoPostal1")
            ReportPropertyChanged("CodigoPostal1")
        End Set
    End Property
    Private _CodigoPostal1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia1 As String
        Get
            Return _Provincia1
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia1")
            _Provincia1 = StructuralObject.SetValidValue(value, True, "Provincia1")
            ReportPropertyChanged("Provincia1")
        End Set
    End Property
    Private _Provincia1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion1 As String
        Get
            Return _Poblacion1
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion1")
            _Poblacion1 = StructuralObject.SetValidValue(value, True, "Poblacion1")
            ReportPropertyChanged("Poblacion1")
        End Set
    End Property
    Private _Poblacion1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion1 As String
        Get
            Return _Nacion1
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion1")
            _Nacion1 = StructuralObject.SetValidValue(value, True, "Nacion1")
            ReportPropertyChanged("Nacion1")
        End Set
    End Property
    Private _Nacion1 As String

    ''' <summary>
    ''' The group suffix is appended after the phone number: Telefono1 plus group 1 gives
    ''' Telefono11, and Telefono2 plus group 1 gives Telefono21. Telefono11 is not phone eleven.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono11 As String
        Get
            Return _Telefono11
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono11")
            ' A name built as "Telefono" & phone & group gives "Telefono11" for phone 1 of group 1
            ' and "Telefono23" for phone 2 of group 3. For the first group the group part is
            ' empty, so phone 2 is "Telefono2".
            _Telefono11 = StructuralObject.SetValidValue(value, True, "Telefono11")
            ReportPropertyChanged("Telefono11")
        End Set
    End Property
    Private _Telefono11 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono21 As String
        Get
            Return _Telefono21
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono21")
            _Telefono21 = StructuralObject.SetValidValue(value, True, "Telefono21")
            ReportPropertyChanged("Telefono21")
        End Set
    End Property
    Private _Telefono21 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email1 As String
        Get
            Return _Email1
        End Get
        Set(value As String)
            ReportPropertyChanging("Email1")
            ' Email1 follows the same rule as Email: plain text with no validation.
            _Email1 = StructuralObject.SetValidValue(value, True, "Email1")
            ReportPropertyChanged("Email1")
        End Set
    End Property
    Private _Email1 As String

    ''' <summary>
    ''' Only groups 1 to 4 carry this member. Code that loops over all five groups must handle its
    ''' absence in the first group.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDireccion1 As String
        Get
            Return _TipoDireccion1
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDireccion1")
            ' TipoDireccion1 and TipoDomicilio1 are two separate text members in the same group.
            ' No rule here ties one value to the other.
            _TipoDireccion1 = StructuralObject.SetValidValue(value, True, "TipoDireccion1")
            ReportPropertyChanged("TipoDireccion1")
        End Set
    End Property
    Private _TipoDireccion1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDomicilio2 As String
        Get
            Return _TipoDomicilio2
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDomicilio2")
            ' Group 2 starts here with TipoDomicilio2 and repeats the group 1 layout with the
            ' suffix 2, ending with TipoDireccion2.
            _TipoDomicilio2 = StructuralObject.SetValidValue(value, True, "TipoDomicilio2")
            ReportPropertyChanged("TipoDomicilio2")
        End Set
    End Property
    Private _TipoDomicilio2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio2 As String
        Get
            Return _Domicilio2
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio2")
            _Domicilio2 = StructuralObject.SetValidValue(value, True, "Domicilio2")
            ReportPropertyChanged("Domicilio2")
        End Set
    End Property
    Private _Domicilio2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal2 As String
        Get
            Return _CodigoPostal2
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal2")
            _CodigoPostal2 = StructuralObject.SetValidValue(value, True, "CodigoPostal2")
            ReportPropertyChanged("CodigoPostal2")
        End Set
    End Property
    Private _CodigoPostal2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia2 As String
        Get
            Return _Provincia2
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia2")
            _Provincia2 = StructuralObject.SetValidValue(value, True, "Provincia2")
            ReportPropertyChanged("Provincia2")
        End Set
    End Property
    Private _Provincia2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion2 As String
        Get
            Return _Poblacion2
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion2")
            ' Poblacion2 is independent of Poblacion1 and Poblacion. Nothing here copies an
            ' address from one group to another or requires the groups to be filled in order.
            _Poblacion2 = StructuralObject.SetValidValue(value, True, "Poblacion2")
            ReportPropertyChanged("Poblacion2")
        End Set
    End Property
    Private _Poblacion2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion2 As String
        Get
            Return _Nacion2
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion2")
            _Nacion2 = StructuralObject.SetValidValue(value, True, "Nacion2")
            ReportPropertyChanged("Nacion2")
        End Set
    End Property
    Private _Nacion2 As String

    ''' <summary>
    ''' Same pattern for group 2: Telefono12 is phone 1 and Telefono22 is phone 2 of that group.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono12 As String
        Get
            Return _Telefono12
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono12")
            _Telefono12 = StructuralObject.SetValidValue(value, True, "Telefono12")
            ReportPropertyChanged("Telefono12")
        End Set
    End Property
    Private _Telefono12 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono22 As String
        Get
            Return _Telefono22
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono22")
            _Telefono22 = StructuralObject.SetValidValue(value, True, "Telefono22")
            ReportPropertyChanged("Telefono22")
        End Set
    End Property
    Private _Telefono22 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email2 As String
        Get
            Return _Email2
        End Get
        Set(value As String)
            ReportPropertyChanging("Email2")
            _Email2 = StructuralObject.SetValidValue(value, True, "Email2")
            ReportPropertyChanged("Email2")
        End Set
    End Property
    Private _Email2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDireccion2 As String
        Get
            Return _TipoDireccion2
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDireccion2")
            ' TipoDireccion2 closes group 2. The next member starts group 3.
            _TipoDireccion2 = StructuralObject.SetValidValue(value, True, "TipoDireccion2")
            ReportPropertyChanged("TipoDireccion2")
        End Set
    End Property
    Private _TipoDireccion2 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDomicilio3 As String
        Get
            Return _TipoDomicilio3
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDomicilio3")
            ' Group 3 starts here with the same ten-member layout, each member carrying the suffix
            ' 3.
            _TipoDomicilio3 = StructuralObject.SetValidValue(value, True, "TipoDomicilio3")
            ReportPropertyChanged("TipoDomicilio3")
        End Set
    End Property
    Private _TipoDomicilio3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio3 As String
        Get
            Return _Domicilio3
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio3")
            _Domicilio3 = StructuralObject.SetValidValue(value, True, "Domicilio3")
            ReportPropertyChanged("Domicilio3")
        End Set
    End Property
    Private _Domicilio3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal3 As String
        Get
            Return _CodigoPostal3
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal3")
            _CodigoPostal3 = StructuralObject.SetValidValue(value, True, "CodigoPostal3")
            ReportPropertyChanged("CodigoPostal3")
        End Set
    End Property
    Private _CodigoPostal3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia3 As String
        Get
            Return _Provincia3
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia3")
            _Provincia3 = StructuralObject.SetValidValue(value, True, "Provincia3")
            ReportPropertyChanged("Provincia3")
        End Set
    End Property
    Private _Provincia3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion3 As String
        Get
            Return _Poblacion3
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion3")
            _Poblacion3 = StructuralObject.SetValidValue(value, True, "Poblacion3")
            ReportPropertyChanged("Poblacion3")
        End Set
    End Property
    Private _Poblacion3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion3 As String
        Get
            Return _Nacion3
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion3")
            _Nacion3 = StructuralObject.SetValidValue(value, True, "Nacion3")
            ReportPropertyChanged("Nacion3")
        End Set
    End Property
    Private _Nacion3 As String

    ''' <summary>
    ''' Group 3 phones follow the same rule: Telefono13 and Telefono23.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono13 As String
        Get
            Return _Telefono13
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono13")
            _Telefono13 = StructuralObject.SetValidValue(value, True, "Telefono13")
            ReportPropertyChanged("Telefono13")
        End Set
    End Property
    Private _Telefono13 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono23 As String
        Get
            Return _Telefono23
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono23")
            _Telefono23 = StructuralObject.SetValidValue(value, True, "Telefono23")
            ReportPropertyChanged("Telefono23")
        End Set
    End Property
    Private _Telefono23 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email3 As String
        Get
            Return _Email3
        End Get
        Set(value As String)
            ReportPropertyChanging("Email3")
            _Email3 = StructuralObject.SetValidValue(value, True, "Email3")
            ' Email3 holds whatever text it is given. Duplicates across Email, Email1 to Email4
            ' are not detected.
            ReportPropertyChanged("Email3")
        End Set
    End Property
    Private _Email3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDireccion3 As String
        Get
            Return _TipoDireccion3
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDireccion3")
            _TipoDireccion3 = StructuralObject.SetValidValue(value, True, "TipoDireccion3")
            ReportPropertyChanged("TipoDireccion3")
        End Set
    End Property
    Private _TipoDireccion3 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDomicilio4 As String
        Get
            Return _TipoDomicilio4
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDomicilio4")
            ' Group 4, the last address group, starts here, with members suffixed 4 and ending
            ' with TipoDireccion4.
            _TipoDomicilio4 = StructuralObject.SetValidValue(value, True, "TipoDomicilio4")
            ReportPropertyChanged("TipoDomicilio4")
        End Set
    End Property
    Private _TipoDomicilio4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio4 As String
        Get
            Return _Domicilio4
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio4")
            _Domicilio4 = StructuralObject.SetValidValue(value, True, "Domicilio4")
            ReportPropertyChanged("Domicilio4")
        End Set
    End Property
    Private _Domicilio4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal4 As String
        Get
            Return _CodigoPostal4
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal4")
            _CodigoPostal4 = StructuralObject.SetValidValue(value, True, "CodigoPostal4")
            ReportPropertyChanged("CodigoPostal4")
        End Set
    End Property
    Private _CodigoPostal4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia4 As String
        Get
            Return _Provincia4
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia4")
            _Provincia4 = StructuralObject.SetValidValue(value, True, "Provincia4")
            ReportPropertyChanged("Provincia4")
        End Set
    End Property
    Private _Provincia4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion4 As String
        Get
            Return _Poblacion4
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion4")
            _Poblacion4 = StructuralObject.SetValidValue(value, True, "Poblacion4")
            ReportPropertyChanged("Poblacion4")
        End Set
    End Property
    Private _Poblacion4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion4 As String
        Get
            Return _Nacion4
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion4")
            _Nacion4 = StructuralObject.SetValidValue(value, True, "Nacion4")
            ReportPropertyChanged("Nacion4")
        End Set
    End Property
    Private _Nacion4 As String

    ''' <summary>
    ''' Group 4 phones follow the same rule: Telefono14 and Telefono24.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono14 As String
        Get
            Return _Telefono14
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono14")
            _Telefono14 = StructuralObject.SetValidValue(value, True, "Telefono14")
            ReportPropertyChanged("Telefono14")
        End Set
    End Property
    Private _Telefono14 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono24 As String
        Get
            Return _Telefono24
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono24")
            _Telefono24 = StructuralObject.SetValidValue(value, True, "Telefono24")
            ReportPropertyChanged("Telefono24")
        End Set
    End Property
    Private _Telefono24 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email4 As String
        Get
            Return _Email4
        End Get
        Set(value As String)
            ReportPropertyChanging("Email4")
            _Email4 = StructuralObject.SetValidValue(value, True, "Email4")
            ReportPropertyChanged("Email4")
        End Set
    End Property
    Private _Email4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoDireccion4 As String
        Get
            Return _TipoDireccion4
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoDireccion4")
            ' TipoDireccion4 is the last member of the address groups. A loop over groups 1 to 4
            ' ends here.
            _TipoDireccion4 = StructuralObject.SetValidValue(value, True, "TipoDireccion4")
            ReportPropertyChanged("TipoDireccion4")
        End Set
    End Property
    Private _TipoDireccion4 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoColegiado As String
        Get
            Return _TipoColegiado
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoColegiado")
            ' TipoColegiado is free text with no list of allowed values. It is not part of the
            ' key, so it can change on an attached entity.
            _TipoColegiado = StructuralObject.SetValidValue(value, True, "TipoColegiado")
            ReportPropertyChanged("TipoColegiado")
        End Set
    End Property
    Private _TipoColegiado As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProvinciaResidencia As String
        Get
            Return _ProvinciaResidencia
        End Get
        Set(value As String)
            ReportPropertyChanging("ProvinciaResidencia")
            ' ProvinciaResidencia is separate from the Provincia members of the address groups.
            ' Changing one does not affect the others.
            _ProvinciaResidencia = StructuralObject.SetValidValue(value, True, "ProvinciaResidencia")
            ReportPropertyChanged("ProvinciaResidencia")
        End Set
    End Property
    Private _ProvinciaResidencia As String

    ''' <summary>
    ''' The membership dates are independent members. No ordering between FechaAltaProvisional,
    ''' FechaAltaDefinitiva, FechaSolicitudBaja and FechaBaja is enforced here, and any of them may
    ''' be Nothing on its own.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaProvisional As Nullable(Of Date)
        Get
            Return _FechaAltaProvisional
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAltaProvisional")
            ' The membership dates are assigned one at a time through the Nullable(Of Date)
            ' overload, which stores the value as given and accepts Nothing.
            _FechaAltaProvisional = StructuralObject.SetValidValue(value, "FechaAltaProvisional")
            ReportPropertyChanged("FechaAltaProvisional")
        End Set
    End Property
    Private _FechaAltaProvisional As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaDefinitiva As Nullable(Of Date)
        Get
            Return _FechaAltaDefinitiva
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAltaDefinitiva")
            _FechaAltaDefinitiva = StructuralObject.SetValidValue(value, "FechaAltaDefinitiva")
            ReportPropertyChanged("FechaAltaDefinitiva")
        End Set
    End Property
    Private _FechaAltaDefinitiva As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaSolicitudBaja As Nullable(Of Date)
        Get
            Return _FechaSolicitudBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaSolicitudBaja")
            ' FechaSolicitudBaja has its own field. Setting it does not set FechaBaja or
            ' CausaBaja.
            _FechaSolicitudBaja = StructuralObject.SetValidValue(value, "FechaSolicitudBaja")
            ReportPropertyChanged("FechaSolicitudBaja")
        End Set
    End Property
    Private _FechaSolicitudBaja As Nullable(Of Date)

    ''' <summary>
    ''' The reason is free text, kept separate from FechaBaja. Setting one does not require or clear
    ''' the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CausaBaja As String
        Get
            Return _CausaBaja
        End Get
        Set(value As String)
            ReportPropertyChanging("CausaBaja")
            _CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaJubilacion As Nullable(Of Date)
        Get
            Return _FechaJubilacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaJubilacion")
            ' FechaJubilacion accepts any date or Nothing, and no relation to FechaNacimiento is
            ' enforced.
            _FechaJubilacion = StructuralObject.SetValidValue(value, "FechaJubilacion")
            ReportPropertyChanged("FechaJubilacion")
        End Set
    End Property
    Private _FechaJubilacion As Nullable(Of Date)

    ''' <summary>
    ''' Any Integer is accepted, because no range is enforced. Being part of the key, it cannot be
    ''' changed once the entity is attached.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Sexo As Integer
        Get
            ' Because Integer cannot hold Nothing, an entity that never had Sexo assigned reads 0,
            ' and that 0 is part of its key.
            Return _Sexo
        End Get
        Set(value As Integer)
            ' Assigning Nothing to this Integer property in VB passes 0. Over a field that already
            ' holds 0, that skips the body.
            If Not _Sexo = value Then
                ReportPropertyChanging("Sexo")
                ' The Integer overload of SetValidValue takes no nullability flag, because the
                ' value can never be Nothing. It returns the value unchanged, so any Integer from
                ' the guard is stored.
                _Sexo = StructuralObject.SetValidValue(value, "Sexo")
                ReportPropertyChanged("Sexo")
            End If
        End Set
    End Property
    Private _Sexo As Integer

    ''' <summary>
    ''' Flipping this flag on an attached entity alters the key and is rejected by the state
    ''' manager. Create a new instance instead.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsFuncionario As Boolean
        Get
            Return _EsFuncionario
        End Get
        Set(value As Boolean)
            ' Assigning Nothing to this Boolean property in VB passes False. Over a field that
            ' already holds False, that is a no-op.
            If Not _EsFuncionario = value Then
                ReportPropertyChanging("EsFuncionario")
                _EsFuncionario = StructuralObject.SetValidValue(value, "EsFuncionario")
                ReportPropertyChanged("EsFuncionario")
            End If
        End Set
    End Property
    Private _EsFuncionario As Boolean

    ''' <summary>
    ''' Nothing here ties this flag to the nationality or passport members; they are set
    ''' independently.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsExtranjero As Boolean
        Get
            Return _EsExtranjero
        End Get
        Set(value As Boolean)
            ' The guard compares Booleans exactly. True over True does nothing; False over True
            ' reports and writes.
            If Not _EsExtranjero = value Then
                ReportPropertyChanging("EsExtranjero")
                _EsExtranjero = StructuralObject.SetValidValue(value, "EsExtranjero")
                ReportPropertyChanged("EsExtranjero")
            End If
        End Set
    End Property
    Private _EsExtranjero As Boolean

    ''' <summary>
    ''' Any pair of dates is accepted, including an end earlier than the start; ordering is left to
    ''' callers.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaInicioAviso As Nullable(Of Date)
        Get
            Return _FechaInicioAviso
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaInicioAviso")
            ' FechaInicioAviso and FechaFinAviso may each be Nothing on its own. A start with no
            ' end, or an end with no start, is stored as given.
            _FechaInicioAviso = StructuralObject.SetValidValue(value, "FechaInicioAviso")
            ReportPropertyChanged("FechaInicioAviso")
        End Set
    End Property
    Private _FechaInicioAviso As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFinAviso As Nullable(Of Date)
        Get
            Return _FechaFinAviso
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaFinAviso")
            _FechaFinAviso = StructuralObject.SetValidValue(value, "FechaFinAviso")
            ReportPropertyChanged("FechaFinAviso")
        End Set
    End Property
    Private _FechaFinAviso As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaTitulacion As Nullable(Of Date)
        Get
            Return _FechaTitulacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaTitulacion")
            ' FechaTitulacion and FechaConvalidacionTitulo are independent. A convalidation date
            ' may be set while FechaTitulacion is Nothing.
            _FechaTitulacion = StructuralObject.SetValidValue(value, "FechaTitulacion")
            ReportPropertyChanged("FechaTitulacion")
        End Set
    End Property
    Private _FechaTitulacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaConvalidacionTitulo As Nullable(Of Date)
        Get
            Return _FechaConvalidacionTitulo
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaConvalidacionTitulo")
            _FechaConvalidacionTitulo = StructuralObject.SetValidValue(value, "FechaConvalidacionTitulo")
            ReportPropertyChanged("FechaConvalidacionTitulo")
        End Set
    End Property
    Private _FechaConvalidacionTitulo As Nullable(Of Date)

    ''' <summary>
    ''' Any date is accepted, including one in the future or after FechaTitulacion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimiento As Nullable(Of Date)
        Get
            Return _FechaNacimiento
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaNacimiento")
            ' The birth date is stored with any time component it carries. Age calculations must
            ' strip that themselves.
            _FechaNacimiento = StructuralObject.SetValidValue(value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property
    Private _FechaNacimiento As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LugarNacimiento As String
        Get
            Return _LugarNacimiento
        End Get
        Set(value As String)
            ReportPropertyChanging("LugarNacimiento")
            _LugarNacimiento = StructuralObject.SetValidValue(value, True, "LugarNacimiento")
            ReportPropertyChanged("LugarNacimiento")
        End Set
    End Property
    Private _LugarNacimiento As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PaisNacimiento As String
        Get
            Return _PaisNacimiento
        End Get
        Set(value As String)
            ReportPropertyChanging("PaisNacimiento")
            ' LugarNacimiento, PaisNacimiento and the two nationality members are separate
            ' free-text fields. None of them is derived from another.
            _PaisNacimiento = StructuralObject.SetValidValue(value, True, "PaisNacimiento")
            ReportPropertyChanged("PaisNacimiento")
        End Set
    End Property
    Private _PaisNacimiento As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NacionalidadNacimiento As String
        Get
            Return _NacionalidadNacimiento
        End Get
        Set(value As String)
            ReportPropertyChanging("NacionalidadNacimiento")
            _NacionalidadNacimiento = StructuralObject.SetValidValue(value, True, "NacionalidadNacimiento")
            ReportPropertyChanged("NacionalidadNacimiento")
        End Set
    End Property
    Private _NacionalidadNacimiento As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NacionalidadActual As String
        Get
            Return _NacionalidadActual
        End Get
        Set(value As String)
            ReportPropertyChanging("NacionalidadActual")
            ' NacionalidadActual is kept apart from NacionalidadNacimiento, so updating the
            ' current nationality leaves the birth nationality as it was.
            _NacionalidadActual = StructuralObject.SetValidValue(value, True, "NacionalidadActual")
            ReportPropertyChanged("NacionalidadActual")
        End Set
    End Property
    Private _NacionalidadActual As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Pasaporte As String
        Get
            Return _Pasaporte
        End Get
        Set(value As String)
            ReportPropertyChanging("Pasaporte")
            ' Pasaporte is free text with no format check, and it is independent of EsExtranjero.
            _Pasaporte = StructuralObject.SetValidValue(value, True, "Pasaporte")
            ReportPropertyChanged("Pasaporte")
        End Set
    End Property
    Private _Pasaporte As String

    ''' <summary>
    ''' Stored independently of Pasaporte, so an expiry date may exist without a number and the
    ''' reverse.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCaducidadPasaporte As Nullable(Of Date)
        Get
            Return _FechaCaducidadPasaporte
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCaducidadPasaporte")
            _FechaCaducidadPasaporte = StructuralObject.SetValidValue(value, "FechaCaducidadPasaporte")
            ReportPropertyChanged("FechaCaducidadPasaporte")
        End Set
    End Property
    Private _FechaCaducidadPasaporte As Nullable(Of Date)

    ''' <summary>
    ''' A nullable Integer with no range check. Nothing means unset, distinct from 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AnnoAyuda As Nullable(Of Integer)
        Get
            Return _AnnoAyuda
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("AnnoAyuda")
            ' The Nullable(Of Integer) overload stores the value as is, so a negative year or 0 is
            ' accepted.
            _AnnoAyuda = StructuralObject.SetValidValue(value, "AnnoAyuda")
            ReportPropertyChanged("AnnoAyuda")
        End Set
    End Property
    Private _AnnoAyuda As Nullable(Of Integer)

    ''' <summary>
    ''' Double key members compare by exact binary value. An amount computed as 0.1 + 0.2 does not
    ''' equal a stored 0.3, so it counts as a change and, on an attached entity, as a key change.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property DebitoCuotas As Double
        Get
            Return _DebitoCuotas
        End Get
        Set(value As Double)
            ' The guard compares Doubles exactly. 0.0 and -0.0 compare equal, so assigning -0.0
            ' over 0.0 skips the body and the field keeps +0.0. 100 and 100.0 are the same Double
            ' and also skip it.
            If Not _DebitoCuotas = value Then
                ReportPropertyChanging("DebitoCuotas")
                ' No rounding is applied. An amount such as 12.345 is stored as the nearest
                ' Double, not rounded to two decimals, and that exact value becomes part of the
                ' key.
                _DebitoCuotas = StructuralObject.SetValidValue(value, "DebitoCuotas")
                ReportPropertyChanged("DebitoCuotas")
            End If
        End Set
    End Property
    Private _DebitoCuotas As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Subvencion As Double
        Get
            Return _Subvencion
        End Get
        Set(value As Double)
            ' Subvencion uses the same exact comparison as DebitoCuotas. 99.999999 differs from
            ' 100.0 and takes the reporting path.
            If Not _Subvencion = value Then
                ReportPropertyChanging("Subvencion")
                _Subvencion = StructuralObject.SetValidValue(value, "Subvencion")
                ReportPropertyChanged("Subvencion")
            End If
        End Set
    End Property
    Private _Subvencion As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RetencionJudicial As Double
        Get
            Return _RetencionJudicial
        End Get
        Set(value As Double)
            ' NaN never equals itself, so assigning NaN always takes the reporting path, even when
            ' the field already holds NaN.
            If Not _RetencionJudicial = value Then
                ReportPropertyChanging("RetencionJudicial")
                ' After the guard, the Double overload of SetValidValue stores the value
                ' unchanged, including negative amounts and infinities.
                _RetencionJudicial = StructuralObject.SetValidValue(value, "RetencionJudicial")
                ReportPropertyChanged("RetencionJudicial")
            End If
        End Set
    End Property
    Private _RetencionJudicial As Double

    ''' <summary>
    ''' Stored as given, with no IBAN check-digit or length validation in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANPagos As String
        Get
            Return _IBANPagos
        End Get
        Set(value As String)
            ReportPropertyChanging("IBANPagos")
            ' The account text is stored unnormalized. The same account written with and without
            ' spaces gives two different strings, and comparisons against other records must
            ' normalize first.
            _IBANPagos = StructuralObject.SetValidValue(value, True, "IBANPagos")
            ReportPropertyChanged("IBANPagos")
        End Set
    End Property
    Private _IBANPagos As String

    ''' <summary>
    ''' FechaMandato is not tied to IBANPagos. Changing the account does not clear or reset this
    ''' date.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato As Nullable(Of Date)
        Get
            Return _FechaMandato
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaMandato")
            ' FechaMandato is stored through the same Nullable(Of Date) overload as the other
            ' dates, and it may hold a value while IBANPagos is Nothing.
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property
    Private _FechaMandato As Nullable(Of Date)

    ''' <summary>
    ''' A separate account from IBANPagos; no rule here requires the two to match or differ.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANCobros As String
        Get
            Return _IBANCobros
        End Get
        Set(value As String)
            ReportPropertyChanging("IBANCobros")
            ' IBANCobros uses the same plain storage as IBANPagos, with no normalization or check.
            _IBANCobros = StructuralObject.SetValidValue(value, True, "IBANCobros")
            ReportPropertyChanged("IBANCobros")
        End Set
    End Property
    Private _IBANCobros As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CiaSeguro As String
        Get
            Return _CiaSeguro
        End Get
        Set(value As String)
            ReportPropertyChanging("CiaSeguro")
            ' CiaSeguro and ModalidadSeguro are independent free-text members. Nothing here
            ' requires a modality when a company is set.
            _CiaSeguro = StructuralObject.SetValidValue(value, True, "CiaSeguro")
            ReportPropertyChanged("CiaSeguro")
        End Set
    End Property
    Private _CiaSeguro As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ModalidadSeguro As String
        Get
            Return _ModalidadSeguro
        End Get
        Set(value As String)
            ReportPropertyChanging("ModalidadSeguro")
            _ModalidadSeguro = StructuralObject.SetValidValue(value, True, "ModalidadSeguro")
            ReportPropertyChanged("ModalidadSeguro")
        End Set
    End Property
    Private _ModalidadSeguro As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaSeguro As Nullable(Of Date)
        Get
            Return _FechaAltaSeguro
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAltaSeguro")
            ' FechaAltaSeguro is stored as given. Setting CiaSeguro does not fill it in.
            _FechaAltaSeguro = StructuralObject.SetValidValue(value, "FechaAltaSeguro")
            ReportPropertyChanged("FechaAltaSeguro")
        End Set
    End Property
    Private _FechaAltaSeguro As Nullable(Of Date)

    ''' <summary>
    ''' No check that this date follows FechaAltaSeguro; either may be Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBajaSeguro As Nullable(Of Date)
        Get
            Return _FechaBajaSeguro
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBajaSeguro")
            ' FechaBajaSeguro may be earlier than FechaAltaSeguro without any error from this
            ' setter.
            _FechaBajaSeguro = StructuralObject.SetValidValue(value, "FechaBajaSeguro")
            ReportPropertyChanged("FechaBajaSeguro")
        End Set
    End Property
    Private _FechaBajaSeguro As Nullable(Of Date)

    ''' <summary>
    ''' ProvinciaResidencia and this code are separate columns. Nothing here keeps them consistent,
    ''' so update both together.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoProvinciaResidencia As String
        Get
            Return _CodigoProvinciaResidencia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoProvinciaResidencia")
            ' CodigoProvinciaResidencia is a String, so a code with a leading zero keeps it.
            _CodigoProvinciaResidencia = StructuralObject.SetValidValue(value, True, "CodigoProvinciaResidencia")
            ReportPropertyChanged("CodigoProvinciaResidencia")
        End Set
    End Property
    Private _CodigoProvinciaResidencia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroConsejo As String
        Get
            Return _NumeroConsejo
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroConsejo")
            ' NumeroConsejo is not in the entity key, unlike NumeroColegiado. Its setter therefore
            ' has no equality guard, and it may change on an attached entity.
            _NumeroConsejo = StructuralObject.SetValidValue(value, True, "NumeroConsejo")
            ReportPropertyChanged("NumeroConsejo")
        End Set
    End Property
    Private _NumeroConsejo As String

    ''' <summary>
    ''' These nullable Integer members accept any value. Nothing is distinct from 0, so a test on
    ''' HasValue and a test against 0 give different results.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPTEL1 As Nullable(Of Integer)
        Get
            Return _CPTEL1
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPTEL1")
            ' The Nullable(Of Integer) overload of SetValidValue stores the value unchanged.
            ' Assigning Nothing sets HasValue to False.
            _CPTEL1 = StructuralObject.SetValidValue(value, "CPTEL1")
            ReportPropertyChanged("CPTEL1")
        End Set
    End Property
    Private _CPTEL1 As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPTEL2 As Nullable(Of Integer)
        Get
            Return _CPTEL2
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPTEL2")
            ' CPTEL2 is independent of CPTEL1. Setting one does not set or clear the other.
            _CPTEL2 = StructuralObject.SetValidValue(value, "CPTEL2")
            ReportPropertyChanged("CPTEL2")
        End Set
    End Property
    Private _CPTEL2 As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPMOVIL As Nullable(Of Integer)
        Get
            Return _CPMOVIL
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPMOVIL")
            ' CPMOVIL follows the same storage rules as CPTEL1 and CPTEL2.
            _CPMOVIL = StructuralObject.SetValidValue(value, "CPMOVIL")
            ReportPropertyChanged("CPMOVIL")
        End Set
    End Property
    Private _CPMOVIL As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPFAX1 As Nullable(Of Integer)
        Get
            Return _CPFAX1
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPFAX1")
            _CPFAX1 = StructuralObject.SetValidValue(value, "CPFAX1")
            ReportPropertyChanged("CPFAX1")
        End Set
    End Property
    Private _CPFAX1 As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPFAX2 As Nullable(Of Integer)
        Get
            Return _CPFAX2
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPFAX2")
            ' CPFAX2 is stored on its own, like CPFAX1. No rule here links the two.
            _CPFAX2 = StructuralObject.SetValidValue(value, "CPFAX2")
            ReportPropertyChanged("CPFAX2")
        End Set
    End Property
    Private _CPFAX2 As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPEMAIL As Nullable(Of Integer)
        Get
            Return _CPEMAIL
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPEMAIL")
            _CPEMAIL = StructuralObject.SetValidValue(value, "CPEMAIL")
            ReportPropertyChanged("CPEMAIL")
        End Set
    End Property
    Private _CPEMAIL As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CPDOM As Nullable(Of Integer)
        Get
            Return _CPDOM
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("CPDOM")
            ' CPDOM completes the nullable Integer members of this kind. A test such as CPDOM = 0
            ' on a member with no value gives Nothing in VB, not True, so check HasValue first.
            _CPDOM = StructuralObject.SetValidValue(value, "CPDOM")
            ReportPropertyChanged("CPDOM")
        End Set
    End Property
    Private _CPDOM As Nullable(Of Integer)

    ''' <summary>
    ''' Stored as plain text with no URL format check.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PaginaWeb As String
        Get
            Return _PaginaWeb
        End Get
        Set(value As String)
            ReportPropertyChanging("PaginaWeb")
            ' PaginaWeb text is kept exactly as given, with no scheme added or removed.
            _PaginaWeb = StructuralObject.SetValidValue(value, True, "PaginaWeb")
            ReportPropertyChanged("PaginaWeb")
        End Set
    End Property
    Private _PaginaWeb As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ColegioResidencia As String
        Get
            Return _ColegioResidencia
        End Get
        Set(value As String)
            ReportPropertyChanging("ColegioResidencia")
            ' ColegioResidencia is free text. Changing it does not update CodigoColegioResidencia.
            _ColegioResidencia = StructuralObject.SetValidValue(value, True, "ColegioResidencia")
            ReportPropertyChanged("ColegioResidencia")
        End Set
    End Property
    Private _ColegioResidencia As String

    ''' <summary>
    ''' Like the province pair, ColegioResidencia and this code are independent members and must be
    ''' kept in step by callers.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoColegioResidencia As String
        Get
            Return _CodigoColegioResidencia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoColegioResidencia")
            ' This is the last member of the entity. Like the other non-key strings, it accepts
            ' Nothing and raises both reports on each assignment.
            _CodigoColegioResidencia = StructuralObject.SetValidValue(value, True, "CodigoColegioResidencia")
            ReportPropertyChanged("CodigoColegioResidencia")
        End Set
    End Property
    Private _CodigoColegioResidencia As String

End Class
