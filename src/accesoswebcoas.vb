' Defines an Entity Framework entity class for the accesoswebcoas entity type of BRISATRAModel.
' Each property keeps its value in a private field, and its setter wraps the write in
' ReportPropertyChanging and ReportPropertyChanged, so an attached ObjectContext records the
' change and includes it in its next save. StructuralObject.SetValidValue checks each value
' against the nullability declared in the property's EdmScalarPropertyAttribute. The DataContract
' and DataMember attributes let the entity be serialised. IsReference keeps object identity when
' the same entity appears more than once in a graph.
Imports tsl5.Extensiones
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="accesoswebcoas")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class accesoswebcoas
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the only key property. It is changed only through the guarded setter of
    ''' idAcceso.
    ''' </summary>
    Private _idAcceso As Int32
    Private _idUsuario As Int32
    Private _TipoUsuario As Int32
    Private _FechaHora As DateTime
    Private _ClaveAcceso As String
    Private _TipoAcceso As Int32
    Private _AccesoConcedido As Boolean
    Private _AccesoCaducado As Boolean
    Private _DocumentoIdentidad As String
    Private _RazonSocial As String
    Private _DocumentoRepresentante As String
    Private _NombreRepresentante As String
    ''' <summary>
    ''' Nullable Int32, so the value can be absent. Unlike idUsuario, it is not set by the factory
    ''' method.
    ''' </summary>
    Private _idUsuarioSOLDEREL As Nullable(Of Int32)
    ''' <summary>
    ''' Byte-array fields. Their properties pass reads and writes through StructuralObject, which
    ''' copies the arrays.
    ''' </summary>
    Private _Certificado As Byte()
    Private _RespuestaOCSP As Byte()
    Private _TextoOCSP As String

    ''' <summary>
    ''' Sets only the eight non-nullable properties. DocumentoIdentidad, RazonSocial, the
    ''' representative fields, idUsuarioSOLDEREL, Certificado, RespuestaOCSP and TextoOCSP start as
    ''' Nothing. Assigning through the properties rather than the fields means change reporting and
    ''' validation already apply here.
    ''' </summary>
    Public Shared Function Createaccesoswebcoas(idAcceso As Int32, idUsuario As Int32, tipoUsuario As Int32, fechaHora As DateTime, claveAcceso As String, tipoAcceso As Int32, accesoConcedido As Boolean, accesoCaducado As Boolean) As accesoswebcoas
        Dim nuevo As New accesoswebcoas
        nuevo.idAcceso = idAcceso
        nuevo.idUsuario = idUsuario
        nuevo.TipoUsuario = tipoUsuario
        nuevo.FechaHora = fechaHora
        nuevo.ClaveAcceso = claveAcceso
        nuevo.TipoAcceso = tipoAcceso
        nuevo.AccesoConcedido = accesoConcedido
        nuevo.AccesoCaducado = accesoCaducado
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAcceso() As Int32
        Get
            Return _idAcceso
        End Get
        Set(value As Int32)
            ' Only the key setter skips the change report when the value is equal. Entity
            ' Framework rejects changes to the key of an attached entity, so writing back the same
            ' value must stay a no-op.
            If (_idAcceso <> value) Then
                ReportPropertyChanging("idAcceso")
                _idAcceso = StructuralObject.SetValidValue(value, "idAcceso")
                ReportPropertyChanged("idAcceso")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Int32
        Get
            Return _idUsuario
        End Get
        Set(value As Int32)
            ' The non-key setters report a change even when the value is unchanged, so assigning
            ' an equal value still marks the property as modified.
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoUsuario() As Int32
        Get
            Return _TipoUsuario
        End Get
        Set(value As Int32)
            ReportPropertyChanging("TipoUsuario")
            _TipoUsuario = StructuralObject.SetValidValue(value, "TipoUsuario")
            ReportPropertyChanged("TipoUsuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaHora() As DateTime
        Get
            Return _FechaHora
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaHora")
            _FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
            ReportPropertyChanged("FechaHora")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ClaveAcceso() As String
        Get
            Return _ClaveAcceso
        End Get
        Set(value As String)
            ReportPropertyChanging("ClaveAcceso")
            ' Passing False for isNullable makes SetValidValue throw when the value is Nothing.
            ' ClaveAcceso therefore always holds a string, and the factory's claveAcceso argument
            ' must not be Nothing.
            _ClaveAcceso = StructuralObject.SetValidValue(value, False, "ClaveAcceso")
            ReportPropertyChanged("ClaveAcceso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoAcceso() As Int32
        Get
            Return _TipoAcceso
        End Get
        Set(value As Int32)
            ReportPropertyChanging("TipoAcceso")
            _TipoAcceso = StructuralObject.SetValidValue(value, "TipoAcceso")
            ReportPropertyChanged("TipoAcceso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property AccesoConcedido() As Boolean
        Get
            Return _AccesoConcedido
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("AccesoConcedido")
            _AccesoConcedido = StructuralObject.SetValidValue(value, "AccesoConcedido")
            ReportPropertyChanged("AccesoConcedido")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property AccesoCaducado() As Boolean
        Get
            Return _AccesoCaducado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("AccesoCaducado")
            ' AccesoConcedido and AccesoCaducado are separate non-nullable flags. The shown code
            ' keeps no rule that ties one to the other.
            _AccesoCaducado = StructuralObject.SetValidValue(value, "AccesoCaducado")
            ReportPropertyChanged("AccesoCaducado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            ' Passing True for isNullable lets Nothing through, matching IsNullable:=True on the
            ' attribute. The same holds for RazonSocial, the two representative fields and
            ' TextoOCSP.
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, True, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoRepresentante() As String
        Get
            Return _DocumentoRepresentante
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoRepresentante")
            _DocumentoRepresentante = StructuralObject.SetValidValue(value, True, "DocumentoRepresentante")
            ReportPropertyChanged("DocumentoRepresentante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreRepresentante() As String
        Get
            Return _NombreRepresentante
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreRepresentante")
            _NombreRepresentante = StructuralObject.SetValidValue(value, True, "NombreRepresentante")
            ReportPropertyChanged("NombreRepresentante")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioSOLDEREL() As Nullable(Of Int32)
        Get
            Return _idUsuarioSOLDEREL
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idUsuarioSOLDEREL")
            ' The Nullable(Of Int32) overload of SetValidValue accepts Nothing, which clears the
            ' value.
            _idUsuarioSOLDEREL = StructuralObject.SetValidValue(value, "idUsuarioSOLDEREL")
            ReportPropertyChanged("idUsuarioSOLDEREL")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Certificado() As Byte()
        Get
            ' GetValidValue returns a copy of the stored array. Changing the bytes of the returned
            ' array therefore neither alters the entity nor gets reported as a change; to change
            ' it, assign a new array.
            Return StructuralObject.GetValidValue(_Certificado)
        End Get
        Set(value As Byte())
            ReportPropertyChanging("Certificado")
            ' The array is copied on the way in, so later changes to the caller's array do not
            ' reach the entity.
            _Certificado = StructuralObject.SetValidValue(value, True, "Certificado")
            ReportPropertyChanged("Certificado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RespuestaOCSP() As Byte()
        Get
            ' Same copy-on-read rule as Certificado.
            Return StructuralObject.GetValidValue(_RespuestaOCSP)
        End Get
        Set(value As Byte())
            ReportPropertyChanging("RespuestaOCSP")
            _RespuestaOCSP = StructuralObject.SetValidValue(value, True, "RespuestaOCSP")
            ReportPropertyChanged("RespuestaOCSP")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TextoOCSP() As String
        Get
            Return _TextoOCSP
        End Get
        Set(value As String)
            ReportPropertyChanging("TextoOCSP")
            ' A nullable string stored alongside RespuestaOCSP. The shown code does not derive one
            ' from the other.
            _TextoOCSP = StructuralObject.SetValidValue(value, True, "TextoOCSP")
            ReportPropertyChanged("TextoOCSP")
        End Set
    End Property

End Class
