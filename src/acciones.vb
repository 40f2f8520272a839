' Defines an Entity Framework entity class for the acciones entity type of BRISATRAModel. It
' stores a named action with parameters, a response, execution and scheduled times and a repeat
' interval in minutes. Scalar setters report each change to the tracking context and validate
' values with StructuralObject.SetValidValue. The usuarios and usuariosReference properties expose
' the FK_acciones_usuarios association through the entity's RelationshipManager.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="acciones")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class acciones
    Inherits EntityObject

    Private _idAccion As Int32
    Private _Accion As String
    Private _Parametros As String
    Private _Respuesta As String
    Private _FechaEjecucion As Nullable(Of DateTime)
    Private _FechaHoraProgramado As Nullable(Of DateTime)
    ''' <summary>
    ''' Non-nullable, so the value is 0 when never assigned. The factory method sets it explicitly.
    ''' </summary>
    Private _MinutosRepeticion As Int32
    Private _idUsuario As Nullable(Of Int32)

    ''' <summary>
    ''' Fills only the non-nullable members: the key, the action name and the repeat interval.
    ''' Parametros, Respuesta, both dates and idUsuario stay Nothing until they are set.
    ''' </summary>
    Public Shared Function Createacciones(idAccion As Int32, accion As String, minutosRepeticion As Int32) As acciones
        Dim nueva As New acciones
        nueva.idAccion = idAccion
        nueva.Accion = accion
        nueva.MinutosRepeticion = minutosRepeticion
        Return nueva
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAccion() As Int32
        Get
            Return _idAccion
        End Get
        Set(value As Int32)
            ' Equal values are ignored here, so reassigning the current key does not trigger a
            ' key-change report.
            If (_idAccion <> value) Then
                ReportPropertyChanging("idAccion")
                _idAccion = StructuralObject.SetValidValue(value, "idAccion")
                ReportPropertyChanged("idAccion")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Accion() As String
        Get
            Return _Accion
        End Get
        Set(value As String)
            ReportPropertyChanging("Accion")
            ' False for isNullable means a Nothing action name throws here. The factory method
            ' therefore needs a non-Nothing accion argument.
            _Accion = StructuralObject.SetValidValue(value, False, "Accion")
            ReportPropertyChanged("Accion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Parametros() As String
        Get
            Return _Parametros
        End Get
        Set(value As String)
            ReportPropertyChanging("Parametros")
            _Parametros = StructuralObject.SetValidValue(value, True, "Parametros")
            ReportPropertyChanged("Parametros")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Respuesta() As String
        Get
            Return _Respuesta
        End Get
        Set(value As String)
            ReportPropertyChanging("Respuesta")
            _Respuesta = StructuralObject.SetValidValue(value, True, "Respuesta")
            ReportPropertyChanged("Respuesta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEjecucion() As Nullable(Of DateTime)
        Get
            Return _FechaEjecucion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaEjecucion")
            ' Nullable dates are validated by the Nullable(Of DateTime) overload, which accepts
            ' Nothing.
            _FechaEjecucion = StructuralObject.SetValidValue(value, "FechaEjecucion")
            ReportPropertyChanged("FechaEjecucion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaHoraProgramado() As Nullable(Of DateTime)
        Get
            Return _FechaHoraProgramado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaHoraProgramado")
            _FechaHoraProgramado = StructuralObject.SetValidValue(value, "FechaHoraProgramado")
            ReportPropertyChanged("FechaHoraProgramado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property MinutosRepeticion() As Int32
        Get
            Return _MinutosRepeticion
        End Get
        Set(value As Int32)
            ReportPropertyChanging("MinutosRepeticion")
            _MinutosRepeticion = StructuralObject.SetValidValue(value, "MinutosRepeticion")
            ReportPropertyChanged("MinutosRepeticion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Int32)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idUsuario")
            ' The shown code does not keep idUsuario and the usuarios navigation property in step;
            ' each one is set on its own.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore leave the related user out of XML and SOAP serialisation.
    ''' DataMember still includes it in data-contract serialisation.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_acciones_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Returns the Value of the association's reference. It is Nothing when no user is
            ' related or the reference has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_acciones_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            ' Assigning Nothing removes the relationship. Assigning a user relates this action to
            ' it through the same reference.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_acciones_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers by Browsable(False). It gives access to the EntityReference itself,
    ''' for example to load the related user or check whether it is loaded.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_acciones_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            ' A Nothing value is ignored, leaving the current reference in place. A non-Nothing
            ' value is handed to InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_acciones_usuarios", "usuarios", value)
            End If
        End Set
    End Property

End Class
