Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="tiposdocumentosSOLDEREL")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class tiposdocumentosSOLDEREL
    Inherits EntityObject

    ''' <summary>
    ''' Entity for one document type, change-tracked by Entity Framework through EntityObject.
    ''' Because of DataContract with IsReference, an instance that appears twice in a serialized
    ''' graph is written once and referred to after that. The fields below are the mapped columns.
    ''' Each field is written only through its property setter, which reports the change to the
    ''' context. Assigning a field directly bypasses that report, so the change is not saved.
    ''' </summary>
    Private _idTipoDocumentosSOLDEREL As Integer
    ''' <summary>
    ''' Holds Nothing on an instance made with New until the Descripcion setter runs. The Nothing
    ''' check sits only in that setter, so code that never assigns Descripcion keeps Nothing here
    ''' without any error being raised.
    ''' </summary>
    Private _Descripcion As String
    ''' <summary>
    ''' Boolean fields start as False and Integer or Double fields start as 0 on a new instance. The
    ''' factory overwrites all of these, but an instance made with New keeps these defaults until
    ''' each setter is called.
    ''' </summary>
    Private _MantenerFirmasAnteriores As Boolean
    Private _EsProyecto As Boolean
    Private _ExcuirFirmaSOLDEREL As Boolean
    ''' <summary>
    ''' Unlike _Descripcion, this string column accepts Nothing. Its setter passes True to
    ''' SetValidValue, so the field can legitimately stay Nothing for the life of the entity.
    ''' </summary>
    Private _Grupo As String
    Private _Subgrupo As String
    ''' <summary>
    ''' Nullable(Of ...) fields map to nullable columns. Nothing means no value is stored, which is
    ''' not the same as zero or False.
    ''' </summary>
    Private _ClaseDocumento As Nullable(Of Integer)
    Private _LibroOrdenes As Nullable(Of Boolean)
    Private _TieneCosteVisado As Nullable(Of Boolean)
    Private _ClaseDocumentoSegunFase As Nullable(Of Integer)
    ''' <summary>
    ''' The setter stores whatever number it receives, so this field can hold a number that
    ''' TipoSelladoEnum has no member for.
    ''' </summary>
    Private _TipoSellado As Nullable(Of Integer)
    ''' <summary>
    ''' Neither this field nor its setter checks the range, so zero and negative day counts are
    ''' stored as given.
    ''' </summary>
    Private _MaximoDiasParaVisar As Nullable(Of Integer)
    Private _DescripcionExtendida As String
    Private _VisibleEnWeb As Nullable(Of Boolean)
    ''' <summary>
    ''' Only a number is held here. Its setter stores the value and touches no relationship or
    ''' related object.
    ''' </summary>
    Private _idTipoDocumentoPadre As Nullable(Of Integer)
    Private _AbreExpediente As Boolean
    Private _CierreFormalExpediente As Boolean
    Private _MinutaACuentaDireccion As Boolean
    Private _TasaDocumentacion As Boolean
    Private _CierreEconomicoExpediente As Boolean
    Private _ProponeMinutaProvisionFondos As Boolean
    Private _AvisoProvisionFondos As Boolean
    Private _ImportaHonorariosUltEncargo As Boolean
    Private _PlazoVisado2Dias As Boolean
    Private _FechaVisadoProyEjecExp As Boolean
    Private _LiquidacionConActualizacion As Boolean
    Private _PuedeIncluirMinuta As Boolean
    Private _PlazoVisado5Dias As Boolean
    Private _AnulaMisionParcial As Boolean
    Private _SRC As Boolean
    Private _CuentaParaEstadisticas As Boolean
    Private _SePermiteVisadoRapido As Boolean
    ''' <summary>
    ''' A plain Double with no Nothing state, so an unset value reads as 0.0 and cannot be told
    ''' apart from a stored zero.
    ''' </summary>
    Private _Libre1 As Double
    Private _Observaciones As String
    Private _Anulado As Boolean
    ''' <summary>
    ''' Stored apart from the Fases navigation property further down. The idFase setter writes only
    ''' this field, and the Fases setter goes through the RelationshipManager instead.
    ''' </summary>
    Private _idFase As Integer
    Private _Coeficiente1 As Double
    Private _Coeficiente2 As Double
    Private _GrupoCostesVisado As Integer
    Private _SubGrupoCostesVisado As Integer
    Private _SiOtrosPendientesBloquearPago As Boolean
    Private _FormaCalculo As Integer
    ''' <summary>
    ''' Nothing and 0.0 are different states for this field. Code that calls GetValueOrDefault
    ''' treats them the same and loses that difference.
    ''' </summary>
    Private _PrecioFijo As Nullable(Of Double)
    Private _IncrementoUrgente As Nullable(Of Double)
    Private _EsReformado As Boolean
    Private _GrupoTrabajo As Integer
    ''' <summary>
    ''' A nullable integer, like _idFaseCV below. Its setter stores only the number and does not
    ''' touch the fasescostesvisado or subgrupocostesvisado1 references.
    ''' </summary>
    Private _idSubgrupoCV As Nullable(Of Integer)
    Private _idFaseCV As Nullable(Of Integer)
    ''' <summary>
    ''' A non-nullable Double like _Coeficiente1 and _Coeficiente2. It starts at 0.0 and no setter
    ''' limits its range.
    ''' </summary>
    Private _CoefSE As Double
    Private _Obsoleto As Boolean
    ''' <summary>
    ''' Kept as raw text exactly as assigned. Nothing in this class splits or checks its contents.
    ''' </summary>
    Private _GruposPermitidos As String

    ''' <summary>
    ''' Factory that takes every non-nullable property. Nullable columns such as Grupo, Subgrupo,
    ''' ClaseDocumento, TipoSellado, PrecioFijo and GruposPermitidos stay Nothing and must be set
    ''' afterwards if needed. Every value goes through its property setter, so a Nothing descripcion
    ''' raises a constraint error here rather than at save time.
    ''' </summary>
    Public Shared Function CreatetiposdocumentosSOLDEREL(idTipoDocumentosSOLDEREL As Integer, descripcion As String, mantenerFirmasAnteriores As Boolean, esProyecto As Boolean, excuirFirmaSOLDEREL As Boolean, abreExpediente As Boolean, cierreFormalExpediente As Boolean, minutaACuentaDireccion As Boolean, tasaDocumentacion As Boolean, cierreEconomicoExpediente As Boolean, proponeMinutaProvisionFondos As Boolean, avisoProvisionFondos As Boolean, importaHonorariosUltEncargo As Boolean, plazoVisado2Dias As Boolean, fechaVisadoProyEjecExp As Boolean, liquidacionConActualizacion As Boolean, puedeIncluirMinuta As Boolean, plazoVisado5Dias As Boolean, anulaMisionParcial As Boolean, sRC As Boolean, cuentaParaEstadisticas As Boolean, sePermiteVisadoRapido As Boolean, libre1 As Double, anulado As Boolean, idFase As Integer, coeficiente1 As Double, coeficiente2 As Double, grupoCostesVisado As Integer, subGrupoCostesVisado As Integer, siOtrosPendientesBloquearPago As Boolean, formaCalculo As Integer, esReformado As Boolean, grupoTrabajo As Integer, coefSE As Double, obsoleto As Boolean) As tiposdocumentosSOLDEREL
        ' The new instance is detached and is only saved once it has been added to a context.
        Dim entidad As tiposdocumentosSOLDEREL = New tiposdocumentosSOLDEREL()
        ' The key is set first while the instance is still detached, so the key setter's change
        ' report is accepted here. The same assignment on an attached entity would be refused.
        entidad.idTipoDocumentosSOLDEREL = idTipoDocumentosSOLDEREL
        ' This is the only assignment in the factory that can throw, because a Nothing descripcion
        ' fails the non-nullable check. If it throws, the caller gets the exception, and only the
        ' key has been set on the discarded instance.
        entidad.Descripcion = descripcion
        ' None of the setters from here on reads another property, so the order of these
        ' assignments does not change the result. Each one only validates and stores its own
        ' argument.
        entidad.MantenerFirmasAnteriores = mantenerFirmasAnteriores
        entidad.EsProyecto = esProyecto
        entidad.ExcuirFirmaSOLDEREL = excuirFirmaSOLDEREL
        entidad.AbreExpediente = abreExpediente
        entidad.CierreFormalExpediente = cierreFormalExpediente
        entidad.MinutaACuentaDireccion = minutaACuentaDireccion
        entidad.TasaDocumentacion = tasaDocumentacion
        entidad.CierreEconomicoExpediente = cierreEconomicoExpediente
        entidad.ProponeMinutaProvisionFondos = proponeMinutaProvisionFondos
        entidad.AvisoProvisionFondos = avisoProvisionFondos
        entidad.ImportaHonorariosUltEncargo = importaHonorariosUltEncargo
        entidad.PlazoVisado2Dias = plazoVisado2Dias
        entidad.FechaVisadoProyEjecExp = fechaVisadoProyEjecExp
        entidad.LiquidacionConActualizacion = liquidacionConActualizacion
        entidad.PuedeIncluirMinuta = puedeIncluirMinuta
        entidad.PlazoVisado5Dias = plazoVisado5Dias
        entidad.AnulaMisionParcial = anulaMisionParcial
        ' The parameter sRC is passed straight to the SRC property. The argument's casing does not
        ' matter, because VB names are case-insensitive but the property name passed to the change
        ' reports is fixed.
        entidad.SRC = sRC
        entidad.CuentaParaEstadisticas = cuentaParaEstadisticas
        entidad.SePermiteVisadoRapido = sePermiteVisadoRapido
        ' Double arguments go through the Double overload of SetValidValue, which returns the
        ' value unchanged. No range or sign check happens in the factory.
        entidad.Libre1 = libre1
        entidad.Anulado = anulado
        ' Sets only the integer column. The Fases navigation property is left unset, so it stays
        ' Nothing until a context loads it or code assigns it.
        entidad.idFase = idFase
        entidad.Coeficiente1 = coeficiente1
        entidad.Coeficiente2 = coeficiente2
        entidad.GrupoCostesVisado = grupoCostesVisado
        entidad.SubGrupoCostesVisado = subGrupoCostesVisado
        entidad.SiOtrosPendientesBloquearPago = siOtrosPendientesBloquearPago
        ' Any integer is accepted here, even one with no matching member in the enum that code
        ' elsewhere compares it with.
        entidad.FormaCalculo = formaCalculo
        entidad.EsReformado = esReformado
        entidad.GrupoTrabajo = grupoTrabajo
        entidad.CoefSE = coefSE
        entidad.Obsoleto = obsoleto
        ' The PropertyChanging and PropertyChanged events raised by the setters above reached no
        ' handler, because nothing could subscribe to the instance before the factory returned it.
        Return entidad
    End Function

    ''' <summary>
    ''' Entity key. The setter only reports a change when the value really differs, so assigning the
    ''' current id again does nothing. Once the entity is attached, EF rejects a real change to the
    ''' key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipoDocumentosSOLDEREL() As Integer
        Get
            ' Returns the stored field directly. No loading or recomputation happens when the key
            ' is read.
            Return _idTipoDocumentosSOLDEREL
        End Get
        Set(value As Integer)
            ' Without this check, assigning the same value to an attached entity would still call
            ' ReportPropertyChanging, which EF refuses for key properties.
            If _idTipoDocumentosSOLDEREL <> value Then
                ' ReportPropertyChanging must come before the field is overwritten, so that the
                ' change tracker can capture the old value as the original. Reversing these two
                ' steps would record the new value as the original.
                ReportPropertyChanging("idTipoDocumentosSOLDEREL")
                ' For an Integer, SetValidValue performs no check and returns the value as given.
                ' It is kept so that every setter follows the same validate-then-store pattern.
                _idTipoDocumentosSOLDEREL = StructuralObject.SetValidValue(value, "idTipoDocumentosSOLDEREL")
                ' Called after the write. When the entity is attached, EF marks the property
                ' modified here and raises PropertyChanged to any listeners.
                ReportPropertyChanged("idTipoDocumentosSOLDEREL")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required text. The False passed to SetValidValue makes an assignment of Nothing raise a
    ''' constraint error immediately.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            ' Returns Nothing only on an instance whose Descripcion has never been set. Once set
            ' through the setter, the field can no longer hold Nothing.
            Return _Descripcion
        End Get
        Set(value As String)
            ' Unlike the key setter, ordinary setters report a change even when the new value
            ' equals the old one.
            ReportPropertyChanging("Descripcion")
            ' If SetValidValue throws for Nothing, the exception comes after
            ' ReportPropertyChanging has already run. The field keeps its previous value, and
            ' ReportPropertyChanged is never reached.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    ''' <summary>
    ''' IsNullable False matches the non-Nullable Boolean type. DataMember includes the property in
    ''' data contract serialization, and deserialization assigns it through this same setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property MantenerFirmasAnteriores() As Boolean
        Get
            Return _MantenerFirmasAnteriores
        End Get
        Set(value As Boolean)
            ' The string passed to these calls must match the property name; the summary on
            ' ExcuirFirmaSOLDEREL gives the same rule.
            ReportPropertyChanging("MantenerFirmasAnteriores")
            _MantenerFirmasAnteriores = StructuralObject.SetValidValue(value, "MantenerFirmasAnteriores")
            ReportPropertyChanged("MantenerFirmasAnteriores")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsProyecto() As Boolean
        Get
            Return _EsProyecto
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsProyecto")
            ' SetValidValue for a Boolean returns the value unchanged. Only the two change reports
            ' around it have any effect beyond the store.
            _EsProyecto = StructuralObject.SetValidValue(value, "EsProyecto")
            ReportPropertyChanged("EsProyecto")
        End Set
    End Property

    ''' <summary>
    ''' The name must stay exactly as written, because it is the model's property name. The text
    ''' passed to ReportPropertyChanging and ReportPropertyChanged must match the property name, or
    ''' EF raises an error when the change is reported.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ExcuirFirmaSOLDEREL() As Boolean
        Get
            Return _ExcuirFirmaSOLDEREL
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ExcuirFirmaSOLDEREL")
            ' These literal names are the misspelled model name, not a display text. The property
            ' name, these names and the Edm attribute must all change together or not at all.
            _ExcuirFirmaSOLDEREL = StructuralObject.SetValidValue(value, "ExcuirFirmaSOLDEREL")
            ReportPropertyChanged("ExcuirFirmaSOLDEREL")
        End Set
    End Property

    ''' <summary>
    ''' Group code that ObtieneGrupoTrabajo compares against texts such as "04". The True passed to
    ''' SetValidValue lets Nothing through, and a Nothing group gives no work group there.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Grupo() As String
        Get
            Return _Grupo
        End Get
        Set(value As String)
            ReportPropertyChanging("Grupo")
            ' Passing True allows Nothing, so this call never throws. An empty string is stored as
            ' given and is not turned into Nothing.
            _Grupo = StructuralObject.SetValidValue(value, True, "Grupo")
            ReportPropertyChanged("Grupo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Subgrupo() As String
        Get
            Return _Subgrupo
        End Get
        Set(value As String)
            ReportPropertyChanging("Subgrupo")
            ' Uses the same nullable string rule as Grupo. No setter checks that Subgrupo belongs
            ' to Grupo, so any pair of values can be stored.
            _Subgrupo = StructuralObject.SetValidValue(value, True, "Subgrupo")
            ReportPropertyChanged("Subgrupo")
        End Set
    End Property

    ''' <summary>
    ''' Stored as a number and turned into text through ClasesDocumentoEnum by
    ''' DescripcionClaseDocumento. Nothing gives an empty description.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ClaseDocumento() As Nullable(Of Integer)
        Get
            Return _ClaseDocumento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("ClaseDocumento")
            ' The Nullable(Of Integer) overload stores the value, including Nothing, without
            ' checking it against ClasesDocumentoEnum. An integer with no enum member is saved as
            ' given.
            _ClaseDocumento = StructuralObject.SetValidValue(value, "ClaseDocumento")
            ReportPropertyChanged("ClaseDocumento")
        End Set
    End Property

    ''' <summary>
    ''' Three-state flag. Nothing is neither True nor False, so read it with HasValue or
    ''' GetValueOrDefault. A VB If on a Nothing value takes the False branch.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LibroOrdenes() As Nullable(Of Boolean)
        Get
            Return _LibroOrdenes
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("LibroOrdenes")
            ' A tri-state column. Assigning Nothing here clears a stored True or False instead of
            ' setting it to False.
            _LibroOrdenes = StructuralObject.SetValidValue(value, "LibroOrdenes")
            ReportPropertyChanged("LibroOrdenes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TieneCosteVisado() As Nullable(Of Boolean)
        Get
            Return _TieneCosteVisado
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("TieneCosteVisado")
            ' Follows the same tri-state pattern as LibroOrdenes. Code reading it must decide how
            ' to treat Nothing, because the setter does not substitute a default.
            _TieneCosteVisado = StructuralObject.SetValidValue(value, "TieneCosteVisado")
            ReportPropertyChanged("TieneCosteVisado")
        End Set
    End Property

    ''' <summary>
    ''' Turned into text through ClasesDocumentoSegunFaseEnum by DescripcionClaseDocumentoSegunFase.
    ''' Nothing gives an empty description.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ClaseDocumentoSegunFase() As Nullable(Of Integer)
        Get
            Return _ClaseDocumentoSegunFase
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("ClaseDocumentoSegunFase")
            ' Like ClaseDocumento, this stores any integer or Nothing. Its matching enum is not
            ' consulted at assignment time.
            _ClaseDocumentoSegunFase = StructuralObject.SetValidValue(value, "ClaseDocumentoSegunFase")
            ReportPropertyChanged("ClaseDocumentoSegunFase")
        End Set
    End Property

    ''' <summary>
    ''' Numeric seal code, turned into text through TipoSelladoEnum. The defined numbers are not
    ''' contiguous (1 to 6, 11 to 13, 21 to 23, 31 and 32), so a range check on this value does not
    ''' match the enum.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoSellado() As Nullable(Of Integer)
        Get
            Return _TipoSellado
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("TipoSellado")
            ' Accepts any integer. Numbers in the gaps between the defined seal codes, such as 7
            ' or 20, are stored without complaint.
            _TipoSellado = StructuralObject.SetValidValue(value, "TipoSellado")
            ReportPropertyChanged("TipoSellado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property MaximoDiasParaVisar() As Nullable(Of Integer)
        Get
            Return _MaximoDiasParaVisar
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("MaximoDiasParaVisar")
            ' Zero and negative values pass, and so does Nothing. Code that computes a deadline
            ' from this value must handle each of these cases itself.
            _MaximoDiasParaVisar = StructuralObject.SetValidValue(value, "MaximoDiasParaVisar")
            ReportPropertyChanged("MaximoDiasParaVisar")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionExtendida() As String
        Get
            Return _DescripcionExtendida
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionExtendida")
            ' A nullable string with no length limit applied here. Nothing and an empty string are
            ' both accepted and stay distinct.
            _DescripcionExtendida = StructuralObject.SetValidValue(value, True, "DescripcionExtendida")
            ReportPropertyChanged("DescripcionExtendida")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property VisibleEnWeb() As Nullable(Of Boolean)
        Get
            Return _VisibleEnWeb
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("VisibleEnWeb")
            ' A tri-state flag like LibroOrdenes. Nothing stays Nothing and is not coerced to
            ' False on assignment.
            _VisibleEnWeb = StructuralObject.SetValidValue(value, "VisibleEnWeb")
            ReportPropertyChanged("VisibleEnWeb")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDocumentoPadre() As Nullable(Of Integer)
        Get
            Return _idTipoDocumentoPadre
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDocumentoPadre")
            ' No check ties this number to an existing row, or keeps it different from this
            ' entity's own key.
            _idTipoDocumentoPadre = StructuralObject.SetValidValue(value, "idTipoDocumentoPadre")
            ReportPropertyChanged("idTipoDocumentoPadre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property AbreExpediente() As Boolean
        Get
            Return _AbreExpediente
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("AbreExpediente")
            ' Flag setters like this one report a change on every assignment, even when the value
            ' stays the same, so an attached entity is marked modified by a same-value write.
            _AbreExpediente = StructuralObject.SetValidValue(value, "AbreExpediente")
            ReportPropertyChanged("AbreExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CierreFormalExpediente() As Boolean
        Get
            Return _CierreFormalExpediente
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("CierreFormalExpediente")
            _CierreFormalExpediente = StructuralObject.SetValidValue(value, "CierreFormalExpediente")
            ReportPropertyChanged("CierreFormalExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property MinutaACuentaDireccion() As Boolean
        Get
            Return _MinutaACuentaDireccion
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("MinutaACuentaDireccion")
            _MinutaACuentaDireccion = StructuralObject.SetValidValue(value, "MinutaACuentaDireccion")
            ReportPropertyChanged("MinutaACuentaDireccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TasaDocumentacion() As Boolean
        Get
            Return _TasaDocumentacion
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("TasaDocumentacion")
            _TasaDocumentacion = StructuralObject.SetValidValue(value, "TasaDocumentacion")
            ReportPropertyChanged("TasaDocumentacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CierreEconomicoExpediente() As Boolean
        Get
            Return _CierreEconomicoExpediente
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("CierreEconomicoExpediente")
            ' This flag is independent of CierreFormalExpediente. No setter keeps the two
            ' consistent, so any combination of True and False can be stored.
            _CierreEconomicoExpediente = StructuralObject.SetValidValue(value, "CierreEconomicoExpediente")
            ReportPropertyChanged("CierreEconomicoExpediente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ProponeMinutaProvisionFondos() As Boolean
        Get
            Return _ProponeMinutaProvisionFondos
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ProponeMinutaProvisionFondos")
            _ProponeMinutaProvisionFondos = StructuralObject.SetValidValue(value, "ProponeMinutaProvisionFondos")
            ReportPropertyChanged("ProponeMinutaProvisionFondos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property AvisoProvisionFondos() As Boolean
        Get
            Return _AvisoProvisionFondos
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("AvisoProvisionFondos")
            _AvisoProvisionFondos = StructuralObject.SetValidValue(value, "AvisoProvisionFondos")
            ReportPropertyChanged("AvisoProvisionFondos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImportaHonorariosUltEncargo() As Boolean
        Get
            Return _ImportaHonorariosUltEncargo
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ImportaHonorariosUltEncargo")
            _ImportaHonorariosUltEncargo = StructuralObject.SetValidValue(value, "ImportaHonorariosUltEncargo")
            ReportPropertyChanged("ImportaHonorariosUltEncargo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PlazoVisado2Dias() As Boolean
        Get
            Return _PlazoVisado2Dias
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PlazoVisado2Dias")
            ' PlazoVisado2Dias and PlazoVisado5Dias are separate columns. No setter clears one
            ' when the other is set, so both can be True at once.
            _PlazoVisado2Dias = StructuralObject.SetValidValue(value, "PlazoVisado2Dias")
            ReportPropertyChanged("PlazoVisado2Dias")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaVisadoProyEjecExp() As Boolean
        Get
            Return _FechaVisadoProyEjecExp
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("FechaVisadoProyEjecExp")
            _FechaVisadoProyEjecExp = StructuralObject.SetValidValue(value, "FechaVisadoProyEjecExp")
            ReportPropertyChanged("FechaVisadoProyEjecExp")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property LiquidacionConActualizacion() As Boolean
        Get
            Return _LiquidacionConActualizacion
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("LiquidacionConActualizacion")
            _LiquidacionConActualizacion = StructuralObject.SetValidValue(value, "LiquidacionConActualizacion")
            ReportPropertyChanged("LiquidacionConActualizacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PuedeIncluirMinuta() As Boolean
        Get
            Return _PuedeIncluirMinuta
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PuedeIncluirMinuta")
            _PuedeIncluirMinuta = StructuralObject.SetValidValue(value, "PuedeIncluirMinuta")
            ReportPropertyChanged("PuedeIncluirMinuta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PlazoVisado5Dias() As Boolean
        Get
            Return _PlazoVisado5Dias
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("PlazoVisado5Dias")
            ' No setter keeps this flag and PlazoVisado2Dias mutually exclusive, so reading code
            ' must choose which one wins.
            _PlazoVisado5Dias = StructuralObject.SetValidValue(value, "PlazoVisado5Dias")
            ReportPropertyChanged("PlazoVisado5Dias")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property AnulaMisionParcial() As Boolean
        Get
            Return _AnulaMisionParcial
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("AnulaMisionParcial")
            _AnulaMisionParcial = StructuralObject.SetValidValue(value, "AnulaMisionParcial")
            ReportPropertyChanged("AnulaMisionParcial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SRC() As Boolean
        Get
            Return _SRC
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SRC")
            ' The property name SRC is used as it stands in both change reports and in the Edm
            ' mapping.
            _SRC = StructuralObject.SetValidValue(value, "SRC")
            ReportPropertyChanged("SRC")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CuentaParaEstadisticas() As Boolean
        Get
            Return _CuentaParaEstadisticas
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("CuentaParaEstadisticas")
            _CuentaParaEstadisticas = StructuralObject.SetValidValue(value, "CuentaParaEstadisticas")
            ReportPropertyChanged("CuentaParaEstadisticas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SePermiteVisadoRapido() As Boolean
        Get
            Return _SePermiteVisadoRapido
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SePermiteVisadoRapido")
            _SePermiteVisadoRapido = StructuralObject.SetValidValue(value, "SePermiteVisadoRapido")
            ReportPropertyChanged("SePermiteVisadoRapido")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Libre1() As Double
        Get
            Return _Libre1
        End Get
        Set(value As Double)
            ReportPropertyChanging("Libre1")
            ' Stored without any check. Any Double, including negative values, passes
            ' SetValidValue unchanged.
            _Libre1 = StructuralObject.SetValidValue(value, "Libre1")
            ReportPropertyChanged("Libre1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            ' A nullable free-text column. The True argument means that Nothing is accepted and
            ' this call never throws.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' ListadoTiposDocumentosSOLDEREL does not filter on this flag. Callers that want only types
    ''' still in use must test it themselves.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Anulado() As Boolean
        Get
            Return _Anulado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Anulado")
            ' Only the flag is stored. Setting it changes no other property and no related object.
            _Anulado = StructuralObject.SetValidValue(value, "Anulado")
            ReportPropertyChanged("Anulado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFase() As Integer
        Get
            Return _idFase
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idFase")
            ' Changing this number does not update the Fases reference; it only reports a change
            ' to this one column.
            _idFase = StructuralObject.SetValidValue(value, "idFase")
            ReportPropertyChanged("idFase")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Coeficiente1() As Double
        Get
            Return _Coeficiente1
        End Get
        Set(value As Double)
            ReportPropertyChanging("Coeficiente1")
            ' No range is enforced, so zero and negative coefficients are stored as given. This
            ' applies to Coeficiente2 and CoefSE as well.
            _Coeficiente1 = StructuralObject.SetValidValue(value, "Coeficiente1")
            ReportPropertyChanged("Coeficiente1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Coeficiente2() As Double
        Get
            Return _Coeficiente2
        End Get
        Set(value As Double)
            ReportPropertyChanging("Coeficiente2")
            _Coeficiente2 = StructuralObject.SetValidValue(value, "Coeficiente2")
            ReportPropertyChanged("Coeficiente2")
        End Set
    End Property

    ''' <summary>
    ''' Joined with SubGrupoCostesVisado into the code that PideDesgloseUsos tests. For example,
    ''' group 3 with subgroup 1 gives "3.01".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property GrupoCostesVisado() As Integer
        Get
            Return _GrupoCostesVisado
        End Get
        Set(value As Integer)
            ReportPropertyChanging("GrupoCostesVisado")
            _GrupoCostesVisado = StructuralObject.SetValidValue(value, "GrupoCostesVisado")
            ReportPropertyChanged("GrupoCostesVisado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SubGrupoCostesVisado() As Integer
        Get
            Return _SubGrupoCostesVisado
        End Get
        Set(value As Integer)
            ReportPropertyChanging("SubGrupoCostesVisado")
            ' Any integer is accepted. Values of 100 or more do not fit the two-digit form in the
            ' GrupoCostesVisado example, and nothing here prevents storing them.
            _SubGrupoCostesVisado = StructuralObject.SetValidValue(value, "SubGrupoCostesVisado")
            ReportPropertyChanged("SubGrupoCostesVisado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SiOtrosPendientesBloquearPago() As Boolean
        Get
            Return _SiOtrosPendientesBloquearPago
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("SiOtrosPendientesBloquearPago")
            _SiOtrosPendientesBloquearPago = StructuralObject.SetValidValue(value, "SiOtrosPendientesBloquearPago")
            ReportPropertyChanged("SiOtrosPendientesBloquearPago")
        End Set
    End Property

    ''' <summary>
    ''' UsosVisible reads this as a FormaCalculoEnum value. A number with no member in that enum
    ''' leaves the usages visible unless another rule hides them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FormaCalculo() As Integer
        Get
            Return _FormaCalculo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("FormaCalculo")
            ' Only the integer is stored. Its meaning as a FormaCalculoEnum value is applied
            ' elsewhere and is not checked here.
            _FormaCalculo = StructuralObject.SetValidValue(value, "FormaCalculo")
            ReportPropertyChanged("FormaCalculo")
        End Set
    End Property

    ''' <summary>
    ''' Any value other than Nothing, including 0, hides the usages in UsosVisible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PrecioFijo() As Nullable(Of Double)
        Get
            Return _PrecioFijo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PrecioFijo")
            ' The Nullable(Of Double) overload stores Nothing or the number as given. Assigning 0
            ' is not the same as clearing the value.
            _PrecioFijo = StructuralObject.SetValidValue(value, "PrecioFijo")
            ReportPropertyChanged("PrecioFijo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IncrementoUrgente() As Nullable(Of Double)
        Get
            Return _IncrementoUrgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("IncrementoUrgente")
            ' A Nothing IncrementoUrgente means that no value is stored, not an increment of zero.
            ' Any arithmetic that uses it must handle Nothing first.
            _IncrementoUrgente = StructuralObject.SetValidValue(value, "IncrementoUrgente")
            ReportPropertyChanged("IncrementoUrgente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsReformado() As Boolean
        Get
            Return _EsReformado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsReformado")
            _EsReformado = StructuralObject.SetValidValue(value, "EsReformado")
            ReportPropertyChanged("EsReformado")
        End Set
    End Property

    ''' <summary>
    ''' A value of 2 hides the usages in UsosVisible. ObtieneGrupoTrabajo works out a group from
    ''' Grupo on its own and never reads or writes this column.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property GrupoTrabajo() As Integer
        Get
            Return _GrupoTrabajo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("GrupoTrabajo")
            ' Any integer is stored, including 2. This setter raises no extra event when the
            ' stored value changes.
            _GrupoTrabajo = StructuralObject.SetValidValue(value, "GrupoTrabajo")
            ReportPropertyChanged("GrupoTrabajo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSubgrupoCV() As Nullable(Of Integer)
        Get
            Return _idSubgrupoCV
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSubgrupoCV")
            _idSubgrupoCV = StructuralObject.SetValidValue(value, "idSubgrupoCV")
            ReportPropertyChanged("idSubgrupoCV")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFaseCV() As Nullable(Of Integer)
        Get
            Return _idFaseCV
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFaseCV")
            ' Like idSubgrupoCV, this nullable number is stored on its own. The fasescostesvisado
            ' and subgrupocostesvisado1 references are not changed by it.
            _idFaseCV = StructuralObject.SetValidValue(value, "idFaseCV")
            ReportPropertyChanged("idFaseCV")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property CoefSE() As Double
        Get
            Return _CoefSE
        End Get
        Set(value As Double)
            ReportPropertyChanging("CoefSE")
            _CoefSE = StructuralObject.SetValidValue(value, "CoefSE")
            ReportPropertyChanged("CoefSE")
        End Set
    End Property

    ''' <summary>
    ''' ListadoTiposDocumentosSOLDEREL includes obsolete types as well; the flag is not applied when
    ''' the list is loaded.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Obsoleto() As Boolean
        Get
            Return _Obsoleto
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Obsoleto")
            ' Obsoleto and Anulado are separate columns that the setters never link, so a type can
            ' carry either flag, both or neither.
            _Obsoleto = StructuralObject.SetValidValue(value, "Obsoleto")
            ReportPropertyChanged("Obsoleto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property GruposPermitidos() As String
        Get
            Return _GruposPermitidos
        End Get
        Set(value As String)
            ReportPropertyChanging("GruposPermitidos")
            ' Stored as given, and Nothing is allowed. The text is not parsed or split into groups
            ' here.
            _GruposPermitidos = StructuralObject.SetValidValue(value, True, "GruposPermitidos")
            ReportPropertyChanged("GruposPermitidos")
        End Set
    End Property

    ''' <summary>
    ''' Navigation collection. XmlIgnore and SoapIgnore stop the XML and SOAP serializers from
    ''' following it, which avoids loops through the related entities. DataMember still includes it
    ''' in data contract serialization, where IsReference on the class handles such loops.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desglosedocumentos_tiposdocumentosSOLDEREL", "desglosedocumentos")>
    Public Property desglosedocumentos() As EntityCollection(Of desglosedocumentos)
        Get
            ' The attribute gives the namespace and relationship name separately, while this call
            ' needs them joined as BRISATRAModel.FK_…. Both spellings must change together if the
            ' relationship is renamed. The RelationshipManager returns the same collection object
            ' for this entity on each call.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desglosedocumentos)("BRISATRAModel.FK_desglosedocumentos_tiposdocumentosSOLDEREL", "desglosedocumentos")
        End Get
        Set(value As EntityCollection(Of desglosedocumentos))
            ' A Nothing value is ignored, so a serializer that passes Nothing leaves the existing
            ' collection in place.
            If value IsNot Nothing Then
                ' InitializeRelatedCollection sets up the passed collection as this entity's end
                ' of the relationship. It is meant for a collection created during
                ' deserialization.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desglosedocumentos)("BRISATRAModel.FK_desglosedocumentos_tiposdocumentosSOLDEREL", "desglosedocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "desglosetiposdocumentoscoas")>
    Public Property desglosetiposdocumentoscoas() As EntityCollection(Of desglosetiposdocumentoscoas)
        Get
            ' The role name desglosetiposdocumentoscoas must match the third argument of the
            ' EdmRelationshipNavigationPropertyAttribute above, or the related end cannot be
            ' found.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desglosetiposdocumentoscoas)("BRISATRAModel.FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "desglosetiposdocumentoscoas")
        End Get
        Set(value As EntityCollection(Of desglosetiposdocumentoscoas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desglosetiposdocumentoscoas)("BRISATRAModel.FK_desglosetiposdocumentoscoas_tiposdocumentosSOLDEREL", "desglosetiposdocumentoscoas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Documentos_tiposdocumentosSOLDEREL", "Documentos")>
    Public Property Documentos() As EntityCollection(Of Documentos)
        Get
            ' Holds only the Documentos rows that are already loaded or that were added to this
            ' collection. It is the same collection object on every read.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_tiposdocumentosSOLDEREL", "Documentos")
        End Get
        Set(value As EntityCollection(Of Documentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Documentos)("BRISATRAModel.FK_Documentos_tiposdocumentosSOLDEREL", "Documentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single related Fases row. Assigning Nothing removes the relationship.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposdocumentosSOLDEREL_Fases", "Fases")>
    Public Property Fases() As Fases
        Get
            ' Value is Nothing when no related Fases row is loaded or when the relationship is not
            ' set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Fases)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_Fases", "Fases").Value
        End Get
        Set(value As Fases)
            ' Setting Value goes through the same EntityReference that FasesReference returns, so
            ' both properties always show the same related Fases.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Fases)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_Fases", "Fases").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides this from designers. DataMember serializes it, so the related key
    ''' goes with the entity even when the Fases object itself is not loaded.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property FasesReference() As EntityReference(Of Fases)
        Get
            ' Returns the EntityReference object itself rather than the related entity. Its Load
            ' method and EntityKey let callers fetch or identify the related Fases without the
            ' Fases property.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Fases)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_Fases", "Fases")
        End Get
        Set(value As EntityReference(Of Fases))
            ' A Nothing value is ignored, as with the collections.
            If value IsNot Nothing Then
                ' Like the collection setters, this initializes the given reference as the related
                ' end. It is used when a serializer supplies a reference object.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Fases)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_Fases", "Fases", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposdocumentosSOLDEREL_fasescostesvisado", "fasescostesvisado")>
    Public Property fasescostesvisado() As fasescostesvisado
        Get
            ' Reads through the same relationship name that fasescostesvisadoReference uses, so
            ' the two properties cannot get out of step.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of fasescostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_fasescostesvisado", "fasescostesvisado").Value
        End Get
        Set(value As fasescostesvisado)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of fasescostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_fasescostesvisado", "fasescostesvisado").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property fasescostesvisadoReference() As EntityReference(Of fasescostesvisado)
        Get
            ' Exposes the reference so that callers can load the related fasescostesvisado or read
            ' its key. Browsable False keeps it out of designers.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of fasescostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_fasescostesvisado", "fasescostesvisado")
        End Get
        Set(value As EntityReference(Of fasescostesvisado))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of fasescostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_fasescostesvisado", "fasescostesvisado", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property is named subgrupocostesvisado1, while the relationship end is named
    ''' subgrupocostesvisado. Code and LINQ queries must use the property name, with the 1.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "subgrupocostesvisado")>
    Public Property subgrupocostesvisado1() As subgrupocostesvisado
        Get
            ' The relationship end here is subgrupocostesvisado, without the 1. The name passed to
            ' GetRelatedReference must keep that spelling, even though the property is named
            ' subgrupocostesvisado1.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "subgrupocostesvisado").Value
        End Get
        Set(value As subgrupocostesvisado)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "subgrupocostesvisado").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property subgrupocostesvisado1Reference() As EntityReference(Of subgrupocostesvisado)
        Get
            ' The same EntityReference that subgrupocostesvisado1 reads and writes through its
            ' Value property.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "subgrupocostesvisado")
        End Get
        Set(value As EntityReference(Of subgrupocostesvisado))
            If value IsNot Nothing Then
                ' Uses the same end name, subgrupocostesvisado, as the getter above. If these two
                ' strings differ, the initialized reference is not the one the getter later
                ' returns.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "subgrupocostesvisado", value)
            End If
        End Set
    End Property

End Class
