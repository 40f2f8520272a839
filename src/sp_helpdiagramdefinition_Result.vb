' Holds the sp_helpdiagramdefinition function result as an Entity Framework complex object with a
' nullable version number and a nullable definition byte array. It has no factory, so both start
' as Nothing. Each setter reports the change, validates it with StructuralObject.SetValidValue,
' and then reports completion.
Option Strict On
Option Explicit On


Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization


<EdmComplexType(NamespaceName:="BRISATRAModel", Name:="sp_helpdiagramdefinition_Result")>
<DataContract(IsReference:=True)>
<Serializable()> _
Public Class sp_helpdiagramdefinition_Result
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
            ' Unlike version, the definition array is passed through
            ' StructuralObject.GetValidValue before it is returned.
            Return StructuralObject.GetValidValue(_definition)
        End Get
        Set
            ReportPropertyChanging("definition")
            ' The nullable flag is true, so Nothing is a legal definition and is stored without
            ' error.
            _definition = StructuralObject.SetValidValue(value, true, "definition")
            ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()

    #End Region

End Class
