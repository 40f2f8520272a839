' Holds the sp_helpdiagramdefinition3 function result as an Entity Framework complex object with a
' nullable version and a nullable definition byte array. The class is separate from its
' look-alikes because EdmComplexType binds it to its own model name. Every setter reports the
' change, validates the value, then reports completion.
Option Strict On
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagramdefinition3_Result")>
<DataContract(IsReference:=True)>
<Serializable()> _
Public Class sp_helpdiagramdefinition3_Result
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
            ' The definition is read through StructuralObject.GetValidValue, while version comes
            ' straight from its field.
            Return StructuralObject.GetValidValue(_definition)
        End Get
        Set
            ReportPropertyChanging("definition")
            ' SetValidValue is given true for nullability, so a Nothing definition is accepted and
            ' stored as Nothing.
            _definition = StructuralObject.SetValidValue(value, true, "definition")
            ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()

    #End Region

End Class
