' Defines two Entity Framework entity classes over the BRISATRAModel conceptual model: a
' department with its appointment settings and many related collections, and a download record
' that ties a user to a document. Both classes derive from EntityObject, so every scalar setter
' follows one sequence: report the change to the change tracker, validate through
' StructuralObject.SetValidValue, then report that the change is complete. That sequence lets an
' ObjectContext detect modified columns. Navigation properties keep no fields of their own and
' resolve through the entity's RelationshipManager by relationship name and role string. Instances
' are built with the shared Create factories, which fill the non-nullable columns, and are
' serialized through the members marked DataMember.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The attribute binds this class to the Departamentos entity type of the BRISATRAModel namespace.
''' DataContract with IsReference:=True makes the serializer preserve object identity, so graphs in
''' which related entities point back to a department are written once per object instead of
''' looping.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Departamentos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class Departamentos
    Inherits EntityObject
    ''' <summary>
    ''' Assigns each column the model marks non-nullable in one call, leaving email,
    ''' idDepartamentoPadre and the two appointment hours as Nothing. Nombre and Codigo pass through
    ''' setters that reject Nothing with a ConstraintException, so a Nothing argument for either
    ''' fails inside this factory. Each assignment runs the normal setter on an object that no
    ''' context is tracking yet.
    ''' </summary>
    Public Shared Function CreateDepartamentos(ByVal idDepartamento As Integer, ByVal nombre As String, ByVal codigo As String, ByVal numeroCitasMax As Integer, ByVal inicio As Long, ByVal fin As Long, ByVal visibleEnSedeElectronica As Boolean, ByVal visibleEnCitas As Boolean, ByVal visibleEnConsultasLlamadas As Boolean, ByVal citasEnLunes As Boolean, ByVal citasEnMartes As Boolean, ByVal citasEnMiercoles As Boolean, ByVal citasEnJueves As Boolean, ByVal citasEnViernes As Boolean, ByVal minutosEntreCitas As Integer, ByVal visibleEnContactos As Boolean) As Departamentos
        Dim nuevoDepartamento As New Departamentos()
        ' A new instance already holds 0 here, so passing 0 hits the equality guard in the setter
        ' and raises no notifications, while any other value sets the key.
        nuevoDepartamento.idDepartamento = idDepartamento
        nuevoDepartamento.Nombre = nombre
        nuevoDepartamento.Codigo = codigo
        nuevoDepartamento.NumeroCitasMax = numeroCitasMax
        nuevoDepartamento.Inicio = inicio
        nuevoDepartamento.Fin = fin
        nuevoDepartamento.VisibleEnSedeElectronica = visibleEnSedeElectronica
        nuevoDepartamento.VisibleEnCitas = visibleEnCitas
        nuevoDepartamento.VisibleEnConsultasLlamadas = visibleEnConsultasLlamadas
        nuevoDepartamento.CitasEnLunes = citasEnLunes
        nuevoDepartamento.CitasEnMartes = citasEnMartes
        nuevoDepartamento.CitasEnMiercoles = citasEnMiercoles
        nuevoDepartamento.CitasEnJueves = citasEnJueves
        nuevoDepartamento.CitasEnViernes = citasEnViernes
        nuevoDepartamento.MinutosEntreCitas = minutosEntreCitas
        nuevoDepartamento.VisibleEnContactos = visibleEnContactos
        Return nuevoDepartamento
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this column the entity key, which the context uses to identify
    ''' the object in its identity map.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDepartamento() As Integer
        Get
            Return _idDepartamento
        End Get

        Set(ByVal value As Integer)
            ' The guard turns a reassignment of the current value into a no-op with no change
            ' events. The Entity Framework refuses to change a key property on an attached entity,
            ' so this check lets code such as idDepartamento_Nulable write the same key back
            ' without hitting that error. A different value still goes through
            ' ReportPropertyChanging.
            If (_idDepartamento <> value) Then
                ReportPropertyChanging("idDepartamento")
                _idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
                ReportPropertyChanged("idDepartamento")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Backing field read by the getter; writing it directly bypasses ReportPropertyChanging and
    ''' ReportPropertyChanged, so the context would not see the new value.
    ''' </summary>
    Private _idDepartamento As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get

        Set(ByVal value As String)
            ' Unlike the key, non-key setters report a change even when the new value equals the
            ' old one, so assigning the same name still raises PropertyChanging and
            ' PropertyChanged and lets the tracker mark the column as modified.
            ReportPropertyChanging("Nombre")
            ' The False argument declares the value non-nullable, so Nothing raises a
            ' ConstraintException before the field changes. ReportPropertyChanging has already run
            ' by then, so listeners get a changing notification with no matching changed one.
            _Nombre = StructuralObject.SetValidValue(value, False, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    Private _Nombre As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get

        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            ' Follows the same rule as Nombre: Nothing is rejected, while any non-null string,
            ' including an empty one, is stored as given.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    Private _Codigo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroCitasMax() As Integer
        Get
            Return _NumeroCitasMax
        End Get

        Set(ByVal value As Integer)
            ' No range check applies, so zero or negative maximums are stored unchanged and any
            ' limit must be enforced by the code that reads this value.
            ReportPropertyChanging("NumeroCitasMax")
            _NumeroCitasMax = StructuralObject.SetValidValue(value, "NumeroCitasMax")
            ReportPropertyChanged("NumeroCitasMax")
        End Set
    End Property

    Private _NumeroCitasMax As Integer

    ''' <summary>
    ''' Inicio and Fin are 64-bit values checked only by their type. Neither setter compares them
    ''' with the other, so a Fin below Inicio is accepted.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Inicio() As Long
        Get
            Return _Inicio
        End Get

        Set(ByVal value As Long)
            ReportPropertyChanging("Inicio")
            _Inicio = StructuralObject.SetValidValue(value, "Inicio")
            ReportPropertyChanged("Inicio")
        End Set
    End Property

    Private _Inicio As Long

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fin() As Long
        Get
            Return _Fin
        End Get

        Set(ByVal value As Long)
            ReportPropertyChanging("Fin")
            ' Stored without reference to Inicio; see the note on Inicio.
            _Fin = StructuralObject.SetValidValue(value, "Fin")
            ReportPropertyChanged("Fin")
        End Set
    End Property

    Private _Fin As Long

    ''' <summary>
    ''' IsNullable:=True in the model matches the True passed to SetValidValue below, so email may
    ''' be cleared to Nothing. The factory never sets it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email() As String
        Get
            Return _email
        End Get

        Set(ByVal value As String)
            ReportPropertyChanging("email")
            _email = StructuralObject.SetValidValue(value, True, "email")
            ReportPropertyChanged("email")
        End Set
    End Property

    Private _email As String

    ''' <summary>
    ''' Nullable integer; Nothing and any Integer are stored as given, with no check that the number
    ''' refers to an existing department.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDepartamentoPadre() As Nullable(Of Integer)
        Get
            Return _idDepartamentoPadre
        End Get

        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idDepartamentoPadre")
            _idDepartamentoPadre = StructuralObject.SetValidValue(value, "idDepartamentoPadre")
            ReportPropertyChanged("idDepartamentoPadre")
        End Set
    End Property

    Private _idDepartamentoPadre As Nullable(Of Integer)

    ''' <summary>
    ''' Non-nullable flag that defaults to False on a new instance until the factory overwrites it
    ''' with its argument.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property VisibleEnSedeElectronica() As Boolean
        Get
            Return _VisibleEnSedeElectronica
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("VisibleEnSedeElectronica")
            _VisibleEnSedeElectronica = StructuralObject.SetValidValue(value, "VisibleEnSedeElectronica")
            ReportPropertyChanged("VisibleEnSedeElectronica")
        End Set
    End Property

    Private _VisibleEnSedeElectronica As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property VisibleEnCitas() As Boolean
        Get
            Return _VisibleEnCitas
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("VisibleEnCitas")
            _VisibleEnCitas = StructuralObject.SetValidValue(value, "VisibleEnCitas")
            ReportPropertyChanged("VisibleEnCitas")
        End Set
    End Property

    Private _VisibleEnCitas As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property VisibleEnConsultasLlamadas() As Boolean
        Get
            Return _VisibleEnConsultasLlamadas
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("VisibleEnConsultasLlamadas")
            _VisibleEnConsultasLlamadas = StructuralObject.SetValidValue(value, "VisibleEnConsultasLlamadas")
            ReportPropertyChanged("VisibleEnConsultasLlamadas")
        End Set
    End Property

    Private _VisibleEnConsultasLlamadas As Boolean

    ''' <summary>
    ''' Both appointment hours are nullable and are set independently. No setter relates one to
    ''' the other, so an end before the start, or only one of the two, is accepted here.
    ''' </summary>
    ' Not mapped: the SQLite stand-in of the database has no time type (README).
    <DataMemberAttribute()>
    Public Property HoraInicioCitas() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicioCitas
        End Get

        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraInicioCitas")
            _HoraInicioCitas = StructuralObject.SetValidValue(value, "HoraInicioCitas")
            ReportPropertyChanged("HoraInicioCitas")
        End Set
    End Property

    ''' <summary>
    ''' Backing field for the start hour; as a Nullable it holds Nothing until a value is assigned,
    ''' and the factory does not assign it.
    ''' </summary>
    Private _HoraInicioCitas As Nullable(Of TimeSpan)

    ' Not mapped: the SQLite stand-in of the database has no time type (README).
    <DataMemberAttribute()>
    Public Property HoraFinCitas() As Nullable(Of TimeSpan)
        Get
            Return _HoraFinCitas
        End Get

        Set(ByVal value As Nullable(Of TimeSpan))
            ReportPropertyChanging("HoraFinCitas")
            _HoraFinCitas = StructuralObject.SetValidValue(value, "HoraFinCitas")
            ReportPropertyChanged("HoraFinCitas")
        End Set
    End Property

    ''' <summary>
    ''' Backing field for the end hour; it also starts as Nothing and is set independently of
    ''' _HoraInicioCitas.
    ''' </summary>
    Private _HoraFinCitas As Nullable(Of TimeSpan)

    ''' <summary>
    ''' One flag per weekday from Monday to Friday; this class has no such flag for Saturday or
    ''' Sunday. Each flag is non-nullable and is assigned by the factory.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CitasEnLunes() As Boolean
        Get
            Return _CitasEnLunes
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("CitasEnLunes")
            _CitasEnLunes = StructuralObject.SetValidValue(value, "CitasEnLunes")
            ReportPropertyChanged("CitasEnLunes")
        End Set
    End Property

    Private _CitasEnLunes As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CitasEnMartes() As Boolean
        Get
            Return _CitasEnMartes
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("CitasEnMartes")
            _CitasEnMartes = StructuralObject.SetValidValue(value, "CitasEnMartes")
            ReportPropertyChanged("CitasEnMartes")
        End Set
    End Property

    Private _CitasEnMartes As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CitasEnMiercoles() As Boolean
        Get
            Return _CitasEnMiercoles
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("CitasEnMiercoles")
            _CitasEnMiercoles = StructuralObject.SetValidValue(value, "CitasEnMiercoles")
            ReportPropertyChanged("CitasEnMiercoles")
        End Set
    End Property

    Private _CitasEnMiercoles As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CitasEnJueves() As Boolean
        Get
            Return _CitasEnJueves
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("CitasEnJueves")
            _CitasEnJueves = StructuralObject.SetValidValue(value, "CitasEnJueves")
            ReportPropertyChanged("CitasEnJueves")
        End Set
    End Property

    Private _CitasEnJueves As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CitasEnViernes() As Boolean
        Get
            Return _CitasEnViernes
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("CitasEnViernes")
            _CitasEnViernes = StructuralObject.SetValidValue(value, "CitasEnViernes")
            ReportPropertyChanged("CitasEnViernes")
        End Set
    End Property

    Private _CitasEnViernes As Boolean

    ''' <summary>
    ''' Integer stored without a range check, so zero or negative gaps are accepted by this setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property MinutosEntreCitas() As Integer
        Get
            Return _MinutosEntreCitas
        End Get

        Set(ByVal value As Integer)
            ReportPropertyChanging("MinutosEntreCitas")
            _MinutosEntreCitas = StructuralObject.SetValidValue(value, "MinutosEntreCitas")
            ReportPropertyChanged("MinutosEntreCitas")
        End Set
    End Property

    Private _MinutosEntreCitas As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property VisibleEnContactos() As Boolean
        Get
            Return _VisibleEnContactos
        End Get

        Set(ByVal value As Boolean)
            ReportPropertyChanging("VisibleEnContactos")
            _VisibleEnContactos = StructuralObject.SetValidValue(value, "VisibleEnContactos")
            ReportPropertyChanged("VisibleEnContactos")
        End Set
    End Property

    Private _VisibleEnContactos As Boolean

    ''' <summary>
    ''' Collection end of FK_citasprevias_Departamentos. The getter keeps no cached field: each call
    ''' asks the RelationshipManager for the collection bound to this relationship and role, so the
    ''' strings must match the model's association exactly.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_Departamentos", "citasprevias")>
    Public Property citasprevias() As EntityCollection(Of citasprevias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of citasprevias)("BRISATRAModel.FK_citasprevias_Departamentos", "citasprevias")
        End Get

        Set(ByVal value As EntityCollection(Of citasprevias))
            ' Nothing is ignored, so assigning Nothing neither clears nor detaches the collection.
            ' A non-null collection goes to InitializeRelatedCollection, which is what lets the
            ' data contract serializer restore this DataMember when it rebuilds the object.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of citasprevias)("BRISATRAModel.FK_citasprevias_Departamentos", "citasprevias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as citasprevias, over the association FK_Consultas_Departamentos with role
    ''' Consultas.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Consultas_Departamentos", "Consultas")>
    Public Property Consultas() As EntityCollection(Of Consultas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Consultas)("BRISATRAModel.FK_Consultas_Departamentos", "Consultas")
        End Get

        Set(ByVal value As EntityCollection(Of Consultas))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Consultas)("BRISATRAModel.FK_Consultas_Departamentos", "Consultas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern over FK_consultasweb_Departamentos; assigning Nothing is likewise ignored.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Departamentos", "consultasweb")>
    Public Property consultasweb() As EntityCollection(Of consultasweb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Departamentos", "consultasweb")
        End Get

        Set(ByVal value As EntityCollection(Of consultasweb))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Departamentos", "consultasweb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Departamentos1 and Departamentos2 are the two ends of the single self-relationship
    ''' FK_Departamentos_Departamentos. This collection uses the role Departamentos1 on the many
    ''' end, while Departamentos2 uses the role Departamentos on the single end, so both properties
    ''' must keep the same relationship name.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Departamentos_Departamentos", "Departamentos1")>
    Public Property Departamentos1() As EntityCollection(Of Departamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Departamentos)("BRISATRAModel.FK_Departamentos_Departamentos", "Departamentos1")
        End Get

        Set(ByVal value As EntityCollection(Of Departamentos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Departamentos)("BRISATRAModel.FK_Departamentos_Departamentos", "Departamentos1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from the role string "Departamentos" used in its calls, so the
    ''' string, not the property name, decides which end of the self-relationship is read.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Departamentos_Departamentos", "Departamentos")>
    Public Property Departamentos2() As Departamentos
        Get
            ' Returns the Value of the reference, which is Nothing both when no department is
            ' related and when the related one has not been loaded; the getter does not tell the
            ' two apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)(
                    "BRISATRAModel.FK_Departamentos_Departamentos",
                    "Departamentos").Value
        End Get

        Set(ByVal value As Departamentos)
            ' Unlike the collection setters, assigning Nothing here does reach the
            ' RelationshipManager and removes the current link, and assigning a department
            ' replaces the previous one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)(
                "BRISATRAModel.FK_Departamentos_Departamentos", "Departamentos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can call Load or check IsLoaded before
    ''' reading Departamentos2. BrowsableAttribute(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property Departamentos2Reference() As EntityReference(Of Departamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)(
                    "BRISATRAModel.FK_Departamentos_Departamentos",
                    "Departamentos")
        End Get

        Set(ByVal value As EntityReference(Of Departamentos))
            ' As with the collections, Nothing is ignored and only a non-null reference is passed
            ' on, which lets deserialization restore the reference object.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)(
                    "BRISATRAModel.FK_Departamentos_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection over FK_destinatarioscomunicacioninterna_Departamentos; the getter and setter
    ''' follow the same null-ignoring pattern as citasprevias.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatarioscomunicacioninterna_Departamentos",
                                                "destinatarioscomunicacioninterna")>
    Public Property destinatarioscomunicacioninterna() As EntityCollection(Of destinatarioscomunicacioninterna)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of destinatarioscomunicacioninterna)(
                    "BRISATRAModel.FK_destinatarioscomunicacioninterna_Departamentos", "destinatarioscomunicacioninterna")
        End Get

        Set(ByVal value As EntityCollection(Of destinatarioscomunicacioninterna))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatarioscomunicacioninterna)(
                    "BRISATRAModel.FK_destinatarioscomunicacioninterna_Departamentos", "destinatarioscomunicacioninterna",
                    value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection over FK_DestinatariosRegEnt_Departamentos, resolved on each call through the
    ''' RelationshipManager.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_Departamentos", "DestinatariosRegEnt")>
    Public Property DestinatariosRegEnt() As EntityCollection(Of DestinatariosRegEnt)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DestinatariosRegEnt)(
                    "BRISATRAModel.FK_DestinatariosRegEnt_Departamentos", "DestinatariosRegEnt")
        End Get

        Set(ByVal value As EntityCollection(Of DestinatariosRegEnt))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosRegEnt)(
                    "BRISATRAModel.FK_DestinatariosRegEnt_Departamentos", "DestinatariosRegEnt", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection over FK_DestinatariosTipoRegEnt_Departamentos; setting Nothing has no effect.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosTipoRegEnt_Departamentos", "DestinatariosTipoRegEnt")>
    Public Property DestinatariosTipoRegEnt() As EntityCollection(Of DestinatariosTipoRegEnt)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of DestinatariosTipoRegEnt)(
                    "BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos", "DestinatariosTipoRegEnt")
        End Get

        Set(ByVal value As EntityCollection(Of DestinatariosTipoRegEnt))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosTipoRegEnt)(
                    "BRISATRAModel.FK_DestinatariosTipoRegEnt_Departamentos", "DestinatariosTipoRegEnt", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection over FK_excepcioneshorariosdepartamentos_Departamentos, resolved by relationship
    ''' name and role like the other collections.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_excepcioneshorariosdepartamentos_Departamentos",
                                                "excepcioneshorariosdepartamentos")>
    Public Property excepcioneshorariosdepartamentos() As EntityCollection(Of excepcioneshorariosdepartamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of excepcioneshorariosdepartamentos)(
                    "BRISATRAModel.FK_excepcioneshorariosdepartamentos_Departamentos", "excepcioneshorariosdepartamentos")
        End Get

        Set(ByVal value As EntityCollection(Of excepcioneshorariosdepartamentos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of excepcioneshorariosdepartamentos)(
                    "BRISATRAModel.FK_excepcioneshorariosdepartamentos_Departamentos", "excepcioneshorariosdepartamentos",
                    value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name FK_HorariosDepartamento does not follow the naming pattern of the
    ''' others, so it has to be copied exactly from the model.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorariosDepartamento", "Horarios")>
    Public Property Horarios() As EntityCollection(Of Horarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Horarios)(
                    "BRISATRAModel.FK_HorariosDepartamento", "Horarios")
        End Get

        Set(ByVal value As EntityCollection(Of Horarios))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Horarios)(
                    "BRISATRAModel.FK_HorariosDepartamento", "Horarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection over FK_PersonasDepartamento_Departamento, whose name ends in the singular
    ''' Departamento, unlike most associations here.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PersonasDepartamento_Departamento", "PersonasDepartamento")>
    Public Property PersonasDepartamento() As EntityCollection(Of PersonasDepartamento)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of PersonasDepartamento)(
                    "BRISATRAModel.FK_PersonasDepartamento_Departamento", "PersonasDepartamento")
        End Get

        Set(ByVal value As EntityCollection(Of PersonasDepartamento))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of PersonasDepartamento)(
                    "BRISATRAModel.FK_PersonasDepartamento_Departamento", "PersonasDepartamento", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection over FK_RegistroSalida_Departamentos; a non-null assignment is handed to
    ''' InitializeRelatedCollection.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroSalida_Departamentos", "RegistroSalida")>
    Public Property RegistroSalida() As EntityCollection(Of RegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)(
                    "BRISATRAModel.FK_RegistroSalida_Departamentos", "RegistroSalida")
        End Get

        Set(ByVal value As EntityCollection(Of RegistroSalida))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)(
                    "BRISATRAModel.FK_RegistroSalida_Departamentos", "RegistroSalida", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Wraps the key in a Nullable for callers that work with Integer?. It has no EDM or DataMember
    ''' attribute, so the Entity Framework does not map it and the data contract serializer leaves
    ''' it out.
    ''' </summary>
    Public Property idDepartamento_Nulable() As Integer?
        Get
            ' The getter cannot yield Nothing, because an Integer always holds a value: a new
            ' department returns 0 with HasValue True, and a department with key 7 returns 7.
            Dim liRes As New Integer?(Me.idDepartamento)
            Return liRes
        End Get
        Set(ByVal Value As Integer?)
            ' Nothing leaves the key untouched. A value goes through the idDepartamento setter, so
            ' writing 7 onto key 7 raises no events, while writing 9 onto 7 changes the key.
            If Value.HasValue = True Then Me.idDepartamento = Value.Value
        End Set
    End Property
End Class

''' <summary>
''' Binds this class to the DescargasOrganismos entity type. IsReference keeps a shared Documentos
''' or usuariossaetas instance as one reference when a graph of downloads is serialized.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="DescargasOrganismos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class DescargasOrganismos
    Inherits EntityObject
    '''<summary>
    ''' Create a new DescargasOrganismos object.
    '''</summary>
    '''<param name="idDescargaOrganismo">Initial value of the idDescargaOrganismo property.</param>
    '''<param name="idUsuarioSaetas">Initial value of the idUsuarioSaetas property.</param>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    '''<param name="fechaDescarga">Initial value of the FechaDescarga property.</param>
    Public Shared Function CreateDescargasOrganismos(ByVal idDescargaOrganismo As Integer, ByVal idUsuarioSaetas As Integer,
                                                     ByVal idDocumento As Integer, ByVal fechaDescarga As Date) _
        As DescargasOrganismos
        ' The four arguments are the model's non-nullable columns. The navigation references
        ' Documentos and usuariossaetas are left unset, and no check is made here that
        ' idUsuarioSaetas and idDocumento name existing rows.
        Dim nuevaDescarga As New DescargasOrganismos()
        nuevaDescarga.idDescargaOrganismo = idDescargaOrganismo
        nuevaDescarga.idUsuarioSaetas = idUsuarioSaetas
        nuevaDescarga.idDocumento = idDocumento
        nuevaDescarga.FechaDescarga = fechaDescarga
        Return nuevaDescarga
    End Function

    ''' <summary>
    ''' Entity key of the download record; the context identifies the object by this value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDescargaOrganismo() As Integer
        Get
            Return Me._idDescargaOrganismo
        End Get
        Set(ByVal value As Integer)
            ' Same guard as idDepartamento: assigning the current value raises no events, so the
            ' key of an attached object is only reported as changing when it really differs.
            If Me._idDescargaOrganismo <> value Then
                Me.ReportPropertyChanging("idDescargaOrganismo")
                Me._idDescargaOrganismo = StructuralObject.SetValidValue(value, "idDescargaOrganismo")
                Me.ReportPropertyChanged("idDescargaOrganismo")
            End If
        End Set
    End Property

    Private _idDescargaOrganismo As Integer

    ''' <summary>
    ''' Non-key columns here, as in Departamentos, report a change on every assignment, even of an
    ''' equal value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuarioSaetas() As Integer
        Get
            Return Me._idUsuarioSaetas
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("idUsuarioSaetas")
            Me._idUsuarioSaetas = StructuralObject.SetValidValue(value, "idUsuarioSaetas")
            Me.ReportPropertyChanged("idUsuarioSaetas")
        End Set
    End Property

    Private _idUsuarioSaetas As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("idDocumento")
            Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
            Me.ReportPropertyChanged("idDocumento")
        End Set
    End Property

    Private _idDocumento As Integer

    ''' <summary>
    ''' Non-nullable Date column; a new object holds Date.MinValue until it is assigned, which the
    ''' factory does.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaDescarga() As Date
        Get
            Return Me._FechaDescarga
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("FechaDescarga")
            Me._FechaDescarga = StructuralObject.SetValidValue(value, "FechaDescarga")
            Me.ReportPropertyChanged("FechaDescarga")
        End Set
    End Property

    Private _FechaDescarga As Date

    ''' <summary>
    ''' Reference navigation over FK_DescargasOrganismos_DescargasOrganismos with target role
    ''' Documentos. The association name repeats this entity's name, yet the role string selects
    ''' documents, so both strings must stay exactly as in the model.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DescargasOrganismos_DescargasOrganismos", "Documentos")>
    Public Property Documentos() As Documentos
        Get
            ' Returns Nothing until the related document is loaded or attached;
            ' DocumentosReference exposes the loading state.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)(
                    "BRISATRAModel.FK_DescargasOrganismos_DescargasOrganismos", "Documentos").Value
        End Get
        Set(ByVal value As Documentos)
            ' Assigning Nothing removes the link. idDocumento is a separate scalar property, and
            ' this setter does not write it directly.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)(
                "BRISATRAModel.FK_DescargasOrganismos_DescargasOrganismos", "Documentos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property DocumentosReference() As EntityReference(Of Documentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Documentos)(
                    "BRISATRAModel.FK_DescargasOrganismos_DescargasOrganismos", "Documentos")
        End Get
        Set(ByVal value As EntityReference(Of Documentos))
            ' Not (value) Is Nothing is the same test as IsNot Nothing, so a Nothing reference is
            ' ignored.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Documentos)(
                    "BRISATRAModel.FK_DescargasOrganismos_DescargasOrganismos", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference navigation to the user over FK_DescargasOrganismos_usuariossaetas, built the same
    ''' way as Documentos.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DescargasOrganismos_usuariossaetas", "usuariossaetas")>
    Public Property usuariossaetas() As usuariossaetas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuariossaetas)(
                    "BRISATRAModel.FK_DescargasOrganismos_usuariossaetas", "usuariossaetas").Value
        End Get
        Set(ByVal value As usuariossaetas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuariossaetas)(
                "BRISATRAModel.FK_DescargasOrganismos_usuariossaetas", "usuariossaetas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuariossaetasReference() As EntityReference(Of usuariossaetas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuariossaetas)(
                    "BRISATRAModel.FK_DescargasOrganismos_usuariossaetas", "usuariossaetas")
        End Get
        Set(ByVal value As EntityReference(Of usuariossaetas))
            ' Only a non-null EntityReference is wired in, which is the path the serializer takes
            ' when it restores this DataMember.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuariossaetas)(
                    "BRISATRAModel.FK_DescargasOrganismos_usuariossaetas", "usuariossaetas", value)
            End If
        End Set
    End Property
End Class
