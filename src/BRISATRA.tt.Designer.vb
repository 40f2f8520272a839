<Global.System.Serializable()>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="TiposDocumentos")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Partial Public Class TiposDocumentos
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    Public Shared Function CreateTiposDocumentos(ByVal idTipoDocumento As Integer, ByVal faseCOOSS As Boolean, ByVal faseDIREEJEC As Boolean, ByVal faseDIREOBRA As Boolean, ByVal faseESSEBSS As Boolean, ByVal faseFUNICA As Boolean, ByVal fasePBASICO As Boolean, ByVal fasePEJECUCION As Boolean, ByVal fasePROYECTO As Boolean, ByVal grupoIntermedio As Boolean, ByVal pedirDescripcion As Boolean, ByVal requiereGestionGMU As Boolean, ByVal precioMinimoGR0 As Double, ByVal precioMinimoGR1 As Double, ByVal precioMinimoGR2 As Double, ByVal precioMinimoGR3 As Double, ByVal clase As Integer) As TiposDocumentos
        Dim nuevoTipoDocumento As New TiposDocumentos()
        nuevoTipoDocumento.idTipoDocumento = idTipoDocumento
        nuevoTipoDocumento.FaseCOOSS = faseCOOSS
        nuevoTipoDocumento.FaseDIREEJEC = faseDIREEJEC
        nuevoTipoDocumento.FaseDIREOBRA = faseDIREOBRA
        nuevoTipoDocumento.FaseESSEBSS = faseESSEBSS
        nuevoTipoDocumento.FaseFUNICA = faseFUNICA
        nuevoTipoDocumento.FasePBASICO = fasePBASICO
        nuevoTipoDocumento.FasePEJECUCION = fasePEJECUCION
        nuevoTipoDocumento.FasePROYECTO = fasePROYECTO
        nuevoTipoDocumento.GrupoIntermedio = grupoIntermedio
        nuevoTipoDocumento.PedirDescripcion = pedirDescripcion
        nuevoTipoDocumento.RequiereGestionGMU = requiereGestionGMU
        nuevoTipoDocumento.PrecioMinimoGR0 = precioMinimoGR0
        nuevoTipoDocumento.PrecioMinimoGR1 = precioMinimoGR1
        nuevoTipoDocumento.PrecioMinimoGR2 = precioMinimoGR2
        nuevoTipoDocumento.PrecioMinimoGR3 = precioMinimoGR3
        nuevoTipoDocumento.Clase = clase
        Return nuevoTipoDocumento
    End Function

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoDocumento() As Integer
        Get
            Return Me._idTipoDocumento
        End Get
        Set(ByVal value As Integer)
            If (Me._idTipoDocumento <> value) Then
                Me.ReportPropertyChanging("idTipoDocumento")
                Me._idTipoDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDocumento")
                Me.ReportPropertyChanged("idTipoDocumento")
            End If
        End Set
    End Property
    Private _idTipoDocumento As Integer

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idGrupoTrabajo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupoTrabajo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idGrupoTrabajo")
            Me._idGrupoTrabajo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupoTrabajo")
            Me.ReportPropertyChanged("idGrupoTrabajo")
        End Set
    End Property
    Private _idGrupoTrabajo As Global.System.Nullable(Of Integer)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TextoAyuda() As String
        Get
            Return Me._TextoAyuda
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TextoAyuda")
            Me._TextoAyuda = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "TextoAyuda")
            Me.ReportPropertyChanged("TextoAyuda")
        End Set
    End Property
    Private _TextoAyuda As String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FaseCOOSS() As Boolean
        Get
            Return Me._FaseCOOSS
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FaseCOOSS")
            Me._FaseCOOSS = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FaseCOOSS")
            Me.ReportPropertyChanged("FaseCOOSS")
        End Set
    End Property
    Private _FaseCOOSS As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FaseDIREEJEC() As Boolean
        Get
            Return Me._FaseDIREEJEC
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FaseDIREEJEC")
            Me._FaseDIREEJEC = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FaseDIREEJEC")
            Me.ReportPropertyChanged("FaseDIREEJEC")
        End Set
    End Property
    Private _FaseDIREEJEC As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FaseDIREOBRA() As Boolean
        Get
            Return Me._FaseDIREOBRA
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FaseDIREOBRA")
            Me._FaseDIREOBRA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FaseDIREOBRA")
            Me.ReportPropertyChanged("FaseDIREOBRA")
        End Set
    End Property
    Private _FaseDIREOBRA As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FaseESSEBSS() As Boolean
        Get
            Return Me._FaseESSEBSS
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FaseESSEBSS")
            Me._FaseESSEBSS = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FaseESSEBSS")
            Me.ReportPropertyChanged("FaseESSEBSS")
        End Set
    End Property
    Private _FaseESSEBSS As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FaseFUNICA() As Boolean
        Get
            Return Me._FaseFUNICA
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FaseFUNICA")
            Me._FaseFUNICA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FaseFUNICA")
            Me.ReportPropertyChanged("FaseFUNICA")
        End Set
    End Property
    Private _FaseFUNICA As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FasePBASICO() As Boolean
        Get
            Return Me._FasePBASICO
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FasePBASICO")
            Me._FasePBASICO = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FasePBASICO")
            Me.ReportPropertyChanged("FasePBASICO")
        End Set
    End Property
    Private _FasePBASICO As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FasePEJECUCION() As Boolean
        Get
            Return Me._FasePEJECUCION
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FasePEJECUCION")
            Me._FasePEJECUCION = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FasePEJECUCION")
            Me.ReportPropertyChanged("FasePEJECUCION")
        End Set
    End Property
    Private _FasePEJECUCION As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FasePROYECTO() As Boolean
        Get
            Return Me._FasePROYECTO
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("FasePROYECTO")
            Me._FasePROYECTO = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FasePROYECTO")
            Me.ReportPropertyChanged("FasePROYECTO")
        End Set
    End Property
    Private _FasePROYECTO As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Orden() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Orden
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("Orden")
            Me._Orden = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Global.System.Nullable(Of Integer)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Importe() As Global.System.Nullable(Of Double)
        Get
            Return Me._Importe
        End Get
        Set(ByVal value As Global.System.Nullable(Of Double))
            Me.ReportPropertyChanging("Importe")
            Me._Importe = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Double)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TipoImporte() As String
        Get
            Return Me._TipoImporte
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TipoImporte")
            Me._TipoImporte = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "TipoImporte")
            Me.ReportPropertyChanged("TipoImporte")
        End Set
    End Property
    Private _TipoImporte As String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property GrupoIntermedio() As Boolean
        Get
            Return Me._GrupoIntermedio
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("GrupoIntermedio")
            Me._GrupoIntermedio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "GrupoIntermedio")
            Me.ReportPropertyChanged("GrupoIntermedio")
        End Set
    End Property
    Private _GrupoIntermedio As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PedirDescripcion() As Boolean
        Get
            Return Me._PedirDescripcion
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("PedirDescripcion")
            Me._PedirDescripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PedirDescripcion")
            Me.ReportPropertyChanged("PedirDescripcion")
        End Set
    End Property
    Private _PedirDescripcion As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PorcentajeSubvencionSucesivos() As Global.System.Nullable(Of Double)
        Get
            Return Me._PorcentajeSubvencionSucesivos
        End Get
        Set(ByVal value As Global.System.Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeSubvencionSucesivos")
            Me._PorcentajeSubvencionSucesivos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PorcentajeSubvencionSucesivos")
            Me.ReportPropertyChanged("PorcentajeSubvencionSucesivos")
        End Set
    End Property
    Private _PorcentajeSubvencionSucesivos As Global.System.Nullable(Of Double)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RequiereGestionGMU() As Boolean
        Get
            Return Me._RequiereGestionGMU
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("RequiereGestionGMU")
            Me._RequiereGestionGMU = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "RequiereGestionGMU")
            Me.ReportPropertyChanged("RequiereGestionGMU")
        End Set
    End Property
    Private _RequiereGestionGMU As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FormulaCalculo() As String
        Get
            Return Me._FormulaCalculo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("FormulaCalculo")
            Me._FormulaCalculo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "FormulaCalculo")
            Me.ReportPropertyChanged("FormulaCalculo")
        End Set
    End Property
    Private _FormulaCalculo As String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CoeficienteFase() As Global.System.Nullable(Of Double)
        Get
            Return Me._CoeficienteFase
        End Get
        Set(ByVal value As Global.System.Nullable(Of Double))
            Me.ReportPropertyChanging("CoeficienteFase")
            Me._CoeficienteFase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CoeficienteFase")
            Me.ReportPropertyChanged("CoeficienteFase")
        End Set
    End Property
    Private _CoeficienteFase As Global.System.Nullable(Of Double)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idGrupoNotasVisado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupoNotasVisado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idGrupoNotasVisado")
            Me._idGrupoNotasVisado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupoNotasVisado")
            Me.ReportPropertyChanged("idGrupoNotasVisado")
        End Set
    End Property
    Private _idGrupoNotasVisado As Global.System.Nullable(Of Integer)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PrecioMinimoGR0() As Double
        Get
            Return Me._PrecioMinimoGR0
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioMinimoGR0")
            Me._PrecioMinimoGR0 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioMinimoGR0")
            Me.ReportPropertyChanged("PrecioMinimoGR0")
        End Set
    End Property
    Private _PrecioMinimoGR0 As Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PrecioMinimoGR1() As Double
        Get
            Return Me._PrecioMinimoGR1
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioMinimoGR1")
            Me._PrecioMinimoGR1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioMinimoGR1")
            Me.ReportPropertyChanged("PrecioMinimoGR1")
        End Set
    End Property
    Private _PrecioMinimoGR1 As Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PrecioMinimoGR2() As Double
        Get
            Return Me._PrecioMinimoGR2
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioMinimoGR2")
            Me._PrecioMinimoGR2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioMinimoGR2")
            Me.ReportPropertyChanged("PrecioMinimoGR2")
        End Set
    End Property
    Private _PrecioMinimoGR2 As Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PrecioMinimoGR3() As Double
        Get
            Return Me._PrecioMinimoGR3
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("PrecioMinimoGR3")
            Me._PrecioMinimoGR3 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrecioMinimoGR3")
            Me.ReportPropertyChanged("PrecioMinimoGR3")
        End Set
    End Property
    Private _PrecioMinimoGR3 As Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CoeficienteFaseAnterior() As Global.System.Nullable(Of Double)
        Get
            Return Me._CoeficienteFaseAnterior
        End Get
        Set(ByVal value As Global.System.Nullable(Of Double))
            Me.ReportPropertyChanging("CoeficienteFaseAnterior")
            Me._CoeficienteFaseAnterior = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CoeficienteFaseAnterior")
            Me.ReportPropertyChanged("CoeficienteFaseAnterior")
        End Set
    End Property
    Private _CoeficienteFaseAnterior As Global.System.Nullable(Of Double)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Clase() As Integer
        Get
            Return Me._Clase
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("Clase")
            Me._Clase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Clase")
            Me.ReportPropertyChanged("Clase")
        End Set
    End Property
    Private _Clase As Integer

    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desgloseusos_TiposDocumentos", "desgloseusos")>
    Public Property desgloseusos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of desgloseusos)
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desgloseusos)("BRISATRAModel.FK_desgloseusos_TiposDocumentos", "desgloseusos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of desgloseusos))
            If (Not value Is Nothing) Then
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desgloseusos)("BRISATRAModel.FK_desgloseusos_TiposDocumentos", "desgloseusos", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Documentos_TiposDocumentos", "Documentos")>
    Public Property Documentos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Documentos)
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_TiposDocumentos", "Documentos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Documentos))
            If (Not value Is Nothing) Then
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_TiposDocumentos", "Documentos", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_EstructuraDocumentoBase_TiposDocumentos", "EstructuraDocumentoBase")>
    Public Property EstructuraDocumentoBase() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of EstructuraDocumentoBase)
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_TiposDocumentos", "EstructuraDocumentoBase")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of EstructuraDocumentoBase))
            If (Not value Is Nothing) Then
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of EstructuraDocumentoBase)("BRISATRAModel.FK_EstructuraDocumentoBase_TiposDocumentos", "EstructuraDocumentoBase", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposDocumentos_gruposnotasvisado", "gruposnotasvisado")>
    Public Property gruposnotasvisado() As gruposnotasvisado
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposnotasvisado)("BRISATRAModel.FK_TiposDocumentos_gruposnotasvisado", "gruposnotasvisado").Value
        End Get
        Set(value As gruposnotasvisado)
            DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposnotasvisado)("BRISATRAModel.FK_TiposDocumentos_gruposnotasvisado", "gruposnotasvisado").Value = value
        End Set
    End Property
    <Global.System.ComponentModel.Browsable(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property gruposnotasvisadoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposnotasvisado)
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposnotasvisado)("BRISATRAModel.FK_TiposDocumentos_gruposnotasvisado", "gruposnotasvisado")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposnotasvisado))
            If (Not value Is Nothing) Then
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposnotasvisado)("BRISATRAModel.FK_TiposDocumentos_gruposnotasvisado", "gruposnotasvisado", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "TiposDocC_GruposTrabajo", "GruposTrabajo")>
    Public Property GruposTrabajo() As GruposTrabajo
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposTrabajo)("BRISATRAModel.TiposDocC_GruposTrabajo", "GruposTrabajo").Value
        End Get
        Set(value As GruposTrabajo)
            DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposTrabajo)("BRISATRAModel.TiposDocC_GruposTrabajo", "GruposTrabajo").Value = value
        End Set
    End Property
    <Global.System.ComponentModel.Browsable(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property GruposTrabajoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of GruposTrabajo)
        Get
            Return DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of GruposTrabajo)("BRISATRAModel.TiposDocC_GruposTrabajo", "GruposTrabajo")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of GruposTrabajo))
            If (Not value Is Nothing) Then
                DirectCast(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of GruposTrabajo)("BRISATRAModel.TiposDocC_GruposTrabajo", "GruposTrabajo", value)
            End If
        End Set
    End Property
End Class
