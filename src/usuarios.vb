''' <summary>
''' Maps a user record in the BRISATRAModel model to an Entity Framework object with change
''' tracking. The record holds an integer key, an optional name, a login string, a string named
''' SHA1Passwd, an optional date and an optional group id. Each scalar setter sits between
''' ReportPropertyChanging and ReportPropertyChanged so the change tracker records the edit.
''' StructuralObject.SetValidValue enforces the nullability declared on each attribute.
''' Createusuarios fills the key and the two required strings in one call, and Personas reaches
''' related rows through the RelationshipManager instead of a field.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="usuarios")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class usuarios
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Crear un nuevo objeto usuarios.
    '''</summary>
    '''<param name="idUsuario">Valor inicial de la propiedad idUsuario.</param>
    '''<param name="usuario">Valor inicial de la propiedad Usuario.</param>
    '''<param name="sHA1Passwd">Valor inicial de la propiedad SHA1Passwd.</param>
    Public Shared Function Createusuarios(ByVal idUsuario As Integer, ByVal usuario As String, ByVal sHA1Passwd As String) As usuarios
        ' Nombre, FechaBaja and idGrupo are left as Nothing here, while passing Nothing for
        ' usuario or sHA1Passwd makes their setters throw, because those columns are declared
        ' non-nullable.
        Dim usuarios As New usuarios()
        usuarios.idUsuario = idUsuario
        usuarios.Usuario = usuario
        usuarios.SHA1Passwd = sHA1Passwd
        Return usuarios
    End Function
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    Public Property idUsuario() As Integer
        Get
            Return Me._idUsuario
        End Get
        Set
            ' Only the key setter compares before notifying, so assigning the value it already
            ' holds, such as 7 over 7, raises no change events.
            If (Me._idUsuario <> value) Then
                ' The string must spell the property name exactly, or the tracker cannot match the
                ' notification to the member.
                Me.ReportPropertyChanging("idUsuario")
                Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
                Me.ReportPropertyChanged("idUsuario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stays 0 until the key is assigned, whether through Createusuarios or the setter.
    ''' </summary>
    Private _idUsuario As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set
            ' This setter has no equality check, so it reports a change on every assignment, even
            ' of an identical string.
            Me.ReportPropertyChanging("Nombre")
            ' The true argument accepts Nothing, in line with IsNullable:=true on the attribute.
            Me._Nombre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set
            Me.ReportPropertyChanging("Usuario")
            ' The false argument makes SetValidValue raise a ConstraintException for Nothing, so a
            ' user row cannot hold a null login.
            Me._Usuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property SHA1Passwd() As String
        Get
            Return Me._SHA1Passwd
        End Get
        Set
            Me.ReportPropertyChanging("SHA1Passwd")
            ' The string is stored exactly as supplied, with no hashing or conversion, and Nothing
            ' is rejected as for Usuario.
            Me._SHA1Passwd = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "SHA1Passwd")
            Me.ReportPropertyChanged("SHA1Passwd")
        End Set
    End Property
    Private _SHA1Passwd As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            ' Through the Nullable overload, assigning Nothing stores an empty date rather than
            ' throwing.
            Me._FechaBaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    ''' <summary>
    ''' Empty by default, and Createusuarios never sets it.
    ''' </summary>
    Private _FechaBaja As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idGrupo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupo")
            ' Accepts Nothing, so a user can exist without any group id.
            Me._idGrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Personas_usuarios", "Personas")>  _
    Public Property Personas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Personas)
        Get
            ' Nothing is cached, so each read asks the RelationshipManager again, using the
            ' relationship name and role string, both of which must match the model.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Personas)("BRISATRAModel.FK_Personas_usuarios", "Personas")
        End Get
        Set
            ' Assigning Nothing is silently ignored and leaves the current related collection
            ' untouched; only a non-null collection is handed to InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Personas)("BRISATRAModel.FK_Personas_usuarios", "Personas", value)
            End If
        End Set
    End Property
End Class
