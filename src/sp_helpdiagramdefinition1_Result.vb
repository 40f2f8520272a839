' Holds the result of the model's sp_helpdiagramdefinition1 function as an Entity Framework
' complex object with two nullable members, a version number and a definition byte array. There is
' no factory, so both members start as Nothing. Each setter reports the change, validates the
' value, then reports completion.
Option Strict On
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagramdefinition1_Result")>
<DataContract(IsReference:=True)>
<Serializable()> _
Public Class sp_helpdiagramdefinition1_Result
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
            ' The array is returned through StructuralObject.GetValidValue rather than read
            ' straight from the field.
            Return StructuralObject.GetValidValue(_definition)
        End Get
        Set
            ReportPropertyChanging("definition")
            ' The true flag makes SetValidValue accept Nothing, so a missing definition is stored
            ' as Nothing instead of throwing.
            _definition = StructuralObject.SetValidValue(value, true, "definition")
            ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()

    #End Region

End Class
