' Maps one row of the BRISATRAModel Personas entity set to an Entity Framework EntityObject,
' holding scalar columns in private fields and related entities through the RelationshipManager.
' Each mapped scalar setter wraps its write in ReportPropertyChanging and ReportPropertyChanged so
' the object context's change tracker records the edit, and SetValidValue enforces the nullability
' declared in each attribute. Navigation properties resolve related rows by relationship name, so
' what they return depends on what the context has loaded. The read-only members after the
' navigation block compute values from those related collections, and RellenaDatosTMP copies
' fields of the linked usuarios entity into unmapped TMP properties that callers read afterwards.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializable covers binary serialization. DataContract with IsReference set lets
''' DataContractSerializer write shared or cyclic references as references instead of repeating
''' them, such as a Personas reached again from one of its Asistencias. Only members carrying
''' DataMember take part in that contract, so the computed and TMP properties near the end are left
''' out.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Personas")>
<DataContractAttribute(IsReference:=True)>
Public Class Personas
    Inherits EntityObject
    ''' <summary>
    ''' A public parameterless constructor lets Entity Framework materialize rows and lets
    ''' serializers create instances. It leaves every field at its default, so DocumentoIdentidad
    ''' starts as Nothing and both Boolean flags start False until set.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "Factory Method"
    ''' <summary>
    ''' Create a new Personas object.
    ''' </summary>
    ''' <param name="idPersona">Initial value of the idPersona property.</param>
    ''' <param name="documentoIdentidad">Initial value of the DocumentoIdentidad property.</param>
    ''' <param name="receptorRegistroEntrada">Initial value of the ReceptorRegistroEntrada property.</param>
    ''' <param name="receptorHabitualRegistroEntrada">Initial value of the ReceptorHabitualRegistroEntrada property.</param>
    Public Shared Function CreatePersonas(ByVal idPersona As Integer, ByVal documentoIdentidad As String, ByVal receptorRegistroEntrada As Boolean, ByVal receptorHabitualRegistroEntrada As Boolean) As Personas
        ' The factory fills just the members the model marks non-nullable. Every other scalar
        ' stays at its default, and the returned object is not attached to any context.
        Dim persona As New Personas()
        persona.idPersona = idPersona
        ' A Nothing documentoIdentidad makes SetValidValue throw a ConstraintException here
        ' because that property is declared non-nullable, so the factory never returns a Personas
        ' without a document value.
        persona.DocumentoIdentidad = documentoIdentidad
        persona.ReceptorRegistroEntrada = receptorRegistroEntrada
        persona.ReceptorHabitualRegistroEntrada = receptorHabitualRegistroEntrada
        Return persona
    End Function
#End Region

#Region "Scalar Properties"
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idPersona() As Integer
        Get
            Return _idPersona
        End Get
        Set(ByVal value As Integer)
            ' The equality check means assigning the key its current value raises no change
            ' notification at all. Any different value goes through the full changing, set,
            ' changed sequence.
            If _idPersona <> value Then
                ' ReportPropertyChanging must run before the field changes so the tracker can
                ' capture the original value. On an entity already tracked as unchanged or
                ' modified, Entity Framework rejects changes to key properties at this point.
                ReportPropertyChanging("idPersona")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged, so any
                ' Integer, including zero or a negative number, is accepted as a key by this
                ' setter.
                _idPersona = StructuralObject.SetValidValue(value, "idPersona")
                ReportPropertyChanged("idPersona")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key. A new object holds zero here until the setter or the
    ''' factory assigns a value.
    ''' </summary>
    Private _idPersona As Integer
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(ByVal value As String)
            ' There is no equality check here, so assigning the current string again still raises
            ' both notifications.
            ReportPropertyChanging("DocumentoIdentidad")
            ' False declares the property non-nullable. Assigning Nothing throws after
            ' ReportPropertyChanging has already run, so the field keeps its old value and
            ' ReportPropertyChanged is never reached. An empty string passes, since only Nothing
            ' is rejected.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, False, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing when an object comes from the parameterless constructor, even though the
    ''' model declares the column non-nullable.
    ''' </summary>
    Private _DocumentoIdentidad As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Apellidos() As String
        Get
            Return _Apellidos
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Apellidos")
            ' True marks the column nullable, so Nothing is stored as is and clears the surname;
            ' ApellidosNombre then renders it as an empty string.
            _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property
    Private _Apellidos As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombre")
            ' Nothing is accepted here as well. ApellidosNombre places this value after the
            ' surname and the comma.
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CorreoElectronico() As String
        Get
            Return _CorreoElectronico
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CorreoElectronico")
            ' Nullable column stored without any format check, so the field holds whatever string
            ' the caller supplies, or Nothing.
            _CorreoElectronico = StructuralObject.SetValidValue(value, True, "CorreoElectronico")
            ReportPropertyChanged("CorreoElectronico")
        End Set
    End Property
    Private _CorreoElectronico As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono")
            ' Stored as free text with no format or length check in this setter.
            _Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            ReportPropertyChanged("Telefono")
        End Set
    End Property
    Private _Telefono As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaAlta() As System.Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ReportPropertyChanging("FechaAlta")
            ' For Nullable(Of Date), SetValidValue passes the value through, so Nothing clears the
            ' date and any Date, including Date.MinValue, is kept.
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As System.Nullable(Of Date)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaBaja() As System.Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            ' No rule here ties FechaBaja to FechaAlta, so a FechaBaja earlier than FechaAlta is
            ' accepted. EsTesorero reads the FechaBaja of FirmantesRegistro rows, not this one.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As System.Nullable(Of Date)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As System.Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            ' Nullable integer with no link check in the setter. It is a separate member from the
            ' usuarios navigation property below, which is what RellenaDatosTMP reads.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As System.Nullable(Of Integer)
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ReceptorRegistroEntrada() As Boolean
        Get
            Return _ReceptorRegistroEntrada
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("ReceptorRegistroEntrada")
            ' Non-nullable Boolean. Objects made with the parameterless constructor start False,
            ' while the factory requires an explicit value.
            _ReceptorRegistroEntrada = StructuralObject.SetValidValue(value, "ReceptorRegistroEntrada")
            ReportPropertyChanged("ReceptorRegistroEntrada")
        End Set
    End Property
    Private _ReceptorRegistroEntrada As Boolean
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ReceptorHabitualRegistroEntrada() As Boolean
        Get
            Return _ReceptorHabitualRegistroEntrada
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("ReceptorHabitualRegistroEntrada")
            ' Same pattern as ReceptorRegistroEntrada. Nothing in this class relates the two
            ' flags, so any combination of values is allowed.
            _ReceptorHabitualRegistroEntrada = StructuralObject.SetValidValue(value, "ReceptorHabitualRegistroEntrada")
            ReportPropertyChanged("ReceptorHabitualRegistroEntrada")
        End Set
    End Property
    Private _ReceptorHabitualRegistroEntrada As Boolean
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CorreoElectronicoDirecto() As String
        Get
            Return _CorreoElectronicoDirecto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CorreoElectronicoDirecto")
            ' Nullable like CorreoElectronico and stored independently of it, so setting one never
            ' changes the other.
            _CorreoElectronicoDirecto = StructuralObject.SetValidValue(value, True, "CorreoElectronicoDirecto")
            ReportPropertyChanged("CorreoElectronicoDirecto")
        End Set
    End Property
    Private _CorreoElectronicoDirecto As String
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property CodigoCertificado() As String
        Get
            Return _CodigoCertificado
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoCertificado")
            ' Nullable string with no validation beyond the nullability flag; Nothing clears it.
            _CodigoCertificado = StructuralObject.SetValidValue(value, True, "CodigoCertificado")
            ReportPropertyChanged("CodigoCertificado")
        End Set
    End Property
    Private _CodigoCertificado As String

#End Region

#Region "Navigation Properties"
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Asistencias_Personas", "Asistencias")> _
    Public Property Asistencias() As EntityCollection(Of Asistencias)
        Get
            ' GetRelatedCollection creates the collection on first use, so this getter never
            ' returns Nothing. The collection can still be empty when rows exist but have not been
            ' loaded. The relationship and role names must match the BRISATRAModel metadata exactly,
            ' or the call fails at run time.
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of Asistencias)("BRISATRAModel.FK_Asistencias_Personas", "Asistencias"))
        End Get
        Set(ByVal value As EntityCollection(Of Asistencias))
            ' A settable DataMember lets DataContractSerializer assign a deserialized collection
            ' through InitializeRelatedCollection. A Nothing assignment is ignored, so the
            ' existing collection is kept.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Asistencias)("BRISATRAModel.FK_Asistencias_Personas", "Asistencias", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_comunicacionesinternas_Personas", "comunicacionesinternas")> _
    Public Property comunicacionesinternas() As EntityCollection(Of comunicacionesinternas)
        Get
            ' Uses the same lookup as Asistencias. The relationship and role strings must stay in
            ' step with the EdmRelationshipNavigationPropertyAttribute above this property.
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of comunicacionesinternas)("BRISATRAModel.FK_comunicacionesinternas_Personas", "comunicacionesinternas"))
        End Get
        Set(ByVal value As EntityCollection(Of comunicacionesinternas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of comunicacionesinternas)("BRISATRAModel.FK_comunicacionesinternas_Personas", "comunicacionesinternas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Consultas_Personas", "Consultas")> _
    Public Property Consultas() As EntityCollection(Of Consultas)
        Get
            ' The returned collection is tracked by the RelationshipManager, so adding an item to
            ' it also sets up the FK_Consultas_Personas relationship for that item.
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of Consultas)("BRISATRAModel.FK_Consultas_Personas", "Consultas"))
        End Get
        Set(ByVal value As EntityCollection(Of Consultas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Consultas)("BRISATRAModel.FK_Consultas_Personas", "Consultas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Personas", "consultasweb")> _
    Public Property consultasweb() As EntityCollection(Of consultasweb)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Personas", "consultasweb"))
        End Get
        Set(ByVal value As EntityCollection(Of consultasweb))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Personas", "consultasweb", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_destinatarioscomunicacioninterna_Personas", "destinatarioscomunicacioninterna")> _
    Public Property destinatarioscomunicacioninterna() As EntityCollection(Of destinatarioscomunicacioninterna)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of destinatarioscomunicacioninterna)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Personas", "destinatarioscomunicacioninterna"))
        End Get
        Set(ByVal value As EntityCollection(Of destinatarioscomunicacioninterna))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of destinatarioscomunicacioninterna)("BRISATRAModel.FK_destinatarioscomunicacioninterna_Personas", "destinatarioscomunicacioninterna", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_Personas", "DestinatariosRegEnt")> _
    Public Property DestinatariosRegEnt() As EntityCollection(Of DestinatariosRegEnt)
        Get
            ' RegistroEntrada below projects this collection, so its result depends on which
            ' DestinatariosRegEnt rows are present here.
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of DestinatariosRegEnt)("BRISATRAModel.FK_DestinatariosRegEnt_Personas", "DestinatariosRegEnt"))
        End Get
        Set(ByVal value As EntityCollection(Of DestinatariosRegEnt))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosRegEnt)("BRISATRAModel.FK_DestinatariosRegEnt_Personas", "DestinatariosRegEnt", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosTipoRegEnt_Personas", "DestinatariosTipoRegEnt")> _
    Public Property DestinatariosTipoRegEnt() As EntityCollection(Of DestinatariosTipoRegEnt)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of DestinatariosTipoRegEnt)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Personas", "DestinatariosTipoRegEnt"))
        End Get
        Set(ByVal value As EntityCollection(Of DestinatariosTipoRegEnt))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosTipoRegEnt)("BRISATRAModel.FK_DestinatariosTipoRegEnt_Personas", "DestinatariosTipoRegEnt", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FirmantesRegistro_Personas", "FirmantesRegistro")> _
    Public Property FirmantesRegistro() As EntityCollection(Of FirmantesRegistro)
        Get
            ' EsTesorero scans this collection, so its answer covers only the FirmantesRegistro
            ' rows present in it when it runs.
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of FirmantesRegistro)("BRISATRAModel.FK_FirmantesRegistro_Personas", "FirmantesRegistro"))
        End Get
        Set(ByVal value As EntityCollection(Of FirmantesRegistro))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FirmantesRegistro)("BRISATRAModel.FK_FirmantesRegistro_Personas", "FirmantesRegistro", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorariosPersonas_Personas", "HorariosPersonas")> _
    Public Property HorariosPersonas() As EntityCollection(Of HorariosPersonas)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of HorariosPersonas)("BRISATRAModel.FK_HorariosPersonas_Personas", "HorariosPersonas"))
        End Get
        Set(ByVal value As EntityCollection(Of HorariosPersonas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of HorariosPersonas)("BRISATRAModel.FK_HorariosPersonas_Personas", "HorariosPersonas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorasMes_Personas", "HorasMes")> _
    Public Property HorasMes() As EntityCollection(Of HorasMes)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of HorasMes)("BRISATRAModel.FK_HorasMes_Personas", "HorasMes"))
        End Get
        Set(ByVal value As EntityCollection(Of HorasMes))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of HorasMes)("BRISATRAModel.FK_HorasMes_Personas", "HorasMes", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Personas_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            ' Single-valued reference. Value is Nothing when no usuarios row is related or the
            ' reference has not been loaded, which is the case that RellenaDatosTMP's Else branch
            ' handles.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_Personas_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' Assigning Nothing removes the relationship. Assigning an entity replaces the current
            ' one, since the reference holds at most one usuarios.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_Personas_usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            ' Exposes the EntityReference itself so callers can call Load or check IsLoaded before
            ' reading usuarios. Browsable False hides it from designer property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_Personas_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            ' Nothing is ignored. A non-Nothing reference is attached through
            ' InitializeRelatedReference under the same relationship and role names as the getter.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_Personas_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_PersonasDepartamento_Personas", "PersonasDepartamento")> _
    Public Property PersonasDepartamento() As EntityCollection(Of PersonasDepartamento)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of PersonasDepartamento)("BRISATRAModel.FK_PersonasDepartamento_Personas", "PersonasDepartamento"))
        End Get
        Set(ByVal value As EntityCollection(Of PersonasDepartamento))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of PersonasDepartamento)("BRISATRAModel.FK_PersonasDepartamento_Personas", "PersonasDepartamento", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_Personas", "Picadas")> _
    Public Property Picadas() As EntityCollection(Of Picadas)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_Personas", "Picadas"))
        End Get
        Set(ByVal value As EntityCollection(Of Picadas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_Personas", "Picadas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroSalida_Personas", "RegistroSalida")> _
    Public Property RegistroSalida() As EntityCollection(Of RegistroSalida)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Personas", "RegistroSalida"))
        End Get
        Set(ByVal value As EntityCollection(Of RegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Personas", "RegistroSalida", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Tarjetas_Personas", "Tarjetas")> _
    Public Property Tarjetas() As EntityCollection(Of Tarjetas)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of Tarjetas)("BRISATRAModel.FK_Tarjetas_Personas", "Tarjetas"))
        End Get
        Set(ByVal value As EntityCollection(Of Tarjetas))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Tarjetas)("BRISATRAModel.FK_Tarjetas_Personas", "Tarjetas", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposRegistroSalida_Personas", "TiposRegistroSalida")> _
    Public Property TiposRegistroSalida() As EntityCollection(Of TiposRegistroSalida)
        Get
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Personas", "TiposRegistroSalida"))
        End Get
        Set(ByVal value As EntityCollection(Of TiposRegistroSalida))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Personas", "TiposRegistroSalida", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_Personas", "Trabajos")> _
    Public Property Trabajos() As EntityCollection(Of Trabajos)
        Get
            ' Last collection in the block. Each of these properties follows the same get and set
            ' pattern and differs only in entity type and relationship name.
            Return ((CType(Me, IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_Personas", "Trabajos"))
        End Get
        Set(ByVal value As EntityCollection(Of Trabajos))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_Personas", "Trabajos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Carries no Edm or DataMember attribute, so it is computed on each read and is never stored
    ''' or sent through the data contract.
    ''' </summary>
    Public ReadOnly Property ApellidosNombre As String
        Get
            ' VB's & treats Nothing as an empty string. So Apellidos "A" and Nombre "B" give "A,
            ' B", a missing Nombre gives "A, ", and both missing give ", " rather than Nothing.
            Return Apellidos & ", " & Nombre
        End Get
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this computed list out of XML serialization, and without DataMember it is
    ''' outside the data contract too.
    ''' </summary>
    <XmlIgnore>
    Public ReadOnly Property RegistroEntrada As List(Of RegistroEntrada)
        Get
            ' With no DestinatariosRegEnt rows, the property returns Nothing instead of an empty
            ' list, so callers must test for Nothing before iterating.
            If DestinatariosRegEnt.Any Then
                ' The list has one entry per DestinatariosRegEnt row, with no de-duplication:
                ' three rows pointing at two RegistroEntrada records give a list of three, one of
                ' them repeated. Each call builds a new List, so adding to or removing from it
                ' never changes the entity's collections.
                Return DestinatariosRegEnt.Select(Function(x) x.RegistroEntrada).ToList
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Computed from FirmantesRegistro on every read, and neither mapped nor part of the data
    ''' contract.
    ''' </summary>
    Public ReadOnly Property EsTesorero As Boolean
        Get
            ' True when any row has Cargo equal to "TESORERO" and no FechaBaja; a row with
            ' FechaBaja set does not count. VB's And evaluates both sides, and = treats a Nothing
            ' Cargo as an empty string, so such rows simply fail the test. Example: rows
            ' (TESORERO, with FechaBaja) and (TESORERO, without) give True, while the first row
            ' alone gives False.
            Return FirmantesRegistro.Any(Function(x) x.Cargo = "TESORERO" And Not x.FechaBaja.HasValue)
        End Get
    End Property

    ''' <summary>
    ''' These are plain auto-properties with no Edm or DataMember attribute, so they are not
    ''' persisted or sent through the data contract. Nothing in this class fills them except
    ''' RellenaDatosTMP.
    ''' </summary>
    Public Property UsuarioTMP As String

    Public Property FechaBajaUsuarioTMP As Date?

    Public Property idGrupoTMP As Integer?

    ''' <summary>
    ''' Copies user data from the related usuarios entity into the TMP properties. It writes their
    ''' backing fields directly, so no change notification is raised. Call it once the usuarios
    ''' reference holds its entity; otherwise it takes the Else branch.
    ''' </summary>
    Public Sub RellenaDatosTMP()
        ' Each use of usuarios reruns the RelationshipManager lookup in the getter. The copied
        ' values are a snapshot and do not follow later changes to the usuarios entity.
        If usuarios IsNot Nothing Then
            _UsuarioTMP = usuarios.Usuario
            _idGrupoTMP = usuarios.idGrupo
            _FechaBajaUsuarioTMP = usuarios.FechaBaja
        Else
            ' Without a related user, the name becomes an empty string rather than Nothing while
            ' the group and date become Nothing. UsuarioTMP is therefore Nothing after this call
            ' only if usuarios.Usuario itself was Nothing.
            _UsuarioTMP = ""
            _idGrupoTMP = Nothing
            _FechaBajaUsuarioTMP = Nothing
        End If
    End Sub


#End Region

End Class
