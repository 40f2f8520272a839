<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="avisoscolegiados")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class avisoscolegiados
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Crear un nuevo objeto avisoscolegiados.
    '''</summary>
    '''<param name="idAviso">Valor inicial de la propiedad idAviso.</param>
    '''<param name="idColegiado">Valor inicial de la propiedad idColegiado.</param>
    '''<param name="aviso">Valor inicial de la propiedad aviso.</param>
    Public Shared Function Createavisoscolegiados(ByVal idAviso As Integer, ByVal idColegiado As Integer, ByVal aviso As String) As avisoscolegiados
        Dim avisoscolegiados As New avisoscolegiados()
        avisoscolegiados.idAviso = idAviso
        avisoscolegiados.idColegiado = idColegiado
        avisoscolegiados.Aviso = aviso
        Return avisoscolegiados
    End Function
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    Public Property idAviso() As Integer
        Get
            Return Me._idAviso
        End Get
        Set
            If (Me._idAviso <> value) Then
                Me.ReportPropertyChanging("idAviso")
                Me._idAviso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAviso")
                Me.ReportPropertyChanged("idAviso")
            End If
        End Set
    End Property
    Private _idAviso As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idTipo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Fecha() As Global.System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property CIFPropiedad() As String
        Get
            Return Me._CIFPropiedad
        End Get
        Set
            Me.ReportPropertyChanging("CIFPropiedad")
            Me._CIFPropiedad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CIFPropiedad")
            Me.ReportPropertyChanged("CIFPropiedad")
        End Set
    End Property
    Private _CIFPropiedad As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property idColegiado() As Integer
        Get
            Return Me._idColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property FechaInicio() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property FechaFin() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property Aviso() As String
        Get
            Return Me._Aviso
        End Get
        Set
            Me.ReportPropertyChanging("Aviso")
            Me._Aviso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Aviso")
            Me.ReportPropertyChanged("Aviso")
        End Set
    End Property
    Private _Aviso As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_Colegiados", "Colegiados")>  _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisoscolegiados_Colegiados", "Colegiados").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisoscolegiados_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisoscolegiados_Colegiados", "Colegiados")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisoscolegiados_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_Enumeraciones", "Enumeraciones")>  _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisoscolegiados_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisoscolegiados_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EnumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisoscolegiados_Enumeraciones", "Enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisoscolegiados_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_Municipios", "Municipios")>  _
    Public Property Municipios() As Municipios
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisoscolegiados_Municipios", "Municipios").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisoscolegiados_Municipios", "Municipios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MunicipiosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Municipios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisoscolegiados_Municipios", "Municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_avisoscolegiados_Municipios", "Municipios", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisoscolegiados_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisoscolegiados_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisoscolegiados_usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisoscolegiados_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_avisoscolegiados_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="avisossociedades")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class avisossociedades
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Crear un nuevo objeto avisossociedades.
    '''</summary>
    '''<param name="idAviso">Valor inicial de la propiedad idAviso.</param>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    '''<param name="aviso">Valor inicial de la propiedad aviso.</param>
    Public Shared Function Createavisossociedades(ByVal idAviso As Integer, ByVal idSociedad As Integer, ByVal aviso As String) As avisossociedades
        Dim avisossociedades As New avisossociedades()
        avisossociedades.idAviso = idAviso
        avisossociedades.idSociedad = idSociedad
        avisossociedades.Aviso = aviso
        Return avisossociedades
    End Function
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    Public Property idAviso() As Integer
        Get
            Return Me._idAviso
        End Get
        Set
            If (Me._idAviso <> value) Then
                Me.ReportPropertyChanging("idAviso")
                Me._idAviso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAviso")
                Me.ReportPropertyChanged("idAviso")
            End If
        End Set
    End Property
    Private _idAviso As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idTipo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Fecha() As Global.System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property CIFPropiedad() As String
        Get
            Return Me._CIFPropiedad
        End Get
        Set
            Me.ReportPropertyChanging("CIFPropiedad")
            Me._CIFPropiedad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CIFPropiedad")
            Me.ReportPropertyChanged("CIFPropiedad")
        End Set
    End Property
    Private _CIFPropiedad As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            Me.ReportPropertyChanging("idSociedad")
            Me._idSociedad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
            Me.ReportPropertyChanged("idSociedad")
        End Set
    End Property
    Private _idSociedad As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property FechaInicio() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property FechaFin() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Global.System.Nullable(Of Date)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property Aviso() As String
        Get
            Return Me._Aviso
        End Get
        Set
            Me.ReportPropertyChanging("Aviso")
            Me._Aviso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Aviso")
            Me.ReportPropertyChanged("Aviso")
        End Set
    End Property
    Private _Aviso As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisossociedades_Enumeraciones", "Enumeraciones")>  _
    Public Property Enumeraciones() As Enumeraciones
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisossociedades_Enumeraciones", "Enumeraciones").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisossociedades_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EnumeracionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisossociedades_Enumeraciones", "Enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_avisossociedades_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisossociedades_Municipios", "Municipios")>  _
    Public Property Municipios() As Municipios
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisossociedades_Municipios", "Municipios").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisossociedades_Municipios", "Municipios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MunicipiosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Municipios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisossociedades_Municipios", "Municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_avisossociedades_Municipios", "Municipios", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisossociedades_sociedades", "Sociedades")>  _
    Public Property Sociedades() As Sociedades
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_avisossociedades_sociedades", "Sociedades").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_avisossociedades_sociedades", "Sociedades").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SociedadesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Sociedades)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sociedades)("BRISATRAModel.FK_avisossociedades_sociedades", "Sociedades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Sociedades)("BRISATRAModel.FK_avisossociedades_sociedades", "Sociedades", value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisossociedades_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisossociedades_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisossociedades_usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisossociedades_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_avisossociedades_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Bloqueos")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class Bloqueos
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Crear un nuevo objeto Bloqueos.
    '''</summary>
    '''<param name="idBloqueo">Valor inicial de la propiedad idBloqueo.</param>
    '''<param name="versionBloqueada">Valor inicial de la propiedad VersionBloqueada.</param>
    Public Shared Function CreateBloqueos(ByVal idBloqueo As Integer, ByVal versionBloqueada As Integer) As Bloqueos
        Dim bloqueos As New Bloqueos()
        bloqueos.idBloqueo = idBloqueo
        bloqueos.VersionBloqueada = versionBloqueada
        Return bloqueos
    End Function
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    Public Property idBloqueo() As Integer
        Get
            Return Me._idBloqueo
        End Get
        Set
            If (Me._idBloqueo <> value) Then
                Me.ReportPropertyChanging("idBloqueo")
                Me._idBloqueo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idBloqueo")
                Me.ReportPropertyChanged("idBloqueo")
            End If
        End Set
    End Property
    Private _idBloqueo As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idSesion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idSesion
        End Get
        Set
            Me.ReportPropertyChanging("idSesion")
            Me._idSesion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSesion")
            Me.ReportPropertyChanged("idSesion")
        End Set
    End Property
    Private _idSesion As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Aplicacion() As String
        Get
            Return Me._Aplicacion
        End Get
        Set
            Me.ReportPropertyChanging("Aplicacion")
            Me._Aplicacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Aplicacion")
            Me.ReportPropertyChanged("Aplicacion")
        End Set
    End Property
    Private _Aplicacion As String
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property idRegistroBloqueado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRegistroBloqueado
        End Get
        Set
            Me.ReportPropertyChanging("idRegistroBloqueado")
            Me._idRegistroBloqueado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idRegistroBloqueado")
            Me.ReportPropertyChanged("idRegistroBloqueado")
        End Set
    End Property
    Private _idRegistroBloqueado As Global.System.Nullable(Of Integer)
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property VersionBloqueada() As Integer
        Get
            Return Me._VersionBloqueada
        End Get
        Set
            Me.ReportPropertyChanging("VersionBloqueada")
            Me._VersionBloqueada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "VersionBloqueada")
            Me.ReportPropertyChanged("VersionBloqueada")
        End Set
    End Property
    Private _VersionBloqueada As Integer
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Bloqueos_Sesiones", "Sesiones")>  _
    Public Property Sesiones() As Sesiones
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sesiones)("BRISATRAModel.FK_Bloqueos_Sesiones", "Sesiones").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sesiones)("BRISATRAModel.FK_Bloqueos_Sesiones", "Sesiones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' No hay documentación disponible.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SesionesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Sesiones)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Sesiones)("BRISATRAModel.FK_Bloqueos_Sesiones", "Sesiones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Sesiones)("BRISATRAModel.FK_Bloqueos_Sesiones", "Sesiones", value)
            End If
        End Set
    End Property
End Class
