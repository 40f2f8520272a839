Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="HistoricoWeb"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class HistoricoWeb
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new HistoricoWeb object.
    '''</summary>
    '''<param name="idHistoricoWeb">Initial value of the idHistoricoWeb property.</param>
    '''<param name="idPublicacionWeb">Initial value of the idPublicacionWeb property.</param>
    '''<param name="idLoginWeb">Initial value of the idLoginWeb property.</param>
    '''<param name="fecha">Initial value of the Fecha property.</param>
    Public Shared Function CreateHistoricoWeb(idHistoricoWeb As Integer, idPublicacionWeb As Integer, idLoginWeb As Integer, fecha As Date) As HistoricoWeb
        Dim histo As New HistoricoWeb()
        histo.idHistoricoWeb = idHistoricoWeb
        histo.idPublicacionWeb = idPublicacionWeb
        histo.idLoginWeb = idLoginWeb
        histo.Fecha = fecha
        Return histo
    End Function

    #End Region

    #Region "Primitive Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idHistoricoWeb() As Integer
        Get
            Return Me._idHistoricoWeb
        End Get
        Set
            If (Me._idHistoricoWeb <> value) Then
                Me.ReportPropertyChanging("idHistoricoWeb")
                Me._idHistoricoWeb = StructuralObject.SetValidValue(value, "idHistoricoWeb")
                Me.ReportPropertyChanged("idHistoricoWeb")
            End If
        End Set
    End Property
    Private _idHistoricoWeb As Integer
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPublicacionWeb() As Integer
        Get
            Return Me._idPublicacionWeb
        End Get
        Set
            Me.ReportPropertyChanging("idPublicacionWeb")
            Me._idPublicacionWeb = StructuralObject.SetValidValue(value, "idPublicacionWeb")
            Me.ReportPropertyChanged("idPublicacionWeb")
        End Set
    End Property
    Private _idPublicacionWeb As Integer
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idLoginWeb() As Integer
        Get
            Return Me._idLoginWeb
        End Get
        Set
            Me.ReportPropertyChanging("idLoginWeb")
            Me._idLoginWeb = StructuralObject.SetValidValue(value, "idLoginWeb")
            Me.ReportPropertyChanged("idLoginWeb")
        End Set
    End Property
    Private _idLoginWeb As Integer
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Date
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CambiosHtml() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._CambiosHtml)
        End Get
        Set
            Me.ReportPropertyChanging("CambiosHtml")
            Me._CambiosHtml = StructuralObject.SetValidValue(value, true, "CambiosHtml")
            Me.ReportPropertyChanged("CambiosHtml")
        End Set
    End Property
    Private _CambiosHtml As Byte()

    #End Region

    #Region "Navigation Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HistoricoWeb_PublicacionesWeb", "PublicacionesWeb")>  _
    Public Property PublicacionesWeb() As PublicacionesWeb
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_HistoricoWeb_PublicacionesWeb", "PublicacionesWeb").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_HistoricoWeb_PublicacionesWeb", "PublicacionesWeb").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PublicacionesWebReference() As EntityReference(Of PublicacionesWeb)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_HistoricoWeb_PublicacionesWeb", "PublicacionesWeb")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of PublicacionesWeb)("BRISATRAModel.FK_HistoricoWeb_PublicacionesWeb", "PublicacionesWeb", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HistoricoWeb_Usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_HistoricoWeb_Usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_HistoricoWeb_Usuarios", "usuarios").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_HistoricoWeb_Usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_HistoricoWeb_Usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Horarios"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Horarios
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Horarios object.
    '''</summary>
    '''<param name="idHorario">Initial value of the idHorario property.</param>
    Public Shared Function CreateHorarios(idHorario As Integer) As Horarios
        Dim horarios_ As New Horarios()
        horarios_.idHorario = idHorario
        Return horarios_
    End Function

    #End Region

    #Region "Primitive Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idHorario() As Integer
        Get
            Return Me._idHorario
        End Get
        Set
            If (Me._idHorario <> value) Then
                Me.ReportPropertyChanging("idHorario")
                Me._idHorario = StructuralObject.SetValidValue(value, "idHorario")
                Me.ReportPropertyChanged("idHorario")
            End If
        End Set
    End Property
    Private _idHorario As Integer
    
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
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoAntiguo() As String
        Get
            Return Me._CodigoAntiguo
        End Get
        Set
            Me.ReportPropertyChanging("CodigoAntiguo")
            Me._CodigoAntiguo = StructuralObject.SetValidValue(value, true, "CodigoAntiguo")
            Me.ReportPropertyChanged("CodigoAntiguo")
        End Set
    End Property
    Private _CodigoAntiguo As String
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDepartamento() As System.Nullable(Of Integer)
        Get
            Return Me._idDepartamento
        End Get
        Set
            Me.ReportPropertyChanging("idDepartamento")
            Me._idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As System.Nullable(Of Integer)

    #End Region

    #Region "Navigation Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorariosDepartamento", "Departamentos")>  _
    Public Property Departamentos() As Departamentos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_HorariosDepartamento", "Departamentos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_HorariosDepartamento", "Departamentos").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property DepartamentosReference() As EntityReference(Of Departamentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_HorariosDepartamento", "Departamentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_HorariosDepartamento", "Departamentos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_ExcepcionesHorarios_Horarios", "ExcepcionesHorarios")>  _
    Public Property ExcepcionesHorarios() As EntityCollection(Of ExcepcionesHorarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ExcepcionesHorarios)("BRISATRAModel.FK_ExcepcionesHorarios_Horarios", "ExcepcionesHorarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ExcepcionesHorarios)("BRISATRAModel.FK_ExcepcionesHorarios_Horarios", "ExcepcionesHorarios", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorariosPersonas_Horarios", "HorariosPersonas")>  _
    Public Property HorariosPersonas() As EntityCollection(Of HorariosPersonas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of HorariosPersonas)("BRISATRAModel.FK_HorariosPersonas_Horarios", "HorariosPersonas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of HorariosPersonas)("BRISATRAModel.FK_HorariosPersonas_Horarios", "HorariosPersonas", value)
            End If
        End Set
    End Property

    #End Region

End Class

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="HorariosPersonas"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class HorariosPersonas
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new HorariosPersonas object.
    '''</summary>
    '''<param name="idHorarioPersona">Initial value of the idHorarioPersona property.</param>
    Public Shared Function CreateHorariosPersonas(idHorarioPersona As Integer) As HorariosPersonas
        Dim horariosPersonas_ As New HorariosPersonas()
        horariosPersonas_.idHorarioPersona = idHorarioPersona
        Return horariosPersonas_
    End Function

    #End Region

    #Region "Primitive Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idHorarioPersona() As Integer
        Get
            Return Me._idHorarioPersona
        End Get
        Set
            If (Me._idHorarioPersona <> value) Then
                Me.ReportPropertyChanging("idHorarioPersona")
                Me._idHorarioPersona = StructuralObject.SetValidValue(value, "idHorarioPersona")
                Me.ReportPropertyChanged("idHorarioPersona")
            End If
        End Set
    End Property
    Private _idHorarioPersona As Integer
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idHorario() As System.Nullable(Of Integer)
        Get
            Return Me._idHorario
        End Get
        Set
            Me.ReportPropertyChanging("idHorario")
            Me._idHorario = StructuralObject.SetValidValue(value, "idHorario")
            Me.ReportPropertyChanged("idHorario")
        End Set
    End Property
    Private _idHorario As System.Nullable(Of Integer)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPersona() As System.Nullable(Of Integer)
        Get
            Return Me._idPersona
        End Get
        Set
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As System.Nullable(Of Integer)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicio() As System.Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As System.Nullable(Of Date)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFin() As System.Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As System.Nullable(Of Date)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraExtraCompensaMes() As System.Nullable(Of Integer)
        Get
            Return Me._HoraExtraCompensaMes
        End Get
        Set
            Me.ReportPropertyChanging("HoraExtraCompensaMes")
            Me._HoraExtraCompensaMes = StructuralObject.SetValidValue(value, "HoraExtraCompensaMes")
            Me.ReportPropertyChanged("HoraExtraCompensaMes")
        End Set
    End Property
    Private _HoraExtraCompensaMes As System.Nullable(Of Integer)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicioLactancia() As System.Nullable(Of Date)
        Get
            Return Me._FechaInicioLactancia
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicioLactancia")
            Me._FechaInicioLactancia = StructuralObject.SetValidValue(value, "FechaInicioLactancia")
            Me.ReportPropertyChanged("FechaInicioLactancia")
        End Set
    End Property
    Private _FechaInicioLactancia As System.Nullable(Of Date)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFinLactancia() As System.Nullable(Of Date)
        Get
            Return Me._FechaFinLactancia
        End Get
        Set
            Me.ReportPropertyChanging("FechaFinLactancia")
            Me._FechaFinLactancia = StructuralObject.SetValidValue(value, "FechaFinLactancia")
            Me.ReportPropertyChanged("FechaFinLactancia")
        End Set
    End Property
    Private _FechaFinLactancia As System.Nullable(Of Date)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HorasLactancia() As System.Nullable(Of Double)
        Get
            Return Me._HorasLactancia
        End Get
        Set
            Me.ReportPropertyChanging("HorasLactancia")
            Me._HorasLactancia = StructuralObject.SetValidValue(value, "HorasLactancia")
            Me.ReportPropertyChanged("HorasLactancia")
        End Set
    End Property
    Private _HorasLactancia As System.Nullable(Of Double)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraInicioExtra1() As System.Nullable(Of Double)
        Get
            Return Me._HoraInicioExtra1
        End Get
        Set
            Me.ReportPropertyChanging("HoraInicioExtra1")
            Me._HoraInicioExtra1 = StructuralObject.SetValidValue(value, "HoraInicioExtra1")
            Me.ReportPropertyChanged("HoraInicioExtra1")
        End Set
    End Property
    Private _HoraInicioExtra1 As System.Nullable(Of Double)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraFinExtra1() As System.Nullable(Of Double)
        Get
            Return Me._HoraFinExtra1
        End Get
        Set
            Me.ReportPropertyChanging("HoraFinExtra1")
            Me._HoraFinExtra1 = StructuralObject.SetValidValue(value, "HoraFinExtra1")
            Me.ReportPropertyChanged("HoraFinExtra1")
        End Set
    End Property
    Private _HoraFinExtra1 As System.Nullable(Of Double)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraInicioExtra2() As System.Nullable(Of Double)
        Get
            Return Me._HoraInicioExtra2
        End Get
        Set
            Me.ReportPropertyChanging("HoraInicioExtra2")
            Me._HoraInicioExtra2 = StructuralObject.SetValidValue(value, "HoraInicioExtra2")
            Me.ReportPropertyChanged("HoraInicioExtra2")
        End Set
    End Property
    Private _HoraInicioExtra2 As System.Nullable(Of Double)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraFinExtra2() As System.Nullable(Of Double)
        Get
            Return Me._HoraFinExtra2
        End Get
        Set
            Me.ReportPropertyChanging("HoraFinExtra2")
            Me._HoraFinExtra2 = StructuralObject.SetValidValue(value, "HoraFinExtra2")
            Me.ReportPropertyChanged("HoraFinExtra2")
        End Set
    End Property
    Private _HoraFinExtra2 As System.Nullable(Of Double)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FactorExtra1() As System.Nullable(Of Double)
        Get
            Return Me._FactorExtra1
        End Get
        Set
            Me.ReportPropertyChanging("FactorExtra1")
            Me._FactorExtra1 = StructuralObject.SetValidValue(value, "FactorExtra1")
            Me.ReportPropertyChanged("FactorExtra1")
        End Set
    End Property
    Private _FactorExtra1 As System.Nullable(Of Double)
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FactorExtra2() As System.Nullable(Of Double)
        Get
            Return Me._FactorExtra2
        End Get
        Set
            Me.ReportPropertyChanging("FactorExtra2")
            Me._FactorExtra2 = StructuralObject.SetValidValue(value, "FactorExtra2")
            Me.ReportPropertyChanged("FactorExtra2")
        End Set
    End Property
    Private _FactorExtra2 As System.Nullable(Of Double)

    #End Region

    #Region "Navigation Properties"
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorariosPersonas_Horarios", "Horarios")>  _
    Public Property Horarios() As Horarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Horarios)("BRISATRAModel.FK_HorariosPersonas_Horarios", "Horarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Horarios)("BRISATRAModel.FK_HorariosPersonas_Horarios", "Horarios").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property HorariosReference() As EntityReference(Of Horarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Horarios)("BRISATRAModel.FK_HorariosPersonas_Horarios", "Horarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Horarios)("BRISATRAModel.FK_HorariosPersonas_Horarios", "Horarios", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorariosPersonas_Personas", "Personas")>  _
    Public Property Personas() As Personas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_HorariosPersonas_Personas", "Personas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_HorariosPersonas_Personas", "Personas").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_HorariosPersonas_Personas", "Personas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_HorariosPersonas_Personas", "Personas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_HorasExtras_HorariosPersonas", "HorasExtras")>  _
    Public Property HorasExtras() As EntityCollection(Of HorasExtras)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of HorasExtras)("BRISATRAModel.FK_HorasExtras_HorariosPersonas", "HorasExtras")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of HorasExtras)("BRISATRAModel.FK_HorasExtras_HorariosPersonas", "HorasExtras", value)
            End If
        End Set
    End Property

    #End Region

End Class
