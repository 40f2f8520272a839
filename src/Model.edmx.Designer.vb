<Global.System.Serializable(),
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_tiposdocumentoscoas"),
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class v_hp_tiposdocumentoscoas
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Crear un nuevo objeto v_hp_tiposdocumentoscoas.
    '''</summary>
    '''<param name="idTipoDocumentosCOAS">Valor inicial de la propiedad idTipoDocumentosCOAS.</param>
    '''<param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    '''<param name="mantenerFirmasAnteriores">Valor inicial de la propiedad MantenerFirmasAnteriores.</param>
    '''<param name="esProyecto">Valor inicial de la propiedad EsProyecto.</param>
    '''<param name="excuirFirmaCOAS">Valor inicial de la propiedad ExcuirFirmaCOAS.</param>
    '''<param name="abreExpediente">Valor inicial de la propiedad AbreExpediente.</param>
    '''<param name="cierreFormalExpediente">Valor inicial de la propiedad CierreFormalExpediente.</param>
    '''<param name="minutaACuentaDireccion">Valor inicial de la propiedad MinutaACuentaDireccion.</param>
    '''<param name="tasaDocumentacion">Valor inicial de la propiedad TasaDocumentacion.</param>
    '''<param name="cierreEconomicoExpediente">Valor inicial de la propiedad CierreEconomicoExpediente.</param>
    '''<param name="proponeMinutaProvisionFondos">Valor inicial de la propiedad ProponeMinutaProvisionFondos.</param>
    '''<param name="avisoProvisionFondos">Valor inicial de la propiedad AvisoProvisionFondos.</param>
    '''<param name="importaHonorariosUltEncargo">Valor inicial de la propiedad ImportaHonorariosUltEncargo.</param>
    '''<param name="plazoVisado2Dias">Valor inicial de la propiedad PlazoVisado2Dias.</param>
    '''<param name="fechaVisadoProyEjecExp">Valor inicial de la propiedad FechaVisadoProyEjecExp.</param>
    '''<param name="liquidacionConActualizacion">Valor inicial de la propiedad LiquidacionConActualizacion.</param>
    '''<param name="puedeIncluirMinuta">Valor inicial de la propiedad PuedeIncluirMinuta.</param>
    '''<param name="plazoVisado5Dias">Valor inicial de la propiedad PlazoVisado5Dias.</param>
    '''<param name="anulaMisionParcial">Valor inicial de la propiedad AnulaMisionParcial.</param>
    '''<param name="sRC">Valor inicial de la propiedad SRC.</param>
    '''<param name="cuentaParaEstadisticas">Valor inicial de la propiedad CuentaParaEstadisticas.</param>
    '''<param name="sePermiteVisadoRapido">Valor inicial de la propiedad SePermiteVisadoRapido.</param>
    '''<param name="libre1">Valor inicial de la propiedad Libre1.</param>
    '''<param name="anulado">Valor inicial de la propiedad Anulado.</param>
    '''<param name="idFase">Valor inicial de la propiedad idFase.</param>
    '''<param name="coeficiente1">Valor inicial de la propiedad Coeficiente1.</param>
    '''<param name="coeficiente2">Valor inicial de la propiedad Coeficiente2.</param>
    '''<param name="grupoCostesVisado">Valor inicial de la propiedad GrupoCostesVisado.</param>
    '''<param name="subGrupoCostesVisado">Valor inicial de la propiedad SubGrupoCostesVisado.</param>
    Public Shared Function Createv_hp_tiposdocumentoscoas(idTipoDocumentosCOAS As Global.System.Int32, descripcion As Global.System.String, mantenerFirmasAnteriores As Global.System.Boolean, esProyecto As Global.System.Boolean, excuirFirmaCOAS As Global.System.Boolean, abreExpediente As Global.System.Boolean, cierreFormalExpediente As Global.System.Boolean, minutaACuentaDireccion As Global.System.Boolean, tasaDocumentacion As Global.System.Boolean, cierreEconomicoExpediente As Global.System.Boolean, proponeMinutaProvisionFondos As Global.System.Boolean, avisoProvisionFondos As Global.System.Boolean, importaHonorariosUltEncargo As Global.System.Boolean, plazoVisado2Dias As Global.System.Boolean, fechaVisadoProyEjecExp As Global.System.Boolean, liquidacionConActualizacion As Global.System.Boolean, puedeIncluirMinuta As Global.System.Boolean, plazoVisado5Dias As Global.System.Boolean, anulaMisionParcial As Global.System.Boolean, sRC As Global.System.Boolean, cuentaParaEstadisticas As Global.System.Boolean, sePermiteVisadoRapido As Global.System.Boolean, libre1 As Global.System.Double, anulado As Global.System.Boolean, idFase As Global.System.Int32, coeficiente1 As Global.System.Double, coeficiente2 As Global.System.Double, grupoCostesVisado As Global.System.Int32, subGrupoCostesVisado As Global.System.Int32) As v_hp_tiposdocumentoscoas
        Dim v_hp_tiposdocumentoscoas As New v_hp_tiposdocumentoscoas()
        v_hp_tiposdocumentoscoas.idTipoDocumentosCOAS = idTipoDocumentosCOAS
        v_hp_tiposdocumentoscoas.Descripcion = descripcion
        v_hp_tiposdocumentoscoas.MantenerFirmasAnteriores = mantenerFirmasAnteriores
        v_hp_tiposdocumentoscoas.EsProyecto = esProyecto
        v_hp_tiposdocumentoscoas.ExcuirFirmaCOAS = excuirFirmaCOAS
        v_hp_tiposdocumentoscoas.AbreExpediente = abreExpediente
        v_hp_tiposdocumentoscoas.CierreFormalExpediente = cierreFormalExpediente
        v_hp_tiposdocumentoscoas.MinutaACuentaDireccion = minutaACuentaDireccion
        v_hp_tiposdocumentoscoas.TasaDocumentacion = tasaDocumentacion
        v_hp_tiposdocumentoscoas.CierreEconomicoExpediente = cierreEconomicoExpediente
        v_hp_tiposdocumentoscoas.ProponeMinutaProvisionFondos = proponeMinutaProvisionFondos
        v_hp_tiposdocumentoscoas.AvisoProvisionFondos = avisoProvisionFondos
        v_hp_tiposdocumentoscoas.ImportaHonorariosUltEncargo = importaHonorariosUltEncargo
        v_hp_tiposdocumentoscoas.PlazoVisado2Dias = plazoVisado2Dias
        v_hp_tiposdocumentoscoas.FechaVisadoProyEjecExp = fechaVisadoProyEjecExp
        v_hp_tiposdocumentoscoas.LiquidacionConActualizacion = liquidacionConActualizacion
        v_hp_tiposdocumentoscoas.PuedeIncluirMinuta = puedeIncluirMinuta
        v_hp_tiposdocumentoscoas.PlazoVisado5Dias = plazoVisado5Dias
        v_hp_tiposdocumentoscoas.AnulaMisionParcial = anulaMisionParcial
        v_hp_tiposdocumentoscoas.SRC = sRC
        v_hp_tiposdocumentoscoas.CuentaParaEstadisticas = cuentaParaEstadisticas
        v_hp_tiposdocumentoscoas.SePermiteVisadoRapido = sePermiteVisadoRapido
        v_hp_tiposdocumentoscoas.Libre1 = libre1
        v_hp_tiposdocumentoscoas.Anulado = anulado
        v_hp_tiposdocumentoscoas.idFase = idFase
        v_hp_tiposdocumentoscoas.Coeficiente1 = coeficiente1
        v_hp_tiposdocumentoscoas.Coeficiente2 = coeficiente2
        v_hp_tiposdocumentoscoas.GrupoCostesVisado = grupoCostesVisado
        v_hp_tiposdocumentoscoas.SubGrupoCostesVisado = subGrupoCostesVisado
        Return v_hp_tiposdocumentoscoas
    End Function

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoDocumentosCOAS() As Global.System.Int32
        Get
            Return Me._idTipoDocumentosCOAS
        End Get
        Set
            If (Me._idTipoDocumentosCOAS <> value) Then
                Me.ReportPropertyChanging("idTipoDocumentosCOAS")
                Me._idTipoDocumentosCOAS = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDocumentosCOAS")
                Me.ReportPropertyChanged("idTipoDocumentosCOAS")
            End If
        End Set
    End Property
    Private _idTipoDocumentosCOAS As Global.System.Int32

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            If (Me._Descripcion <> value) Then
                Me.ReportPropertyChanging("Descripcion")
                Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Descripcion")
                Me.ReportPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property MantenerFirmasAnteriores() As Global.System.Boolean
        Get
            Return Me._MantenerFirmasAnteriores
        End Get
        Set
            If (Me._MantenerFirmasAnteriores <> value) Then
                Me.ReportPropertyChanging("MantenerFirmasAnteriores")
                Me._MantenerFirmasAnteriores = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "MantenerFirmasAnteriores")
                Me.ReportPropertyChanged("MantenerFirmasAnteriores")
            End If
        End Set
    End Property
    Private _MantenerFirmasAnteriores As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EsProyecto() As Global.System.Boolean
        Get
            Return Me._EsProyecto
        End Get
        Set
            If (Me._EsProyecto <> value) Then
                Me.ReportPropertyChanging("EsProyecto")
                Me._EsProyecto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "EsProyecto")
                Me.ReportPropertyChanged("EsProyecto")
            End If
        End Set
    End Property
    Private _EsProyecto As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ExcuirFirmaCOAS() As Global.System.Boolean
        Get
            Return Me._ExcuirFirmaCOAS
        End Get
        Set
            If (Me._ExcuirFirmaCOAS <> value) Then
                Me.ReportPropertyChanging("ExcuirFirmaCOAS")
                Me._ExcuirFirmaCOAS = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ExcuirFirmaCOAS")
                Me.ReportPropertyChanged("ExcuirFirmaCOAS")
            End If
        End Set
    End Property
    Private _ExcuirFirmaCOAS As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Grupo() As Global.System.String
        Get
            Return Me._Grupo
        End Get
        Set
            Me.ReportPropertyChanging("Grupo")
            Me._Grupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Grupo")
            Me.ReportPropertyChanged("Grupo")
        End Set
    End Property
    Private _Grupo As Global.System.String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Subgrupo() As Global.System.String
        Get
            Return Me._Subgrupo
        End Get
        Set
            Me.ReportPropertyChanging("Subgrupo")
            Me._Subgrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Subgrupo")
            Me.ReportPropertyChanged("Subgrupo")
        End Set
    End Property
    Private _Subgrupo As Global.System.String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClaseDocumento() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._ClaseDocumento
        End Get
        Set
            Me.ReportPropertyChanging("ClaseDocumento")
            Me._ClaseDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ClaseDocumento")
            Me.ReportPropertyChanged("ClaseDocumento")
        End Set
    End Property
    Private _ClaseDocumento As Global.System.Nullable(Of Global.System.Int32)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property LibroOrdenes() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._LibroOrdenes
        End Get
        Set
            Me.ReportPropertyChanging("LibroOrdenes")
            Me._LibroOrdenes = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "LibroOrdenes")
            Me.ReportPropertyChanged("LibroOrdenes")
        End Set
    End Property
    Private _LibroOrdenes As Global.System.Nullable(Of Global.System.Boolean)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TieneCosteVisado() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._TieneCosteVisado
        End Get
        Set
            Me.ReportPropertyChanging("TieneCosteVisado")
            Me._TieneCosteVisado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TieneCosteVisado")
            Me.ReportPropertyChanged("TieneCosteVisado")
        End Set
    End Property
    Private _TieneCosteVisado As Global.System.Nullable(Of Global.System.Boolean)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClaseDocumentoSegunFase() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._ClaseDocumentoSegunFase
        End Get
        Set
            Me.ReportPropertyChanging("ClaseDocumentoSegunFase")
            Me._ClaseDocumentoSegunFase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ClaseDocumentoSegunFase")
            Me.ReportPropertyChanged("ClaseDocumentoSegunFase")
        End Set
    End Property
    Private _ClaseDocumentoSegunFase As Global.System.Nullable(Of Global.System.Int32)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TipoSellado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._TipoSellado
        End Get
        Set
            Me.ReportPropertyChanging("TipoSellado")
            Me._TipoSellado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TipoSellado")
            Me.ReportPropertyChanged("TipoSellado")
        End Set
    End Property
    Private _TipoSellado As Global.System.Nullable(Of Global.System.Int32)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property MaximoDiasParaVisar() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._MaximoDiasParaVisar
        End Get
        Set
            Me.ReportPropertyChanging("MaximoDiasParaVisar")
            Me._MaximoDiasParaVisar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "MaximoDiasParaVisar")
            Me.ReportPropertyChanged("MaximoDiasParaVisar")
        End Set
    End Property
    Private _MaximoDiasParaVisar As Global.System.Nullable(Of Global.System.Int32)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DescripcionExtendida() As Global.System.String
        Get
            Return Me._DescripcionExtendida
        End Get
        Set
            Me.ReportPropertyChanging("DescripcionExtendida")
            Me._DescripcionExtendida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "DescripcionExtendida")
            Me.ReportPropertyChanged("DescripcionExtendida")
        End Set
    End Property
    Private _DescripcionExtendida As Global.System.String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property VisibleEnWeb() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._VisibleEnWeb
        End Get
        Set
            Me.ReportPropertyChanging("VisibleEnWeb")
            Me._VisibleEnWeb = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "VisibleEnWeb")
            Me.ReportPropertyChanged("VisibleEnWeb")
        End Set
    End Property
    Private _VisibleEnWeb As Global.System.Nullable(Of Global.System.Boolean)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idTipoDocumentoPadre() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTipoDocumentoPadre
        End Get
        Set
            Me.ReportPropertyChanging("idTipoDocumentoPadre")
            Me._idTipoDocumentoPadre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDocumentoPadre")
            Me.ReportPropertyChanged("idTipoDocumentoPadre")
        End Set
    End Property
    Private _idTipoDocumentoPadre As Global.System.Nullable(Of Global.System.Int32)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AbreExpediente() As Global.System.Boolean
        Get
            Return Me._AbreExpediente
        End Get
        Set
            If (Me._AbreExpediente <> value) Then
                Me.ReportPropertyChanging("AbreExpediente")
                Me._AbreExpediente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "AbreExpediente")
                Me.ReportPropertyChanged("AbreExpediente")
            End If
        End Set
    End Property
    Private _AbreExpediente As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CierreFormalExpediente() As Global.System.Boolean
        Get
            Return Me._CierreFormalExpediente
        End Get
        Set
            If (Me._CierreFormalExpediente <> value) Then
                Me.ReportPropertyChanging("CierreFormalExpediente")
                Me._CierreFormalExpediente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CierreFormalExpediente")
                Me.ReportPropertyChanged("CierreFormalExpediente")
            End If
        End Set
    End Property
    Private _CierreFormalExpediente As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property MinutaACuentaDireccion() As Global.System.Boolean
        Get
            Return Me._MinutaACuentaDireccion
        End Get
        Set
            If (Me._MinutaACuentaDireccion <> value) Then
                Me.ReportPropertyChanging("MinutaACuentaDireccion")
                Me._MinutaACuentaDireccion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "MinutaACuentaDireccion")
                Me.ReportPropertyChanged("MinutaACuentaDireccion")
            End If
        End Set
    End Property
    Private _MinutaACuentaDireccion As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TasaDocumentacion() As Global.System.Boolean
        Get
            Return Me._TasaDocumentacion
        End Get
        Set
            If (Me._TasaDocumentacion <> value) Then
                Me.ReportPropertyChanging("TasaDocumentacion")
                Me._TasaDocumentacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TasaDocumentacion")
                Me.ReportPropertyChanged("TasaDocumentacion")
            End If
        End Set
    End Property
    Private _TasaDocumentacion As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CierreEconomicoExpediente() As Global.System.Boolean
        Get
            Return Me._CierreEconomicoExpediente
        End Get
        Set
            If (Me._CierreEconomicoExpediente <> value) Then
                Me.ReportPropertyChanging("CierreEconomicoExpediente")
                Me._CierreEconomicoExpediente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CierreEconomicoExpediente")
                Me.ReportPropertyChanged("CierreEconomicoExpediente")
            End If
        End Set
    End Property
    Private _CierreEconomicoExpediente As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ProponeMinutaProvisionFondos() As Global.System.Boolean
        Get
            Return Me._ProponeMinutaProvisionFondos
        End Get
        Set
            If (Me._ProponeMinutaProvisionFondos <> value) Then
                Me.ReportPropertyChanging("ProponeMinutaProvisionFondos")
                Me._ProponeMinutaProvisionFondos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ProponeMinutaProvisionFondos")
                Me.ReportPropertyChanged("ProponeMinutaProvisionFondos")
            End If
        End Set
    End Property
    Private _ProponeMinutaProvisionFondos As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AvisoProvisionFondos() As Global.System.Boolean
        Get
            Return Me._AvisoProvisionFondos
        End Get
        Set
            If (Me._AvisoProvisionFondos <> value) Then
                Me.ReportPropertyChanging("AvisoProvisionFondos")
                Me._AvisoProvisionFondos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "AvisoProvisionFondos")
                Me.ReportPropertyChanged("AvisoProvisionFondos")
            End If
        End Set
    End Property
    Private _AvisoProvisionFondos As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ImportaHonorariosUltEncargo() As Global.System.Boolean
        Get
            Return Me._ImportaHonorariosUltEncargo
        End Get
        Set
            If (Me._ImportaHonorariosUltEncargo <> value) Then
                Me.ReportPropertyChanging("ImportaHonorariosUltEncargo")
                Me._ImportaHonorariosUltEncargo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ImportaHonorariosUltEncargo")
                Me.ReportPropertyChanged("ImportaHonorariosUltEncargo")
            End If
        End Set
    End Property
    Private _ImportaHonorariosUltEncargo As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PlazoVisado2Dias() As Global.System.Boolean
        Get
            Return Me._PlazoVisado2Dias
        End Get
        Set
            If (Me._PlazoVisado2Dias <> value) Then
                Me.ReportPropertyChanging("PlazoVisado2Dias")
                Me._PlazoVisado2Dias = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PlazoVisado2Dias")
                Me.ReportPropertyChanged("PlazoVisado2Dias")
            End If
        End Set
    End Property
    Private _PlazoVisado2Dias As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaVisadoProyEjecExp() As Global.System.Boolean
        Get
            Return Me._FechaVisadoProyEjecExp
        End Get
        Set
            If (Me._FechaVisadoProyEjecExp <> value) Then
                Me.ReportPropertyChanging("FechaVisadoProyEjecExp")
                Me._FechaVisadoProyEjecExp = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaVisadoProyEjecExp")
                Me.ReportPropertyChanged("FechaVisadoProyEjecExp")
            End If
        End Set
    End Property
    Private _FechaVisadoProyEjecExp As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property LiquidacionConActualizacion() As Global.System.Boolean
        Get
            Return Me._LiquidacionConActualizacion
        End Get
        Set
            If (Me._LiquidacionConActualizacion <> value) Then
                Me.ReportPropertyChanging("LiquidacionConActualizacion")
                Me._LiquidacionConActualizacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "LiquidacionConActualizacion")
                Me.ReportPropertyChanged("LiquidacionConActualizacion")
            End If
        End Set
    End Property
    Private _LiquidacionConActualizacion As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PuedeIncluirMinuta() As Global.System.Boolean
        Get
            Return Me._PuedeIncluirMinuta
        End Get
        Set
            If (Me._PuedeIncluirMinuta <> value) Then
                Me.ReportPropertyChanging("PuedeIncluirMinuta")
                Me._PuedeIncluirMinuta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PuedeIncluirMinuta")
                Me.ReportPropertyChanged("PuedeIncluirMinuta")
            End If
        End Set
    End Property
    Private _PuedeIncluirMinuta As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PlazoVisado5Dias() As Global.System.Boolean
        Get
            Return Me._PlazoVisado5Dias
        End Get
        Set
            If (Me._PlazoVisado5Dias <> value) Then
                Me.ReportPropertyChanging("PlazoVisado5Dias")
                Me._PlazoVisado5Dias = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PlazoVisado5Dias")
                Me.ReportPropertyChanged("PlazoVisado5Dias")
            End If
        End Set
    End Property
    Private _PlazoVisado5Dias As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AnulaMisionParcial() As Global.System.Boolean
        Get
            Return Me._AnulaMisionParcial
        End Get
        Set
            If (Me._AnulaMisionParcial <> value) Then
                Me.ReportPropertyChanging("AnulaMisionParcial")
                Me._AnulaMisionParcial = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "AnulaMisionParcial")
                Me.ReportPropertyChanged("AnulaMisionParcial")
            End If
        End Set
    End Property
    Private _AnulaMisionParcial As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SRC() As Global.System.Boolean
        Get
            Return Me._SRC
        End Get
        Set
            If (Me._SRC <> value) Then
                Me.ReportPropertyChanging("SRC")
                Me._SRC = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "SRC")
                Me.ReportPropertyChanged("SRC")
            End If
        End Set
    End Property
    Private _SRC As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CuentaParaEstadisticas() As Global.System.Boolean
        Get
            Return Me._CuentaParaEstadisticas
        End Get
        Set
            If (Me._CuentaParaEstadisticas <> value) Then
                Me.ReportPropertyChanging("CuentaParaEstadisticas")
                Me._CuentaParaEstadisticas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CuentaParaEstadisticas")
                Me.ReportPropertyChanged("CuentaParaEstadisticas")
            End If
        End Set
    End Property
    Private _CuentaParaEstadisticas As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SePermiteVisadoRapido() As Global.System.Boolean
        Get
            Return Me._SePermiteVisadoRapido
        End Get
        Set
            If (Me._SePermiteVisadoRapido <> value) Then
                Me.ReportPropertyChanging("SePermiteVisadoRapido")
                Me._SePermiteVisadoRapido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "SePermiteVisadoRapido")
                Me.ReportPropertyChanged("SePermiteVisadoRapido")
            End If
        End Set
    End Property
    Private _SePermiteVisadoRapido As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Libre1() As Global.System.Double
        Get
            Return Me._Libre1
        End Get
        Set
            If (Me._Libre1 <> value) Then
                Me.ReportPropertyChanging("Libre1")
                Me._Libre1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Libre1")
                Me.ReportPropertyChanged("Libre1")
            End If
        End Set
    End Property
    Private _Libre1 As Global.System.Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Anulado() As Global.System.Boolean
        Get
            Return Me._Anulado
        End Get
        Set
            If (Me._Anulado <> value) Then
                Me.ReportPropertyChanging("Anulado")
                Me._Anulado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Anulado")
                Me.ReportPropertyChanged("Anulado")
            End If
        End Set
    End Property
    Private _Anulado As Global.System.Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFase() As Global.System.Int32
        Get
            Return Me._idFase
        End Get
        Set
            If (Me._idFase <> value) Then
                Me.ReportPropertyChanging("idFase")
                Me._idFase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFase")
                Me.ReportPropertyChanged("idFase")
            End If
        End Set
    End Property
    Private _idFase As Global.System.Int32

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Coeficiente1() As Global.System.Double
        Get
            Return Me._Coeficiente1
        End Get
        Set
            If (Me._Coeficiente1 <> value) Then
                Me.ReportPropertyChanging("Coeficiente1")
                Me._Coeficiente1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Coeficiente1")
                Me.ReportPropertyChanged("Coeficiente1")
            End If
        End Set
    End Property
    Private _Coeficiente1 As Global.System.Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Coeficiente2() As Global.System.Double
        Get
            Return Me._Coeficiente2
        End Get
        Set
            If (Me._Coeficiente2 <> value) Then
                Me.ReportPropertyChanging("Coeficiente2")
                Me._Coeficiente2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Coeficiente2")
                Me.ReportPropertyChanged("Coeficiente2")
            End If
        End Set
    End Property
    Private _Coeficiente2 As Global.System.Double

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property GrupoCostesVisado() As Global.System.Int32
        Get
            Return Me._GrupoCostesVisado
        End Get
        Set
            If (Me._GrupoCostesVisado <> value) Then
                Me.ReportPropertyChanging("GrupoCostesVisado")
                Me._GrupoCostesVisado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "GrupoCostesVisado")
                Me.ReportPropertyChanged("GrupoCostesVisado")
            End If
        End Set
    End Property
    Private _GrupoCostesVisado As Global.System.Int32

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SubGrupoCostesVisado() As Global.System.Int32
        Get
            Return Me._SubGrupoCostesVisado
        End Get
        Set
            If (Me._SubGrupoCostesVisado <> value) Then
                Me.ReportPropertyChanging("SubGrupoCostesVisado")
                Me._SubGrupoCostesVisado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "SubGrupoCostesVisado")
                Me.ReportPropertyChanged("SubGrupoCostesVisado")
            End If
        End Set
    End Property
    Private _SubGrupoCostesVisado As Global.System.Int32

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoFase() As Global.System.String
        Get
            Return Me._CodigoFase
        End Get
        Set
            Me.ReportPropertyChanging("CodigoFase")
            Me._CodigoFase = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CodigoFase")
            Me.ReportPropertyChanged("CodigoFase")
        End Set
    End Property
    Private _CodigoFase As Global.System.String

End Class
