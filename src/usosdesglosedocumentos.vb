' Defines an Entity Framework EntityObject mapped to the usosdesglosedocumentos type of the
' BRISATRAModel conceptual model. It holds one use within a document breakdown: quantity, price
' code, price and amount, equivalent surface, variation degree, housing kind and a PEM reference
' discount. Every scalar setter wraps its assignment in ReportPropertyChanging and
' ReportPropertyChanged so the ObjectContext change tracker sees the edit, and
' StructuralObject.SetValidValue applies the model's nullability. Two navigation pairs reach the
' parent desglosedocumentos and the preciosreferencia through the RelationshipManager by
' foreign-key association name. A shared helper turns a breakdown's uses into DesgloseUsoCoste
' rows.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports norviVan.usosdesglosedocumentos

''' <summary>
''' EdmEntityType binds the class to the conceptual model type. DataContract with IsReference set to
''' True serializes shared objects once and refers to them afterwards, so the cycle from a use to
''' its parent breakdown and back to the uses collection does not recurse.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="usosdesglosedocumentos")>
<DataContract(IsReference:=True)>
Public Class usosdesglosedocumentos
    Inherits EntityObject

    ''' <summary>
    ''' The backing field of the entity key, the only property marked EntityKeyProperty.
    ''' </summary>
    Private _idUso As Integer
    Private _idDesglose As Integer
    Private _Cantidad As Double
    Private _idPrecioReferencia As Nullable(Of Integer)
    Private _CodigoPrecio As String
    Private _Precio As Double
    Private _Importe As Double
    Private _CantidadObjeto As Integer
    Private _SuperficieEquivalente As Double
    Private _GradoVariacion As Integer
    Private _GradoVariacionHistorico As Nullable(Of Double)
    Private _EsNuevaPlanta As Boolean
    ''' <summary>
    ''' Stored as a plain Integer, so TipoViviendaEnum below gives meaning to its values but nothing
    ''' here stops other numbers from being stored.
    ''' </summary>
    Private _TipoVivienda As Integer
    Private _CoefSE As Nullable(Of Double)
    Private _DtoRefPEM As Double
    Private _ImporteDtoRefPEM As Double

    ''' <summary>
    ''' Names the values expected in TipoVivienda; 0 marks a use that is not housing.
    ''' </summary>
    Enum TipoViviendaEnum
        NO_ES_VIVIENDA = 0
        LIBRE = 1
        VPO = 2
        REGIMEN_ESPECIAL = 3
    End Enum

    ''' <summary>
    ''' Sets every non-nullable scalar. idPrecioReferencia, GradoVariacionHistorico and CoefSE stay
    ''' Nothing, and neither navigation property is set. Each assignment goes through its property
    ''' setter, so the change notifications fire on an entity that is not yet attached to any
    ''' context.
    ''' </summary>
    Public Shared Function Createusosdesglosedocumentos(idUso As Integer, idDesglose As Integer, cantidad As Double, codigoPrecio As String, precio As Double, importe As Double, cantidadObjeto As Integer, superficieEquivalente As Double, gradoVariacion As Integer, esNuevaPlanta As Boolean, tipoVivienda As Integer, dtoRefPEM As Double, importeDtoRefPEM As Double) As usosdesglosedocumentos
        Dim entidad As New usosdesglosedocumentos()
        entidad.idUso = idUso
        entidad.idDesglose = idDesglose
        entidad.Cantidad = cantidad
        entidad.CodigoPrecio = codigoPrecio
        entidad.Precio = precio
        entidad.Importe = importe
        entidad.CantidadObjeto = cantidadObjeto
        entidad.SuperficieEquivalente = superficieEquivalente
        entidad.GradoVariacion = gradoVariacion
        entidad.EsNuevaPlanta = esNuevaPlanta
        entidad.TipoVivienda = tipoVivienda
        entidad.DtoRefPEM = dtoRefPEM
        entidad.ImporteDtoRefPEM = importeDtoRefPEM
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idUso() As Integer
        Get
            Return _idUso
        End Get
        Set(value As Integer)
            ' Only the key setter skips an assignment when the value is unchanged, so writing the
            ' same key again raises no change report. Changing the key of a tracked entity is
            ' rejected by the change tracker.
            If (_idUso <> value) Then
                ReportPropertyChanging("idUso")
                _idUso = StructuralObject.SetValidValue(value, "idUso")
                ReportPropertyChanged("idUso")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idDesglose() As Integer
        Get
            Return _idDesglose
        End Get
        Set(value As Integer)
            ' Unlike the key, this setter and the ones below report a change even when the new
            ' value equals the old one.
            ReportPropertyChanging("idDesglose")
            _idDesglose = StructuralObject.SetValidValue(value, "idDesglose")
            ReportPropertyChanged("idDesglose")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(value As Double)
            ReportPropertyChanging("Cantidad")
            _Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            ReportPropertyChanged("Cantidad")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPrecioReferencia() As Nullable(Of Integer)
        Get
            Return _idPrecioReferencia
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPrecioReferencia")
            ' The Nullable overload of SetValidValue accepts Nothing, which matches
            ' IsNullable:=True on this property.
            _idPrecioReferencia = StructuralObject.SetValidValue(value, "idPrecioReferencia")
            ReportPropertyChanged("idPrecioReferencia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoPrecio() As String
        Get
            Return _CodigoPrecio
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPrecio")
            ' The False argument declares the string non-nullable, so assigning Nothing throws a
            ' ConstraintException instead of storing it. This applies to the factory's
            ' codigoPrecio too.
            _CodigoPrecio = StructuralObject.SetValidValue(value, False, "CodigoPrecio")
            ReportPropertyChanged("CodigoPrecio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Precio() As Double
        Get
            Return _Precio
        End Get
        Set(value As Double)
            ReportPropertyChanging("Precio")
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Importe() As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CantidadObjeto() As Integer
        Get
            Return _CantidadObjeto
        End Get
        Set(value As Integer)
            ReportPropertyChanging("CantidadObjeto")
            _CantidadObjeto = StructuralObject.SetValidValue(value, "CantidadObjeto")
            ReportPropertyChanged("CantidadObjeto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property SuperficieEquivalente() As Double
        Get
            Return _SuperficieEquivalente
        End Get
        Set(value As Double)
            ReportPropertyChanging("SuperficieEquivalente")
            _SuperficieEquivalente = StructuralObject.SetValidValue(value, "SuperficieEquivalente")
            ReportPropertyChanged("SuperficieEquivalente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property GradoVariacion() As Integer
        Get
            Return _GradoVariacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("GradoVariacion")
            _GradoVariacion = StructuralObject.SetValidValue(value, "GradoVariacion")
            ReportPropertyChanged("GradoVariacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property GradoVariacionHistorico() As Nullable(Of Double)
        Get
            Return _GradoVariacionHistorico
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("GradoVariacionHistorico")
            ' Nullable like idPrecioReferencia and CoefSE. The factory never sets it, so new
            ' entities start with Nothing here.
            _GradoVariacionHistorico = StructuralObject.SetValidValue(value, "GradoVariacionHistorico")
            ReportPropertyChanged("GradoVariacionHistorico")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property EsNuevaPlanta() As Boolean
        Get
            Return _EsNuevaPlanta
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsNuevaPlanta")
            _EsNuevaPlanta = StructuralObject.SetValidValue(value, "EsNuevaPlanta")
            ReportPropertyChanged("EsNuevaPlanta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TipoVivienda() As Integer
        Get
            Return _TipoVivienda
        End Get
        Set(value As Integer)
            ReportPropertyChanging("TipoVivienda")
            _TipoVivienda = StructuralObject.SetValidValue(value, "TipoVivienda")
            ReportPropertyChanged("TipoVivienda")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CoefSE() As Nullable(Of Double)
        Get
            Return _CoefSE
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("CoefSE")
            _CoefSE = StructuralObject.SetValidValue(value, "CoefSE")
            ReportPropertyChanged("CoefSE")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DtoRefPEM() As Double
        Get
            Return _DtoRefPEM
        End Get
        Set(value As Double)
            ReportPropertyChanging("DtoRefPEM")
            _DtoRefPEM = StructuralObject.SetValidValue(value, "DtoRefPEM")
            ReportPropertyChanged("DtoRefPEM")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ImporteDtoRefPEM() As Double
        Get
            Return _ImporteDtoRefPEM
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteDtoRefPEM")
            _ImporteDtoRefPEM = StructuralObject.SetValidValue(value, "ImporteDtoRefPEM")
            ReportPropertyChanged("ImporteDtoRefPEM")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_usosdesglosedocumentos_desglosedocumentos", "desglosedocumentos")>
    Public Property desglosedocumentos() As desglosedocumentos
        Get
            ' Reads through the association named FK_usosdesglosedocumentos_desglosedocumentos and
            ' returns Nothing when no parent is related or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of desglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_desglosedocumentos", "desglosedocumentos").Value
        End Get
        Set(value As desglosedocumentos)
            ' Assigning Nothing through Value removes the relationship rather than leaving the old
            ' parent.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of desglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_desglosedocumentos", "desglosedocumentos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property desglosedocumentosReference() As EntityReference(Of desglosedocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of desglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_desglosedocumentos", "desglosedocumentos")
        End Get
        Set(value As EntityReference(Of desglosedocumentos))
            ' A Nothing reference is ignored and the current one is kept. A non-Nothing value is
            ' attached with InitializeRelatedReference, the call used when a deserialized graph
            ' hands back its EntityReference.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of desglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_desglosedocumentos", "desglosedocumentos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_usosdesglosedocumentos_preciosreferencia", "preciosreferencia")>
    Public Property preciosreferencia() As preciosreferencia
        Get
            ' Same pattern as desglosedocumentos but over the preciosreferencia association. Any
            ' Nothing result passes on to PrecioReferencia and to the cost rows built below.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_usosdesglosedocumentos_preciosreferencia", "preciosreferencia").Value
        End Get
        Set(value As preciosreferencia)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_usosdesglosedocumentos_preciosreferencia", "preciosreferencia").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property preciosreferenciaReference() As EntityReference(Of preciosreferencia)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_usosdesglosedocumentos_preciosreferencia", "preciosreferencia")
        End Get
        Set(value As EntityReference(Of preciosreferencia))
            If (value IsNot Nothing) Then
                ' As with desglosedocumentosReference, only a non-Nothing reference is attached.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_usosdesglosedocumentos_preciosreferencia", "preciosreferencia", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lacks EdmScalarProperty and DataMember, so it is neither mapped to the store nor part of the
    ''' data contract. It only derives text from the navigation property.
    ''' </summary>
    Public ReadOnly Property PrecioReferencia As String
        Get
            ' An empty string instead of Nothing lets callers display the value without a null
            ' check when no price reference is related or loaded.
            If Me.preciosreferencia Is Nothing Then Return ""
            Return Me.preciosreferencia.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' This builds one cost row per use of the breakdown. If there are no uses, it builds a single
    ''' row from the breakdown's own quantity and degree, so the result always has at least one row.
    ''' dlg and its tiposdocumentosSOLDEREL must not be Nothing, because tdoc is read in both
    ''' branches.
    ''' </summary>
    Public Shared Function usosdesglosedocumentosADesgloseUsoCoste(dlg As desglosedocumentos) As List(Of DesgloseUsoCoste)
        ' transformamos los usos del desglose en Filas de Partida
        Dim dsu As New List(Of DesgloseUsoCoste)
        ' Copies the uses into a list once, so the Count check and the loop below work on the same
        ' snapshot.
        Dim usoscoste As List(Of usosdesglosedocumentos) = dlg.usosdesglosedocumentos.ToList
        Dim tdoc As tiposdocumentosSOLDEREL = dlg.tiposdocumentosSOLDEREL
        ' Worked case: a breakdown with three uses of 40, 25 and 10 metres yields three rows with
        ' those Metros. With no uses, it yields one row carrying dlg.Cantidad.
        If usoscoste.Count > 0 Then
            ' son los usos definidos de una partida, nueva partida por cada uso
            For Each duso In usoscoste
                Dim nuevo As New DesgloseUsoCoste
                ' TipoTrabajo, Fase and CoeficienteFaseModificado come from the breakdown and its
                ' document type, so all rows from one call share them. Only the per-use fields
                ' vary.
                nuevo.TipoTrabajo = tdoc.GrupoTrabajo
                nuevo.Fase = tdoc.fasescostesvisado
                ' Passes the navigation entity itself, which is Nothing when the use has no price
                ' reference loaded.
                nuevo.PrecioReferencia = duso.preciosreferencia
                ' The use's Cantidad becomes the row's Metros, and its GradoVariacion becomes
                ' GradoReforma.
                nuevo.Metros = duso.Cantidad
                nuevo.GradoReforma = duso.GradoVariacion
                nuevo.DtoRefPEM = duso.DtoRefPEM
                ' Keeps the source entity on the row. The fallback branch leaves Uso unset, so
                ' rows with Uso Nothing are the ones that came from the undivided breakdown.
                nuevo.Uso = duso
                nuevo.CoeficienteFaseModificado = dlg.CoeficienteFaseModificado
                dsu.Add(nuevo)
            Next
        Else
            ' añadimos el dsu original de cantidad y grado de variacion porque no esta repartido en usos
            Dim nuevo As New DesgloseUsoCoste
            nuevo.TipoTrabajo = tdoc.GrupoTrabajo
            nuevo.Fase = tdoc.fasescostesvisado
            ' The undivided breakdown has no price reference. DtoRefPEM and Uso are not assigned
            ' in this branch, so they keep whatever DesgloseUsoCoste starts with.
            nuevo.PrecioReferencia = Nothing
            nuevo.Metros = dlg.Cantidad
            ' Takes the degree from the breakdown's GradoReformaDSU rather than from any use's
            ' GradoVariacion.
            nuevo.GradoReforma = dlg.GradoReformaDSU
            nuevo.CoeficienteFaseModificado = dlg.CoeficienteFaseModificado
            dsu.Add(nuevo)
        End If
        ' A new list is built on each call, so callers can change it without affecting the
        ' entities it was built from.
        Return dsu
    End Function
End Class
