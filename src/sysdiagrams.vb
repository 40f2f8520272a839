''' <summary>
''' Represents one row of the sysdiagrams entity type in the BRISATRAModel Entity Framework model,
''' serializable through a data contract that keeps object references. Createsysdiagrams fills the
''' three non-nullable values through their property setters, so they pass the same validation and
''' change reporting as any later assignment. Each setter reports the property as changing, stores
''' the value through StructuralObject.SetValidValue, and then reports it as changed, which lets the
''' entity's change tracking record the edit. diagram_id is the entity key and, unlike the other
''' setters, reports nothing when the new value equals the current one.
''' </summary>
<System.Serializable(),
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="sysdiagrams"),
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class sysdiagrams
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new sysdiagrams object.
    '''</summary>
    '''<param name="name">Initial value of the name property.</param>
    '''<param name="principal_id">Initial value of the principal_id property.</param>
    '''<param name="diagram_id">Initial value of the diagram_id property.</param>
    Public Shared Function Createsysdiagrams(ByVal name As String, ByVal principal_id As Integer, ByVal diagram_id As Integer) As sysdiagrams
        ' Assigning through the properties rather than the backing fields routes each value
        ' through SetValidValue, so a Nothing name is rejected here just as it would be later.
        Dim sysdiagrams As New sysdiagrams()
        sysdiagrams.name = name
        sysdiagrams.principal_id = principal_id
        sysdiagrams.diagram_id = diagram_id
        Return sysdiagrams
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Non-key and declared not nullable, so the setter below passes False as the nullable flag.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            ' Changing must be reported before the field is written and Changed after it, so the
            ' tracker sees the value both before and after the edit.
            ReportPropertyChanging("name")
            ' The False argument matches IsNullable:=False, so assigning Nothing fails instead of
            ' being stored.
            _name = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "name")
            ReportPropertyChanged("name")
        End Set
    End Property
    Private _name As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property principal_id() As Integer
        Get
            Return _principal_id
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("principal_id")
            _principal_id = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "principal_id")
            ReportPropertyChanged("principal_id")
        End Set
    End Property
    Private _principal_id As Integer

    ''' <summary>
    ''' Marked as the entity key, which is why this is the only setter that skips notifications when
    ''' the value is unchanged.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property diagram_id() As Integer
        Get
            Return _diagram_id
        End Get
        Set(ByVal value As Integer)
            ' Reassigning the same key, for example 5 over 5, leaves the entity's tracked state
            ' untouched.
            If _diagram_id <> value Then
                ReportPropertyChanging("diagram_id")
                _diagram_id = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "diagram_id")
                ReportPropertyChanged("diagram_id")
            End If
        End Set
    End Property
    Private _diagram_id As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property version() As System.Nullable(Of Integer)
        Get
            Return _version
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ReportPropertyChanging("version")
            _version = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "version")
            ReportPropertyChanged("version")
        End Set
    End Property
    Private _version As System.Nullable(Of Integer)

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property definition() As Byte()
        Get
            ' The array is read through GetValidValue rather than returned straight from the
            ' field.
            Return System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(_definition)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("definition")
            ' True here matches IsNullable:=True, so Nothing is accepted for a diagram with no
            ' stored definition.
            _definition = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "definition")
            ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()

#End Region

End Class
