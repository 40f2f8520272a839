' Maps one row of the ExcepcionesHorarios entity set in the BRISATRAModel conceptual model onto an
' Entity Framework EntityObject, so an ObjectContext can materialize, track and save it. Each
' scalar property keeps its value in a private backing field and wraps every write in a
' ReportPropertyChanging / SetValidValue / ReportPropertyChanged sequence, which is how the base
' class learns about edits and raises its change events. The single-valued link to a Horarios
' entity is not held in a field at all but fetched on each access from the RelationshipManager
' under the FK_ExcepcionesHorarios_Horarios association. The factory sets only the key, leaving
' every other member at its default until the caller or the context fills it in.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The EDM attribute binds this class to the model type by namespace and name, and DataContract
''' with IsReference True makes the data-contract serializer write shared objects once and refer
''' back to them, so a graph that loops through the Horarios link can be serialized. Serializable
''' also allows binary serialization.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="ExcepcionesHorarios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class ExcepcionesHorarios
    Inherits EntityObject

    ''' <summary>
    ''' Builds a detached instance with only the key set. For example, CreateExcepcionesHorarios(5)
    ''' returns an entity whose idExcepcionHorario is 5 and whose other scalars are all Nothing,
    ''' with no related Horarios; the caller must add it to a context before it is saved.
    ''' </summary>
    Public Shared Function CreateExcepcionesHorarios(idExcepcionHorario As Integer) As ExcepcionesHorarios
        Dim excepcion As New ExcepcionesHorarios()
        ' The key is assigned through the property, not the field, so the normal change-reporting
        ' path runs, although a new instance has no change tracker yet.
        excepcion.idExcepcionHorario = idExcepcionHorario
        Return excepcion
    End Function

    ''' <summary>
    ''' The only property marked as entity key and the only one declared non-nullable, which is why
    ''' it is a plain Integer rather than Nullable(Of Integer).
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idExcepcionHorario() As Integer
        Get
            Return _idExcepcionHorario
        End Get
        Set(value As Integer)
            ' Unlike every other setter here, this one reports a change only when the value really
            ' differs. Because a new instance starts at 0, CreateExcepcionesHorarios(0) skips the
            ' reporting calls entirely, while CreateExcepcionesHorarios(5) goes through them once.
            If _idExcepcionHorario <> value Then
                ' Changing must be reported before the field is written so the tracker can record
                ' the original value; reversing the two report calls, or dropping the first,
                ' breaks that protocol.
                ReportPropertyChanging("idExcepcionHorario")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged; the
                ' string argument is the member name and must match the property name exactly.
                _idExcepcionHorario = StructuralObject.SetValidValue(value, "idExcepcionHorario")
                ' Raises the after-change notification, which property-change listeners such as
                ' data bindings observe.
                ReportPropertyChanged("idExcepcionHorario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it defaults to 0 until assigned.
    ''' </summary>
    Private _idExcepcionHorario As Integer

    ''' <summary>
    ''' Nullable foreign-key-like scalar; setting it only records a scalar change, while the link to
    ''' the Horarios entity itself is read and written through the RelationshipManager further
    ''' below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property idHorario() As Nullable(Of Integer)
        Get
            Return _idHorario
        End Get
        Set(value As Nullable(Of Integer))
            ' This and each later setter report a change unconditionally, so assigning the value a
            ' property already holds still raises the changing and changed notifications.
            ReportPropertyChanging("idHorario")
            _idHorario = StructuralObject.SetValidValue(value, "idHorario")
            ReportPropertyChanged("idHorario")
        End Set
    End Property
    Private _idHorario As Nullable(Of Integer)

    ''' <summary>
    ''' Nullable date; no setter here checks that FechaFin does not fall before FechaInicio, so any
    ''' ordering between them is up to the code that assigns them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FechaInicio() As Nullable(Of Date)
        Get
            Return _FechaInicio
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Nullable(Of Date)

    ''' <summary>
    ''' Paired with FechaInicio; Nothing is accepted and stored as is.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FechaFin() As Nullable(Of Date)
        Get
            Return _FechaFin
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Nullable(Of Date)

    ''' <summary>
    ''' The only String scalar, so it is also the only one whose null handling depends on the
    ''' Boolean passed to SetValidValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' Passing True to SetValidValue permits Nothing; with False a null string would be
            ' rejected with an exception instead of being stored.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    ''' <summary>
    ''' Nullable Double with no range check; negative, zero or very large factors are stored exactly
    ''' as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tramo1Factor() As Nullable(Of Double)
        Get
            Return _Tramo1Factor
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Tramo1Factor")
            _Tramo1Factor = StructuralObject.SetValidValue(value, "Tramo1Factor")
            ReportPropertyChanged("Tramo1Factor")
        End Set
    End Property
    Private _Tramo1Factor As Nullable(Of Double)

    ''' <summary>
    ''' Same shape as Tramo1Factor; the two factors are independent and neither setter reads the
    ''' other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tramo2Factor() As Nullable(Of Double)
        Get
            Return _Tramo2Factor
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Tramo2Factor")
            _Tramo2Factor = StructuralObject.SetValidValue(value, "Tramo2Factor")
            ReportPropertyChanged("Tramo2Factor")
        End Set
    End Property
    Private _Tramo2Factor As Nullable(Of Double)

    ''' <summary>
    ''' Each weekday flag is a three-state Nullable(Of Boolean): True, False, or Nothing when no
    ''' value was set, so code reading it must handle Nothing separately from False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaLunes() As Nullable(Of Boolean)
        Get
            Return _MañanaLunes
        End Get
        Set(value As Nullable(Of Boolean))
            ' The reported name contains the ñ character and must be spelled exactly as the
            ' property for the change tracker to locate the member.
            ReportPropertyChanging("MañanaLunes")
            _MañanaLunes = StructuralObject.SetValidValue(value, "MañanaLunes")
            ReportPropertyChanged("MañanaLunes")
        End Set
    End Property
    Private _MañanaLunes As Nullable(Of Boolean)

    ''' <summary>
    ''' One flag per weekday from Lunes through Domingo makes seven Mañana properties, each with its
    ''' own backing field and no link between them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaMartes() As Nullable(Of Boolean)
        Get
            Return _MañanaMartes
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("MañanaMartes")
            _MañanaMartes = StructuralObject.SetValidValue(value, "MañanaMartes")
            ReportPropertyChanged("MañanaMartes")
        End Set
    End Property
    Private _MañanaMartes As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaMiercoles() As Nullable(Of Boolean)
        Get
            Return _MañanaMiercoles
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("MañanaMiercoles")
            _MañanaMiercoles = StructuralObject.SetValidValue(value, "MañanaMiercoles")
            ReportPropertyChanged("MañanaMiercoles")
        End Set
    End Property
    Private _MañanaMiercoles As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaJueves() As Nullable(Of Boolean)
        Get
            Return _MañanaJueves
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("MañanaJueves")
            _MañanaJueves = StructuralObject.SetValidValue(value, "MañanaJueves")
            ReportPropertyChanged("MañanaJueves")
        End Set
    End Property
    Private _MañanaJueves As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaViernes() As Nullable(Of Boolean)
        Get
            Return _MañanaViernes
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("MañanaViernes")
            _MañanaViernes = StructuralObject.SetValidValue(value, "MañanaViernes")
            ReportPropertyChanged("MañanaViernes")
        End Set
    End Property
    Private _MañanaViernes As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaSabado() As Nullable(Of Boolean)
        Get
            Return _MañanaSabado
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("MañanaSabado")
            _MañanaSabado = StructuralObject.SetValidValue(value, "MañanaSabado")
            ReportPropertyChanged("MañanaSabado")
        End Set
    End Property
    Private _MañanaSabado As Nullable(Of Boolean)

    ''' <summary>
    ''' Last of the seven Mañana flags; nothing here requires that any flag be True.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MañanaDomingo() As Nullable(Of Boolean)
        Get
            Return _MañanaDomingo
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("MañanaDomingo")
            _MañanaDomingo = StructuralObject.SetValidValue(value, "MañanaDomingo")
            ReportPropertyChanged("MañanaDomingo")
        End Set
    End Property
    Private _MañanaDomingo As Nullable(Of Boolean)

    ''' <summary>
    ''' Second set of seven weekday flags, under the Tarde prefix, built the same way as the Mañana
    ''' set and equally independent of it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeLunes() As Nullable(Of Boolean)
        Get
            Return _TardeLunes
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeLunes")
            _TardeLunes = StructuralObject.SetValidValue(value, "TardeLunes")
            ReportPropertyChanged("TardeLunes")
        End Set
    End Property
    Private _TardeLunes As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeMartes() As Nullable(Of Boolean)
        Get
            Return _TardeMartes
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeMartes")
            _TardeMartes = StructuralObject.SetValidValue(value, "TardeMartes")
            ReportPropertyChanged("TardeMartes")
        End Set
    End Property
    Private _TardeMartes As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeMiercoles() As Nullable(Of Boolean)
        Get
            Return _TardeMiercoles
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeMiercoles")
            _TardeMiercoles = StructuralObject.SetValidValue(value, "TardeMiercoles")
            ReportPropertyChanged("TardeMiercoles")
        End Set
    End Property
    Private _TardeMiercoles As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeJueves() As Nullable(Of Boolean)
        Get
            Return _TardeJueves
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeJueves")
            _TardeJueves = StructuralObject.SetValidValue(value, "TardeJueves")
            ReportPropertyChanged("TardeJueves")
        End Set
    End Property
    Private _TardeJueves As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeViernes() As Nullable(Of Boolean)
        Get
            Return _TardeViernes
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeViernes")
            _TardeViernes = StructuralObject.SetValidValue(value, "TardeViernes")
            ReportPropertyChanged("TardeViernes")
        End Set
    End Property
    Private _TardeViernes As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeSabado() As Nullable(Of Boolean)
        Get
            Return _TardeSabado
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeSabado")
            _TardeSabado = StructuralObject.SetValidValue(value, "TardeSabado")
            ReportPropertyChanged("TardeSabado")
        End Set
    End Property
    Private _TardeSabado As Nullable(Of Boolean)

    ''' <summary>
    ''' Last Tarde flag; setting it leaves the matching MañanaDomingo untouched.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TardeDomingo() As Nullable(Of Boolean)
        Get
            Return _TardeDomingo
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TardeDomingo")
            _TardeDomingo = StructuralObject.SetValidValue(value, "TardeDomingo")
            ReportPropertyChanged("TardeDomingo")
        End Set
    End Property
    Private _TardeDomingo As Nullable(Of Boolean)

    ''' <summary>
    ''' Start of a block of twelve nullable Doubles grouped as Posible, Habitual and Obligado pairs
    ''' of Inicio and Fin, one block for Mañana and one for Tarde; the unit of these numbers is not
    ''' set anywhere in this class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PosibleInicioMañana() As Nullable(Of Double)
        Get
            Return _PosibleInicioMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PosibleInicioMañana")
            _PosibleInicioMañana = StructuralObject.SetValidValue(value, "PosibleInicioMañana")
            ReportPropertyChanged("PosibleInicioMañana")
        End Set
    End Property
    Private _PosibleInicioMañana As Nullable(Of Double)

    ''' <summary>
    ''' Ends the Posible pair for Mañana; as with the dates, no setter compares an Inicio against
    ''' its Fin.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PosibleFinMañana() As Nullable(Of Double)
        Get
            Return _PosibleFinMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PosibleFinMañana")
            _PosibleFinMañana = StructuralObject.SetValidValue(value, "PosibleFinMañana")
            ReportPropertyChanged("PosibleFinMañana")
        End Set
    End Property
    Private _PosibleFinMañana As Nullable(Of Double)

    ''' <summary>
    ''' Habitual pair for Mañana, stored independently of the Posible and Obligado pairs; no nesting
    ''' between the three ranges is enforced.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property HabitualInicioMañana() As Nullable(Of Double)
        Get
            Return _HabitualInicioMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HabitualInicioMañana")
            _HabitualInicioMañana = StructuralObject.SetValidValue(value, "HabitualInicioMañana")
            ReportPropertyChanged("HabitualInicioMañana")
        End Set
    End Property
    Private _HabitualInicioMañana As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property HabitualFinMañana() As Nullable(Of Double)
        Get
            Return _HabitualFinMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HabitualFinMañana")
            _HabitualFinMañana = StructuralObject.SetValidValue(value, "HabitualFinMañana")
            ReportPropertyChanged("HabitualFinMañana")
        End Set
    End Property
    Private _HabitualFinMañana As Nullable(Of Double)

    ''' <summary>
    ''' Obligado pair for Mañana; Nothing is a valid state for either end.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property ObligadoInicioMañana() As Nullable(Of Double)
        Get
            Return _ObligadoInicioMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ObligadoInicioMañana")
            _ObligadoInicioMañana = StructuralObject.SetValidValue(value, "ObligadoInicioMañana")
            ReportPropertyChanged("ObligadoInicioMañana")
        End Set
    End Property
    Private _ObligadoInicioMañana As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property ObligadoFinMañana() As Nullable(Of Double)
        Get
            Return _ObligadoFinMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ObligadoFinMañana")
            _ObligadoFinMañana = StructuralObject.SetValidValue(value, "ObligadoFinMañana")
            ReportPropertyChanged("ObligadoFinMañana")
        End Set
    End Property
    Private _ObligadoFinMañana As Nullable(Of Double)

    ''' <summary>
    ''' Tarde counterpart of the Posible pair; it is stored separately from the Mañana values and
    ''' nothing ties the two halves together.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PosibleInicioTarde() As Nullable(Of Double)
        Get
            Return _PosibleInicioTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PosibleInicioTarde")
            _PosibleInicioTarde = StructuralObject.SetValidValue(value, "PosibleInicioTarde")
            ReportPropertyChanged("PosibleInicioTarde")
        End Set
    End Property
    Private _PosibleInicioTarde As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PosibleFinTarde() As Nullable(Of Double)
        Get
            Return _PosibleFinTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PosibleFinTarde")
            _PosibleFinTarde = StructuralObject.SetValidValue(value, "PosibleFinTarde")
            ReportPropertyChanged("PosibleFinTarde")
        End Set
    End Property
    Private _PosibleFinTarde As Nullable(Of Double)

    ''' <summary>
    ''' Habitual pair for Tarde, same rules as the Mañana pair.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property HabitualInicioTarde() As Nullable(Of Double)
        Get
            Return _HabitualInicioTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HabitualInicioTarde")
            _HabitualInicioTarde = StructuralObject.SetValidValue(value, "HabitualInicioTarde")
            ReportPropertyChanged("HabitualInicioTarde")
        End Set
    End Property
    Private _HabitualInicioTarde As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property HabitualFinTarde() As Nullable(Of Double)
        Get
            Return _HabitualFinTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HabitualFinTarde")
            _HabitualFinTarde = StructuralObject.SetValidValue(value, "HabitualFinTarde")
            ReportPropertyChanged("HabitualFinTarde")
        End Set
    End Property
    Private _HabitualFinTarde As Nullable(Of Double)

    ''' <summary>
    ''' Obligado pair for Tarde, the last of the twelve range values.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property ObligadoInicioTarde() As Nullable(Of Double)
        Get
            Return _ObligadoInicioTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ObligadoInicioTarde")
            _ObligadoInicioTarde = StructuralObject.SetValidValue(value, "ObligadoInicioTarde")
            ReportPropertyChanged("ObligadoInicioTarde")
        End Set
    End Property
    Private _ObligadoInicioTarde As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property ObligadoFinTarde() As Nullable(Of Double)
        Get
            Return _ObligadoFinTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ObligadoFinTarde")
            _ObligadoFinTarde = StructuralObject.SetValidValue(value, "ObligadoFinTarde")
            ReportPropertyChanged("ObligadoFinTarde")
        End Set
    End Property
    Private _ObligadoFinTarde As Nullable(Of Double)

    ''' <summary>
    ''' Tramo1Inicio and Tramo1Fin bound the first Tramo, which also has Tramo1Factor above; the
    ''' three are separate columns and no setter keeps them consistent.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tramo1Inicio() As Nullable(Of Double)
        Get
            Return _Tramo1Inicio
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Tramo1Inicio")
            _Tramo1Inicio = StructuralObject.SetValidValue(value, "Tramo1Inicio")
            ReportPropertyChanged("Tramo1Inicio")
        End Set
    End Property
    Private _Tramo1Inicio As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tramo1Fin() As Nullable(Of Double)
        Get
            Return _Tramo1Fin
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Tramo1Fin")
            _Tramo1Fin = StructuralObject.SetValidValue(value, "Tramo1Fin")
            ReportPropertyChanged("Tramo1Fin")
        End Set
    End Property
    Private _Tramo1Fin As Nullable(Of Double)

    ''' <summary>
    ''' Second Tramo range, paired with Tramo2Factor; it may overlap the first since nothing
    ''' compares them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tramo2Inicio() As Nullable(Of Double)
        Get
            Return _Tramo2Inicio
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Tramo2Inicio")
            _Tramo2Inicio = StructuralObject.SetValidValue(value, "Tramo2Inicio")
            ReportPropertyChanged("Tramo2Inicio")
        End Set
    End Property
    Private _Tramo2Inicio As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Tramo2Fin() As Nullable(Of Double)
        Get
            Return _Tramo2Fin
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Tramo2Fin")
            _Tramo2Fin = StructuralObject.SetValidValue(value, "Tramo2Fin")
            ReportPropertyChanged("Tramo2Fin")
        End Set
    End Property
    Private _Tramo2Fin As Nullable(Of Double)

    ''' <summary>
    ''' Stored hour totals are not recomputed from the Inicio and Fin values when those change, so
    ''' any relation between them depends entirely on the code that sets both.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property HorasTrabajoMañana() As Nullable(Of Double)
        Get
            Return _HorasTrabajoMañana
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasTrabajoMañana")
            _HorasTrabajoMañana = StructuralObject.SetValidValue(value, "HorasTrabajoMañana")
            ReportPropertyChanged("HorasTrabajoMañana")
        End Set
    End Property
    Private _HorasTrabajoMañana As Nullable(Of Double)

    ''' <summary>
    ''' Tarde counterpart of HorasTrabajoMañana, with the same absence of derivation.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property HorasTrabajoTarde() As Nullable(Of Double)
        Get
            Return _HorasTrabajoTarde
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("HorasTrabajoTarde")
            _HorasTrabajoTarde = StructuralObject.SetValidValue(value, "HorasTrabajoTarde")
            ReportPropertyChanged("HorasTrabajoTarde")
        End Set
    End Property
    Private _HorasTrabajoTarde As Nullable(Of Double)

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following the link into the
    ''' related entity, while DataMember still includes it in data-contract serialization, where
    ''' IsReference on the class handles cycles.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ExcepcionesHorarios_Horarios", "Horarios")>
    Public Property Horarios() As Horarios
        Get
            ' Each read asks the RelationshipManager for the reference under the association name
            ' and role; Value is the related Horarios currently attached to that reference, or
            ' Nothing when none is.
            Return CType(CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Horarios)("BRISATRAModel.FK_ExcepcionesHorarios_Horarios", "Horarios").Value, Horarios)
        End Get
        Set(value As Horarios)
            ' Assigning Value changes the relationship rather than any scalar on this class;
            ' passing Nothing clears the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Horarios)("BRISATRAModel.FK_ExcepcionesHorarios_Horarios", "Horarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference object itself, which gives access to loading and to the related key;
    ''' Browsable False hides it from designer property grids, and DataMember lets the serializer
    ''' round-trip it.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property HorariosReference() As EntityReference(Of Horarios)
        Get
            ' Returns the same reference object the Horarios property works through, so changes
            ' made through either are seen by both.
            Return CType(CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Horarios)("BRISATRAModel.FK_ExcepcionesHorarios_Horarios", "Horarios"), EntityReference(Of Horarios))
        End Get
        Set(value As EntityReference(Of Horarios))
            ' A null assignment is ignored, so serializers that pass Nothing cannot wipe out the
            ' relationship manager's existing reference.
            If value IsNot Nothing Then
                ' Installs the given reference, typically a deserialized one, as this entity's end
                ' of the association, so that after deserialization the Horarios link resolves
                ' through it.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Horarios)("BRISATRAModel.FK_ExcepcionesHorarios_Horarios", "Horarios", value)
            End If
        End Set
    End Property

End Class
