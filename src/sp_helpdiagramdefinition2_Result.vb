' Holds the sp_helpdiagramdefinition2 function result as an Entity Framework complex object whose
' members are an optional version and an optional definition byte array. It has the same shape as
' the other sp_helpdiagramdefinition result classes, but maps to its own model name. Setters
' report the change, validate it, then report completion.
Option Strict On
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagramdefinition2_Result")>
<DataContract(IsReference:=True)>
<Serializable()> _
Public Class sp_helpdiagramdefinition2_Result
    Inherits ComplexObject

    #Region "Primitive Properties"

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property version() As Nullable(Of Integer)
        Get
            Return _version
        End Get
        Set
            ReportPropertyChanging("version")
            _version = StructuralObject.SetValidValue(value, "version")
            ReportPropertyChanged("version")
        End Set
    End Property
    Private _version As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMember()>
    Public Property definition() As Byte()
        Get
            ' The getter runs the stored array through StructuralObject.GetValidValue, unlike
            ' version, which returns its field directly.
            Return StructuralObject.GetValidValue(_definition)
        End Get
        Set
            ReportPropertyChanging("definition")
            ' Because true is passed as the nullable flag, assigning Nothing clears the definition
            ' instead of raising an error.
            _definition = StructuralObject.SetValidValue(value, true, "definition")
            ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()

    #End Region

End Class
