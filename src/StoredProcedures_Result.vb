' Defines the row shapes that stored-procedure results are materialized into, as complex types of
' the "BRISATRAModel" conceptual model, built on the Entity Framework ObjectContext base classes.
' Each class keeps its values in private fields and exposes them through properties whose setters
' report the change before and after the assignment, validating the new value through
' StructuralObject in between. The five sp_helpdiagrams classes share one shape: a Create factory
' that fills the three non-nullable columns, plus two nullable string columns. The definition
' class carries a nullable version and a byte array instead, and has no factory.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Result shape with two nullable columns, a version number and a raw byte array; it has no Create
''' factory because neither column needs a value, so a plain New instance is already valid.
''' </summary>
<Serializable>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagramdefinition4_Result")>
<DataContract(IsReference:=True)>
Public Class sp_helpdiagramdefinition4_Result
    Inherits ComplexObject

    ''' <summary>
    ''' Nullable(Of Integer) matches IsNullable True in the attribute, so Nothing is a legal value
    ''' and a caller must check HasValue before reading Value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property version() As Nullable(Of Integer)
        Get
            Return _version
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The order Changing, assign, Changed matters to the base class: if SetValidValue
            ' throws, Changing has already been reported, Changed is never reported, and the field
            ' keeps its old value.
            ReportPropertyChanging("version")
            _version = StructuralObject.SetValidValue(value, "version")
            ReportPropertyChanged("version")
        End Set
    End Property
    Private _version As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property definition() As Byte()
        Get
            ' Unlike the other getters in this document, this one does not return the field
            ' directly but passes the stored array through StructuralObject.GetValidValue, the
            ' byte-array helper paired with the setter below.
            Return StructuralObject.GetValidValue(_definition)
        End Get
        Set(ByVal value As Byte())
            ReportPropertyChanging("definition")
            ' The True argument marks the array as nullable, so assigning Nothing is accepted and
            ' stored as is.
            _definition = StructuralObject.SetValidValue(value, True, "definition")
            ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()

End Class

''' <summary>
''' Row shape with a required name, ID and owner ID plus optional database and owner strings; the
''' EdmComplexType name ties the class to its entry in the conceptual model, so renaming either side
''' breaks the mapping.
''' </summary>
<Serializable>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagrams_Result")>
<DataContract(IsReference:=True)>
Public Class sp_helpdiagrams_Result
    Inherits ComplexObject

    ''' <summary>
    ''' Fills only the properties declared IsNullable False, each through its validating setter, so
    ''' a Nothing name raises an error here rather than later. Database and Owner stay Nothing.
    ''' Example: Createsp_helpdiagrams_Result("main", 3, 1) returns a row with ID 3, OwnerID 1 and
    ''' no database or owner.
    ''' </summary>
    Public Shared Function Createsp_helpdiagrams_Result(name As String, id As Integer, ownerID As Integer) As sp_helpdiagrams_Result
        Dim result As New sp_helpdiagrams_Result()
        result.Name = name
        result.ID = id
        result.OwnerID = ownerID
        Return result
    End Function

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Database() As String
        Get
            Return _Database
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Database")
            ' Passing True lets Database be Nothing, which is why the factory can leave it unset.
            _Database = StructuralObject.SetValidValue(value, True, "Database")
            ReportPropertyChanged("Database")
        End Set
    End Property
    Private _Database As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Name")
            ' False makes SetValidValue reject Nothing, so the field can only become Nothing when
            ' no setter has run, as with a bare New instance.
            _Name = StructuralObject.SetValidValue(value, False, "Name")
            ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ID")
            ' Integer values cannot be Nothing, so this two-argument overload takes no nullability
            ' flag; an unset ID reads as 0, not as missing.
            _ID = StructuralObject.SetValidValue(value, "ID")
            ReportPropertyChanged("ID")
        End Set
    End Property
    Private _ID As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Owner")
            ' Same nullable rule as Database: Owner may be Nothing while OwnerID, below, always
            ' holds an integer.
            _Owner = StructuralObject.SetValidValue(value, True, "Owner")
            ReportPropertyChanged("Owner")
        End Set
    End Property
    Private _Owner As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property OwnerID() As Integer
        Get
            Return _OwnerID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("OwnerID")
            ' OwnerID is required and is set by the factory; a bare New instance leaves it 0.
            _OwnerID = StructuralObject.SetValidValue(value, "OwnerID")
            ReportPropertyChanged("OwnerID")
        End Set
    End Property
    Private _OwnerID As Integer
End Class

''' <summary>
''' Same columns, attributes and validation rules as sp_helpdiagrams_Result; only the class name and
''' its model type name differ, so a change to one shape has to be repeated in each copy to keep
''' them alike.
''' </summary>
<Serializable>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagrams1_Result")>
<DataContract(IsReference:=True)>
Public Class sp_helpdiagrams1_Result
    Inherits ComplexObject

    ''' <summary>
    ''' Sets Name, ID and OwnerID in that order; if Name is Nothing its setter throws before ID and
    ''' OwnerID are assigned.
    ''' </summary>
    Public Shared Function Createsp_helpdiagrams1_Result(name As String, id As Integer, ownerID As Integer) As sp_helpdiagrams1_Result
        Dim result As New sp_helpdiagrams1_Result()
        result.Name = name
        result.ID = id
        result.OwnerID = ownerID
        Return result
    End Function

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Database() As String
        Get
            Return _Database
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Database")
            _Database = StructuralObject.SetValidValue(value, True, "Database")
            ReportPropertyChanged("Database")
        End Set
    End Property
    Private _Database As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Name")
            ' Nothing is rejected here, while an empty string passes, since only null is checked
            ' by the False flag.
            _Name = StructuralObject.SetValidValue(value, False, "Name")
            ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ID")
            _ID = StructuralObject.SetValidValue(value, "ID")
            ReportPropertyChanged("ID")
        End Set
    End Property
    Private _ID As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Owner")
            _Owner = StructuralObject.SetValidValue(value, True, "Owner")
            ReportPropertyChanged("Owner")
        End Set
    End Property
    Private _Owner As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property OwnerID() As Integer
        Get
            Return _OwnerID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("OwnerID")
            _OwnerID = StructuralObject.SetValidValue(value, "OwnerID")
            ReportPropertyChanged("OwnerID")
        End Set
    End Property
    Private _OwnerID As Integer

End Class

''' <summary>
''' Another copy of the sp_helpdiagrams shape, mapped to its own model type name; values do not
''' convert between these classes even though the fields match.
''' </summary>
<Serializable>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagrams2_Result")>
<DataContract(IsReference:=True)>
Public Class sp_helpdiagrams2_Result
    Inherits ComplexObject

    ''' <summary>
    ''' The returned row has only the required columns filled, leaving Database and Owner as Nothing
    ''' for the caller to set if needed.
    ''' </summary>
    Public Shared Function Createsp_helpdiagrams2_Result(name As String, id As Integer, ownerID As Integer) As sp_helpdiagrams2_Result
        Dim result As New sp_helpdiagrams2_Result()
        result.Name = name
        result.ID = id
        result.OwnerID = ownerID
        Return result
    End Function

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Database() As String
        Get
            Return _Database
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Database")
            _Database = StructuralObject.SetValidValue(value, True, "Database")
            ReportPropertyChanged("Database")
        End Set
    End Property
    Private _Database As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Name")
            ' Non-nullable string: assigning Nothing throws, and the previous Name is kept.
            _Name = StructuralObject.SetValidValue(value, False, "Name")
            ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ID")
            _ID = StructuralObject.SetValidValue(value, "ID")
            ReportPropertyChanged("ID")
        End Set
    End Property
    Private _ID As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Owner")
            _Owner = StructuralObject.SetValidValue(value, True, "Owner")
            ReportPropertyChanged("Owner")
        End Set
    End Property
    Private _Owner As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property OwnerID() As Integer
        Get
            Return _OwnerID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("OwnerID")
            _OwnerID = StructuralObject.SetValidValue(value, "OwnerID")
            ReportPropertyChanged("OwnerID")
        End Set
    End Property
    Private _OwnerID As Integer

End Class

''' <summary>
''' Fourth class with the same five columns and the same rules on which of them may be Nothing.
''' </summary>
<Serializable>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagrams3_Result")>
<DataContract(IsReference:=True)>
Public Class sp_helpdiagrams3_Result
    Inherits ComplexObject

    ''' <summary>
    ''' Each assignment goes through the property setter, so every field set here also raises a
    ''' change notification.
    ''' </summary>
    Public Shared Function Createsp_helpdiagrams3_Result(name As String, id As Integer, ownerID As Integer) As sp_helpdiagrams3_Result
        Dim result As New sp_helpdiagrams3_Result()
        result.Name = name
        result.ID = id
        result.OwnerID = ownerID
        Return result
    End Function

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Database() As String
        Get
            Return _Database
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Database")
            _Database = StructuralObject.SetValidValue(value, True, "Database")
            ReportPropertyChanged("Database")
        End Set
    End Property
    Private _Database As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Name")
            ' The False flag is the only thing enforcing the IsNullable False attribute on this
            ' string at assignment time.
            _Name = StructuralObject.SetValidValue(value, False, "Name")
            ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ID")
            _ID = StructuralObject.SetValidValue(value, "ID")
            ReportPropertyChanged("ID")
        End Set
    End Property
    Private _ID As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Owner")
            _Owner = StructuralObject.SetValidValue(value, True, "Owner")
            ReportPropertyChanged("Owner")
        End Set
    End Property
    Private _Owner As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property OwnerID() As Integer
        Get
            Return _OwnerID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("OwnerID")
            _OwnerID = StructuralObject.SetValidValue(value, "OwnerID")
            ReportPropertyChanged("OwnerID")
        End Set
    End Property
    Private _OwnerID As Integer

End Class

''' <summary>
''' Last copy of the shape; DataContract with IsReference True keeps object identity when instances
''' are serialized by the data contract serializer.
''' </summary>
<Serializable>
<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagrams4_Result")>
<DataContract(IsReference:=True)>
Public Class sp_helpdiagrams4_Result
    Inherits ComplexObject

    ''' <summary>
    ''' Same contract as the other factories: name must not be Nothing, while id and ownerID accept
    ''' any Integer, including 0 or negatives, since no range is checked.
    ''' </summary>
    Public Shared Function Createsp_helpdiagrams4_Result(name As String, id As Integer, ownerID As Integer) As sp_helpdiagrams4_Result
        Dim result As New sp_helpdiagrams4_Result()
        result.Name = name
        result.ID = id
        result.OwnerID = ownerID
        Return result
    End Function

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Database() As String
        Get
            Return _Database
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Database")
            _Database = StructuralObject.SetValidValue(value, True, "Database")
            ReportPropertyChanged("Database")
        End Set
    End Property
    Private _Database As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Name")
            ' Rejects Nothing, so a row built through the factory or setters always has a non-null
            ' Name.
            _Name = StructuralObject.SetValidValue(value, False, "Name")
            ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("ID")
            _ID = StructuralObject.SetValidValue(value, "ID")
            ReportPropertyChanged("ID")
        End Set
    End Property
    Private _ID As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Owner")
            _Owner = StructuralObject.SetValidValue(value, True, "Owner")
            ReportPropertyChanged("Owner")
        End Set
    End Property
    Private _Owner As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember>
    Public Property OwnerID() As Integer
        Get
            Return _OwnerID
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("OwnerID")
            ' As with ID, no range check applies, so any Integer passes this overload and is
            ' stored as given.
            _OwnerID = StructuralObject.SetValidValue(value, "OwnerID")
            ReportPropertyChanged("OwnerID")
        End Set
    End Property
    Private _OwnerID As Integer
End Class
