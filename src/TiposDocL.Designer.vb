Option Strict Off


Imports System
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="TiposDocL"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class TiposDocL
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new TiposDocL object.
    '''</summary>
    '''<param name="idTipoDocL">Initial value of the idTipoDocL property.</param>
    '''<param name="idTipoDocC">Initial value of the IdTipoDocC property.</param>
    '''<param name="grupo_Trabajo">Initial value of the Grupo_Trabajo property.</param>
    '''<param name="codigo">Initial value of the Codigo property.</param>
    '''<param name="directorio">Initial value of the Directorio property.</param>
    '''<param name="obligatorio">Initial value of the Obligatorio property.</param>
    Public Shared Function CreateTiposDocL(ByVal idTipoDocL As Integer, ByVal idTipoDocC As String, ByVal grupo_Trabajo As String, ByVal codigo As String, ByVal directorio As Boolean, ByVal obligatorio As Boolean) As TiposDocL
        Dim newTiposDocL As TiposDocL = New TiposDocL()
        newTiposDocL.idTipoDocL = idTipoDocL
        newTiposDocL.IdTipoDocC = idTipoDocC
        newTiposDocL.Grupo_Trabajo = grupo_Trabajo
        newTiposDocL.Codigo = codigo
        newTiposDocL.Directorio = directorio
        newTiposDocL.Obligatorio = obligatorio
        Return newTiposDocL
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoDocL() As Integer
        Get
            Return Me._idTipoDocL
        End Get
        Set
            If (Me._idTipoDocL <> value) Then
                Me.ReportPropertyChanging("idTipoDocL")
                Me._idTipoDocL = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDocL")
                Me.ReportPropertyChanged("idTipoDocL")
            End If
        End Set
    End Property
    Private _idTipoDocL As Integer
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IdTipoDocC() As String
        Get
            Return Me._IdTipoDocC
        End Get
        Set
            Me.ReportPropertyChanging("IdTipoDocC")
            Me._IdTipoDocC = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "IdTipoDocC")
            Me.ReportPropertyChanged("IdTipoDocC")
        End Set
    End Property
    Private _IdTipoDocC As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Grupo_Trabajo() As String
        Get
            Return Me._Grupo_Trabajo
        End Get
        Set
            Me.ReportPropertyChanging("Grupo_Trabajo")
            Me._Grupo_Trabajo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Grupo_Trabajo")
            Me.ReportPropertyChanged("Grupo_Trabajo")
        End Set
    End Property
    Private _Grupo_Trabajo As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Apartado() As String
        Get
            Return Me._Apartado
        End Get
        Set
            Me.ReportPropertyChanging("Apartado")
            Me._Apartado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Apartado")
            Me.ReportPropertyChanged("Apartado")
        End Set
    End Property
    Private _Apartado As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Directorio() As Boolean
        Get
            Return Me._Directorio
        End Get
        Set
            Me.ReportPropertyChanging("Directorio")
            Me._Directorio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Directorio")
            Me.ReportPropertyChanged("Directorio")
        End Set
    End Property
    Private _Directorio As Boolean
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Obligatorio() As Boolean
        Get
            Return Me._Obligatorio
        End Get
        Set
            Me.ReportPropertyChanging("Obligatorio")
            Me._Obligatorio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Obligatorio")
            Me.ReportPropertyChanged("Obligatorio")
        End Set
    End Property
    Private _Obligatorio As Boolean
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Texto_Ayuda() As String
        Get
            Return Me._Texto_Ayuda
        End Get
        Set
            Me.ReportPropertyChanging("Texto_Ayuda")
            Me._Texto_Ayuda = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Texto_Ayuda")
            Me.ReportPropertyChanged("Texto_Ayuda")
        End Set
    End Property
    Private _Texto_Ayuda As String
    
    #End Region
End Class
