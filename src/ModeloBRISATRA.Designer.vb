Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Fases")>
<Serializable(), DataContract(IsReference:=True)>
Partial Public Class Fases
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Fases object.
    '''</summary>
    '''<param name="idFase">Initial value of the idFase property.</param>
    '''<param name="codigoFase">Initial value of the CodigoFase property.</param>
    '''<param name="descripcionModificable">Initial value of the DescripcionModificable property.</param>
    Public Shared Function CreateFases(ByVal idFase As Global.System.Int32, ByVal codigoFase As Global.System.String, ByVal descripcionModificable As Global.System.Boolean) As Fases
        Dim nuevaFase As New Fases()
        nuevaFase.idFase = idFase
        nuevaFase.CodigoFase = codigoFase
        nuevaFase.DescripcionModificable = descripcionModificable
        Return nuevaFase
    End Function

    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idFase() As Global.System.Int32
        Get
            Return Me._idFase
        End Get
        Set
            If (Me._idFase = value) Then
                Return
            End If
            OnidFaseChanging(value)
            ReportPropertyChanging("idFase")
            Me._idFase = StructuralObject.SetValidValue(value,"idFase")
            ReportPropertyChanged("idFase")
            OnidFaseChanged()
        End Set
    End Property
    Private _idFase As Global.System.Int32

    Partial Private Sub OnidFaseChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidFaseChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property CodigoFase() As Global.System.String
        Get
            Return Me._CodigoFase
        End Get
        Set
            OnCodigoFaseChanging(value)
            ReportPropertyChanging("CodigoFase")
            Me._CodigoFase = StructuralObject.SetValidValue(value, false,"CodigoFase")
            ReportPropertyChanged("CodigoFase")
            OnCodigoFaseChanged()
        End Set
    End Property
    Private _CodigoFase As Global.System.String

    Partial Private Sub OnCodigoFaseChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodigoFaseChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property DescripcionFase() As Global.System.String
        Get
            Return Me._DescripcionFase
        End Get
        Set
            OnDescripcionFaseChanging(value)
            ReportPropertyChanging("DescripcionFase")
            Me._DescripcionFase = StructuralObject.SetValidValue(value, true,"DescripcionFase")
            ReportPropertyChanged("DescripcionFase")
            OnDescripcionFaseChanged()
        End Set
    End Property
    Private _DescripcionFase As Global.System.String

    Partial Private Sub OnDescripcionFaseChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDescripcionFaseChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property DescripcionAbreviada() As Global.System.String
        Get
            Return Me._DescripcionAbreviada
        End Get
        Set
            OnDescripcionAbreviadaChanging(value)
            ReportPropertyChanging("DescripcionAbreviada")
            Me._DescripcionAbreviada = StructuralObject.SetValidValue(value, true,"DescripcionAbreviada")
            ReportPropertyChanged("DescripcionAbreviada")
            OnDescripcionAbreviadaChanged()
        End Set
    End Property
    Private _DescripcionAbreviada As Global.System.String

    Partial Private Sub OnDescripcionAbreviadaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDescripcionAbreviadaChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property CampoPdf() As Global.System.String
        Get
            Return Me._CampoPdf
        End Get
        Set
            OnCampoPdfChanging(value)
            ReportPropertyChanging("CampoPdf")
            Me._CampoPdf = StructuralObject.SetValidValue(value, true,"CampoPdf")
            ReportPropertyChanged("CampoPdf")
            OnCampoPdfChanged()
        End Set
    End Property
    Private _CampoPdf As Global.System.String

    Partial Private Sub OnCampoPdfChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCampoPdfChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property DescripcionModificable() As Global.System.Boolean
        Get
            Return Me._DescripcionModificable
        End Get
        Set
            OnDescripcionModificableChanging(value)
            ReportPropertyChanging("DescripcionModificable")
            Me._DescripcionModificable = StructuralObject.SetValidValue(value,"DescripcionModificable")
            ReportPropertyChanged("DescripcionModificable")
            OnDescripcionModificableChanged()
        End Set
    End Property
    Private _DescripcionModificable As Global.System.Boolean

    Partial Private Sub OnDescripcionModificableChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnDescripcionModificableChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property GruposPermitidos() As Global.System.String
        Get
            Return Me._GruposPermitidos
        End Get
        Set
            OnGruposPermitidosChanging(value)
            ReportPropertyChanging("GruposPermitidos")
            Me._GruposPermitidos = StructuralObject.SetValidValue(value, true,"GruposPermitidos")
            ReportPropertyChanged("GruposPermitidos")
            OnGruposPermitidosChanged()
        End Set
    End Property
    Private _GruposPermitidos As Global.System.String

    Partial Private Sub OnGruposPermitidosChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnGruposPermitidosChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Abreviatura() As Global.System.String
        Get
            Return Me._Abreviatura
        End Get
        Set
            OnAbreviaturaChanging(value)
            ReportPropertyChanging("Abreviatura")
            Me._Abreviatura = StructuralObject.SetValidValue(value, true,"Abreviatura")
            ReportPropertyChanged("Abreviatura")
            OnAbreviaturaChanged()
        End Set
    End Property
    Private _Abreviatura As Global.System.String

    Partial Private Sub OnAbreviaturaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnAbreviaturaChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Orden() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._Orden
        End Get
        Set
            OnOrdenChanging(value)
            ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value,"Orden")
            ReportPropertyChanged("Orden")
            OnOrdenChanged()
        End Set
    End Property
    Private _Orden As Global.System.Nullable(Of Global.System.Int32)

    Partial Private Sub OnOrdenChanging(ByVal value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnOrdenChanged()
    End Sub
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposdocumentosSOLDEREL_Fases", "tiposdocumentosSOLDEREL")>
    Public Property tiposdocumentosSOLDEREL() As EntityCollection(Of tiposdocumentosSOLDEREL)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_Fases", "tiposdocumentosSOLDEREL")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_Fases", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property

    #End Region

End Class

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="fasescostesvisado")>
<Serializable(), DataContract(IsReference:=True)>
Partial Public Class fasescostesvisado
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new fasescostesvisado object.
    '''</summary>
    '''<param name="idFase">Initial value of the idFase property.</param>
    '''<param name="codigo">Initial value of the Codigo property.</param>
    '''<param name="descripcion">Initial value of the Descripcion property.</param>
    '''<param name="coeficiente">Initial value of the Coeficiente property.</param>
    '''<param name="coeficienteAnterior">Initial value of the CoeficienteAnterior property.</param>
    '''<param name="mostrarEnESS">Initial value of the MostrarEnESS property.</param>
    Public Shared Function Createfasescostesvisado(ByVal idFase As Global.System.Int32, ByVal codigo As Global.System.String, ByVal descripcion As Global.System.String, ByVal coeficiente As Global.System.Double, ByVal coeficienteAnterior As Global.System.Double, ByVal mostrarEnESS As Global.System.Boolean) As fasescostesvisado
        Dim nuevaFaseCoste As New fasescostesvisado()
        nuevaFaseCoste.idFase = idFase
        nuevaFaseCoste.Codigo = codigo
        nuevaFaseCoste.Descripcion = descripcion
        nuevaFaseCoste.Coeficiente = coeficiente
        nuevaFaseCoste.CoeficienteAnterior = coeficienteAnterior
        nuevaFaseCoste.MostrarEnESS = mostrarEnESS
        Return nuevaFaseCoste
    End Function

    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idFase() As Global.System.Int32
        Get
            Return Me._idFase
        End Get
        Set
            If (Me._idFase = value) Then
                Return
            End If
            OnidFaseChanging(value)
            ReportPropertyChanging("idFase")
            Me._idFase = StructuralObject.SetValidValue(value,"idFase")
            ReportPropertyChanged("idFase")
            OnidFaseChanged()
        End Set
    End Property
    Private _idFase As Global.System.Int32

    Partial Private Sub OnidFaseChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidFaseChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property Codigo() As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, false,"Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As Global.System.String

    Partial Private Sub OnCodigoChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, false,"Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As Global.System.String

    Partial Private Sub OnDescripcionChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property Coeficiente() As Global.System.Double
        Get
            Return Me._Coeficiente
        End Get
        Set
            OnCoeficienteChanging(value)
            ReportPropertyChanging("Coeficiente")
            Me._Coeficiente = StructuralObject.SetValidValue(value,"Coeficiente")
            ReportPropertyChanged("Coeficiente")
            OnCoeficienteChanged()
        End Set
    End Property
    Private _Coeficiente As Global.System.Double

    Partial Private Sub OnCoeficienteChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCoeficienteChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property CoeficienteAnterior() As Global.System.Double
        Get
            Return Me._CoeficienteAnterior
        End Get
        Set
            OnCoeficienteAnteriorChanging(value)
            ReportPropertyChanging("CoeficienteAnterior")
            Me._CoeficienteAnterior = StructuralObject.SetValidValue(value,"CoeficienteAnterior")
            ReportPropertyChanged("CoeficienteAnterior")
            OnCoeficienteAnteriorChanged()
        End Set
    End Property
    Private _CoeficienteAnterior As Global.System.Double

    Partial Private Sub OnCoeficienteAnteriorChanging(ByVal value As Global.System.Double)
    End Sub
    Partial Private Sub OnCoeficienteAnteriorChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property MostrarEnESS() As Global.System.Boolean
        Get
            Return Me._MostrarEnESS
        End Get
        Set
            OnMostrarEnESSChanging(value)
            ReportPropertyChanging("MostrarEnESS")
            Me._MostrarEnESS = StructuralObject.SetValidValue(value,"MostrarEnESS")
            ReportPropertyChanged("MostrarEnESS")
            OnMostrarEnESSChanged()
        End Set
    End Property
    Private _MostrarEnESS As Global.System.Boolean

    Partial Private Sub OnMostrarEnESSChanging(ByVal value As Global.System.Boolean)
    End Sub
    Partial Private Sub OnMostrarEnESSChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property CodigoFasesCalculoMultiple() As Global.System.String
        Get
            Return Me._CodigoFasesCalculoMultiple
        End Get
        Set
            OnCodigoFasesCalculoMultipleChanging(value)
            ReportPropertyChanging("CodigoFasesCalculoMultiple")
            Me._CodigoFasesCalculoMultiple = StructuralObject.SetValidValue(value, true,"CodigoFasesCalculoMultiple")
            ReportPropertyChanged("CodigoFasesCalculoMultiple")
            OnCodigoFasesCalculoMultipleChanged()
        End Set
    End Property
    Private _CodigoFasesCalculoMultiple As Global.System.String

    Partial Private Sub OnCodigoFasesCalculoMultipleChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnCodigoFasesCalculoMultipleChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Abreviatura() As Global.System.String
        Get
            Return Me._Abreviatura
        End Get
        Set
            OnAbreviaturaChanging(value)
            ReportPropertyChanging("Abreviatura")
            Me._Abreviatura = StructuralObject.SetValidValue(value, true,"Abreviatura")
            ReportPropertyChanged("Abreviatura")
            OnAbreviaturaChanged()
        End Set
    End Property
    Private _Abreviatura As Global.System.String

    Partial Private Sub OnAbreviaturaChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnAbreviaturaChanged()
    End Sub
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),SoapIgnoreAttribute(),DataMemberAttribute(),EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposdocumentosSOLDEREL_fasescostesvisado", "tiposdocumentosSOLDEREL")>
    Public Property tiposdocumentosSOLDEREL() As EntityCollection(Of tiposdocumentosSOLDEREL)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_fasescostesvisado", "tiposdocumentosSOLDEREL")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_fasescostesvisado", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property

    #End Region

End Class

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Favoritos")>
<Serializable(), DataContract(IsReference:=True)>
Partial Public Class Favoritos
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Favoritos object.
    '''</summary>
    '''<param name="idFavoritos">Initial value of the idFavoritos property.</param>
    '''<param name="nIF">Initial value of the NIF property.</param>
    '''<param name="titulo">Initial value of the Titulo property.</param>
    '''<param name="idPublicacion">Initial value of the idPublicacion property.</param>
    Public Shared Function CreateFavoritos(ByVal idFavoritos As Global.System.Int32, ByVal nIF As Global.System.String, ByVal titulo As Global.System.String, ByVal idPublicacion As Global.System.Int32) As Favoritos
        Dim nuevoFavorito As New Favoritos()
        nuevoFavorito.idFavoritos = idFavoritos
        nuevoFavorito.NIF = nIF
        nuevoFavorito.Titulo = titulo
        nuevoFavorito.idPublicacion = idPublicacion
        Return nuevoFavorito
    End Function

    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idFavoritos() As Global.System.Int32
        Get
            Return Me._idFavoritos
        End Get
        Set
            If (Me._idFavoritos = value) Then
                Return
            End If
            OnidFavoritosChanging(value)
            ReportPropertyChanging("idFavoritos")
            Me._idFavoritos = StructuralObject.SetValidValue(value,"idFavoritos")
            ReportPropertyChanged("idFavoritos")
            OnidFavoritosChanged()
        End Set
    End Property
    Private _idFavoritos As Global.System.Int32

    Partial Private Sub OnidFavoritosChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidFavoritosChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property NIF() As Global.System.String
        Get
            Return Me._NIF
        End Get
        Set
            OnNIFChanging(value)
            ReportPropertyChanging("NIF")
            Me._NIF = StructuralObject.SetValidValue(value, false,"NIF")
            ReportPropertyChanged("NIF")
            OnNIFChanged()
        End Set
    End Property
    Private _NIF As Global.System.String

    Partial Private Sub OnNIFChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnNIFChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property Titulo() As Global.System.String
        Get
            Return Me._Titulo
        End Get
        Set
            OnTituloChanging(value)
            ReportPropertyChanging("Titulo")
            Me._Titulo = StructuralObject.SetValidValue(value, false,"Titulo")
            ReportPropertyChanged("Titulo")
            OnTituloChanged()
        End Set
    End Property
    Private _Titulo As Global.System.String

    Partial Private Sub OnTituloChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnTituloChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idPublicacion() As Global.System.Int32
        Get
            Return Me._idPublicacion
        End Get
        Set
            OnidPublicacionChanging(value)
            ReportPropertyChanging("idPublicacion")
            Me._idPublicacion = StructuralObject.SetValidValue(value,"idPublicacion")
            ReportPropertyChanged("idPublicacion")
            OnidPublicacionChanged()
        End Set
    End Property
    Private _idPublicacion As Global.System.Int32

    Partial Private Sub OnidPublicacionChanging(ByVal value As Global.System.Int32)
    End Sub
    Partial Private Sub OnidPublicacionChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property url() As Global.System.String
        Get
            Return Me._url
        End Get
        Set
            OnurlChanging(value)
            ReportPropertyChanging("url")
            Me._url = StructuralObject.SetValidValue(value, true,"url")
            ReportPropertyChanged("url")
            OnurlChanged()
        End Set
    End Property
    Private _url As Global.System.String

    Partial Private Sub OnurlChanging(ByVal value As Global.System.String)
    End Sub
    Partial Private Sub OnurlChanged()
    End Sub

    #End Region

End Class
