' Holds one row of the BRISATRAModel entity type v_hp_asociados as an Entity Framework
' EntityObject. The row is identified by the composite key of idAsociado, idSociedad and
' PorcentajeParticipacion. Every setter runs the same sequence: partial Changing hook,
' ReportPropertyChanging, validated store into the private field, ReportPropertyChanged, partial
' Changed hook. That sequence lets the object context's change tracker and any PropertyChanged
' listeners observe each write. The three key setters skip it when the value is unchanged, while
' the nullable setters always run it.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_asociados")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_hp_asociados
    Inherits EntityObject

#Region "Factory Method"

''' <summary>
''' Create a new v_hp_asociados object.
''' </summary>
''' <param name="idAsociado">Initial value of the idAsociado property.</param>
''' <param name="idSociedad">Initial value of the idSociedad property.</param>
''' <param name="porcentajeParticipacion">Initial value of the PorcentajeParticipacion property.</param>
Public Shared Function Createv_hp_asociados(idAsociado As Integer, idSociedad As Integer, porcentajeParticipacion As Double) As v_hp_asociados
    ' Builds a detached instance with only the three non-nullable key values set, and every other
    ' property stays Nothing until assigned. The new fields start at 0 and 0.0, so passing
    ' idAsociado = 0 finds no change in the setter and skips its notifications. The field keeps
    ' its default, which is the same result.
    Dim v_hp_asociados As New v_hp_asociados()
    v_hp_asociados.idAsociado = idAsociado
    v_hp_asociados.idSociedad = idSociedad
    v_hp_asociados.PorcentajeParticipacion = porcentajeParticipacion
    Return v_hp_asociados
End Function

#End Region

#Region "Primitive Properties"

''' <summary>
''' EntityKeyProperty:=True makes this one of three members of the composite key. IsNullable:=False
''' matches the plain Integer type, which cannot hold Nothing.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property idAsociado() As Integer
    Get
        Return _idAsociado
    End Get
    Set(value As Integer)
        ' Assigning the value already held returns here without notifying anyone. This matters
        ' because the change tracker rejects any reported change to a key of an entity it already
        ' tracks, so re-assigning an identical key must stay silent.
        If (_idAsociado <> value) Then
            ' The Changing hook runs while _idAsociado still holds the old value, so an
            ' implementation in another part of this partial class can compare the old and
            ' proposed values. When no part implements the hook, the call does nothing.
            OnidAsociadoChanging(value)
            ReportPropertyChanging("idAsociado")
            ' For a plain Integer, SetValidValue returns the value unchanged. The store happens
            ' only after ReportPropertyChanging, so the tracker captures the original value before
            ' it is overwritten.
            _idAsociado = StructuralObject.SetValidValue(value, "idAsociado")
            ReportPropertyChanged("idAsociado")
            OnidAsociadoChanged()
        End If
    End Set
End Property
''' <summary>
''' Backing field for the key. A direct write to it from inside the class bypasses both
''' notifications and change tracking.
''' </summary>
Private _idAsociado As Integer
Partial Private Sub OnidAsociadoChanging(value As Integer)
End Sub
Partial Private Sub OnidAsociadoChanged()
End Sub

''' <summary>
''' A non-key column that may be Nothing in the store, which is why it uses System.Nullable(Of
''' Integer) and IsNullable:=True.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property idTipo() As System.Nullable(Of Integer)
    Get
        Return _idTipo
    End Get
    Set(value As System.Nullable(Of Integer))
        ' Unlike the key setters, there is no equality test here. Assigning the current value
        ' still goes through both reports, and on an attached entity the property is recorded as
        ' modified.
        OnidTipoChanging(value)
        ReportPropertyChanging("idTipo")
        ' Nothing passes straight through, since the Nullable overload of SetValidValue accepts a
        ' missing value.
        _idTipo = StructuralObject.SetValidValue(value, "idTipo")
        ReportPropertyChanged("idTipo")
        OnidTipoChanged()
    End Set
End Property
Private _idTipo As System.Nullable(Of Integer)
Partial Private Sub OnidTipoChanging(value As System.Nullable(Of Integer))
End Sub
Partial Private Sub OnidTipoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property idEntidad() As System.Nullable(Of Integer)
    Get
        Return _idEntidad
    End Get
    Set(value As System.Nullable(Of Integer))
        OnidEntidadChanging(value)
        ReportPropertyChanging("idEntidad")
        _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
        ReportPropertyChanged("idEntidad")
        OnidEntidadChanged()
    End Set
End Property
Private _idEntidad As System.Nullable(Of Integer)
Partial Private Sub OnidEntidadChanging(value As System.Nullable(Of Integer))
End Sub
Partial Private Sub OnidEntidadChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property idCargo() As System.Nullable(Of Integer)
    Get
        Return _idCargo
    End Get
    Set(value As System.Nullable(Of Integer))
        OnidCargoChanging(value)
        ReportPropertyChanging("idCargo")
        _idCargo = StructuralObject.SetValidValue(value, "idCargo")
        ReportPropertyChanged("idCargo")
        OnidCargoChanged()
    End Set
End Property
Private _idCargo As System.Nullable(Of Integer)
Partial Private Sub OnidCargoChanging(value As System.Nullable(Of Integer))
End Sub
Partial Private Sub OnidCargoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property idProfesion() As System.Nullable(Of Integer)
    Get
        Return _idProfesion
    End Get
    Set(value As System.Nullable(Of Integer))
        OnidProfesionChanging(value)
        ReportPropertyChanging("idProfesion")
        _idProfesion = StructuralObject.SetValidValue(value, "idProfesion")
        ReportPropertyChanged("idProfesion")
        OnidProfesionChanged()
    End Set
End Property
Private _idProfesion As System.Nullable(Of Integer)
Partial Private Sub OnidProfesionChanging(value As System.Nullable(Of Integer))
End Sub
Partial Private Sub OnidProfesionChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property idColegiado() As System.Nullable(Of Integer)
    Get
        Return _idColegiado
    End Get
    Set(value As System.Nullable(Of Integer))
        OnidColegiadoChanging(value)
        ReportPropertyChanging("idColegiado")
        _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
        ReportPropertyChanged("idColegiado")
        OnidColegiadoChanged()
    End Set
End Property
Private _idColegiado As System.Nullable(Of Integer)
Partial Private Sub OnidColegiadoChanging(value As System.Nullable(Of Integer))
End Sub
Partial Private Sub OnidColegiadoChanged()
End Sub

''' <summary>
''' idSociedad is the second composite key member and uses the same guarded pattern as idAsociado.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property idSociedad() As Integer
    Get
        Return _idSociedad
    End Get
    Set(value As Integer)
        ' The guard matters most after materialization: re-assigning the loaded value is harmless,
        ' but any real change on a tracked entity is refused by the tracker.
        If (_idSociedad <> value) Then
            OnidSociedadChanging(value)
            ReportPropertyChanging("idSociedad")
            _idSociedad = StructuralObject.SetValidValue(value, "idSociedad")
            ReportPropertyChanged("idSociedad")
            OnidSociedadChanged()
        End If
    End Set
End Property
Private _idSociedad As Integer
Partial Private Sub OnidSociedadChanging(value As Integer)
End Sub
Partial Private Sub OnidSociedadChanged()
End Sub

''' <summary>
''' The Double PorcentajeParticipacion is the third key member. Two rows with the same idAsociado
''' and idSociedad are therefore distinct entities whenever their percentages differ at all, for
''' example 33.3 versus 33.33.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property PorcentajeParticipacion() As Double
    Get
        Return _PorcentajeParticipacion
    End Get
    Set(value As Double)
        ' The comparison is exact Double equality, so only an identical value counts as unchanged.
        ' For example, 0.1 + 0.2 is not equal to 0.3 here, so assigning it would be reported as a
        ' key change.
        If (_PorcentajeParticipacion <> value) Then
            OnPorcentajeParticipacionChanging(value)
            ReportPropertyChanging("PorcentajeParticipacion")
            _PorcentajeParticipacion = StructuralObject.SetValidValue(value, "PorcentajeParticipacion")
            ReportPropertyChanged("PorcentajeParticipacion")
            OnPorcentajeParticipacionChanged()
        End If
    End Set
End Property
Private _PorcentajeParticipacion As Double
Partial Private Sub OnPorcentajeParticipacionChanging(value As Double)
End Sub
Partial Private Sub OnPorcentajeParticipacionChanged()
End Sub

''' <summary>
''' String columns carry IsNullable:=True, which matches the True flag passed to SetValidValue in
''' the setter below.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Nombre() As String
    Get
        Return _Nombre
    End Get
    Set(value As String)
        OnNombreChanging(value)
        ReportPropertyChanging("Nombre")
        ' The True argument lets Nothing through. With False, SetValidValue would throw a
        ' ConstraintException on Nothing, so this flag must stay in step with IsNullable on the
        ' attribute.
        _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
        ReportPropertyChanged("Nombre")
        OnNombreChanged()
    End Set
End Property
Private _Nombre As String
Partial Private Sub OnNombreChanging(value As String)
End Sub
Partial Private Sub OnNombreChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Apellidos() As String
    Get
        Return _Apellidos
    End Get
    Set(value As String)
        OnApellidosChanging(value)
        ReportPropertyChanging("Apellidos")
        _Apellidos = StructuralObject.SetValidValue(value, True, "Apellidos")
        ReportPropertyChanged("Apellidos")
        OnApellidosChanged()
    End Set
End Property
Private _Apellidos As String
Partial Private Sub OnApellidosChanging(value As String)
End Sub
Partial Private Sub OnApellidosChanged()
End Sub

''' <summary>
''' Like the other string columns, any value, including Nothing or an empty string, is stored
''' exactly as given, with no trimming or format check.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property NIFColegiado() As String
    Get
        Return _NIFColegiado
    End Get
    Set(value As String)
        OnNIFColegiadoChanging(value)
        ReportPropertyChanging("NIFColegiado")
        _NIFColegiado = StructuralObject.SetValidValue(value, True, "NIFColegiado")
        ReportPropertyChanged("NIFColegiado")
        OnNIFColegiadoChanged()
    End Set
End Property
Private _NIFColegiado As String
Partial Private Sub OnNIFColegiadoChanging(value As String)
End Sub
Partial Private Sub OnNIFColegiadoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property NumeroColegiado() As String
    Get
        Return _NumeroColegiado
    End Get
    Set(value As String)
        OnNumeroColegiadoChanging(value)
        ReportPropertyChanging("NumeroColegiado")
        _NumeroColegiado = StructuralObject.SetValidValue(value, True, "NumeroColegiado")
        ReportPropertyChanged("NumeroColegiado")
        OnNumeroColegiadoChanged()
    End Set
End Property
Private _NumeroColegiado As String
Partial Private Sub OnNumeroColegiadoChanging(value As String)
End Sub
Partial Private Sub OnNumeroColegiadoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property ProvinciaResidencia() As String
    Get
        Return _ProvinciaResidencia
    End Get
    Set(value As String)
        OnProvinciaResidenciaChanging(value)
        ReportPropertyChanging("ProvinciaResidencia")
        ' The property name string here is what the tracker and PropertyChanged listeners receive,
        ' so it must match the property name exactly.
        _ProvinciaResidencia = StructuralObject.SetValidValue(value, True, "ProvinciaResidencia")
        ReportPropertyChanged("ProvinciaResidencia")
        OnProvinciaResidenciaChanged()
    End Set
End Property
Private _ProvinciaResidencia As String
Partial Private Sub OnProvinciaResidenciaChanging(value As String)
End Sub
Partial Private Sub OnProvinciaResidenciaChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property CIFEntidad() As String
    Get
        Return _CIFEntidad
    End Get
    Set(value As String)
        OnCIFEntidadChanging(value)
        ReportPropertyChanging("CIFEntidad")
        _CIFEntidad = StructuralObject.SetValidValue(value, True, "CIFEntidad")
        ReportPropertyChanged("CIFEntidad")
        OnCIFEntidadChanged()
    End Set
End Property
Private _CIFEntidad As String
Partial Private Sub OnCIFEntidadChanging(value As String)
End Sub
Partial Private Sub OnCIFEntidadChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property RazonSocial() As String
    Get
        Return _RazonSocial
    End Get
    Set(value As String)
        OnRazonSocialChanging(value)
        ReportPropertyChanging("RazonSocial")
        _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
        ReportPropertyChanged("RazonSocial")
        OnRazonSocialChanged()
    End Set
End Property
Private _RazonSocial As String
Partial Private Sub OnRazonSocialChanging(value As String)
End Sub
Partial Private Sub OnRazonSocialChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property CodigoCargo() As String
    Get
        Return _CodigoCargo
    End Get
    Set(value As String)
        OnCodigoCargoChanging(value)
        ReportPropertyChanging("CodigoCargo")
        _CodigoCargo = StructuralObject.SetValidValue(value, True, "CodigoCargo")
        ReportPropertyChanged("CodigoCargo")
        OnCodigoCargoChanged()
    End Set
End Property
Private _CodigoCargo As String
Partial Private Sub OnCodigoCargoChanging(value As String)
End Sub
Partial Private Sub OnCodigoCargoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property CodigoProfesion() As String
    Get
        Return _CodigoProfesion
    End Get
    Set(value As String)
        OnCodigoProfesionChanging(value)
        ReportPropertyChanging("CodigoProfesion")
        _CodigoProfesion = StructuralObject.SetValidValue(value, True, "CodigoProfesion")
        ReportPropertyChanged("CodigoProfesion")
        OnCodigoProfesionChanged()
    End Set
End Property
Private _CodigoProfesion As String
Partial Private Sub OnCodigoProfesionChanging(value As String)
End Sub
Partial Private Sub OnCodigoProfesionChanged()
End Sub

''' <summary>
''' CodigoTipo is the last column. A new column needs this whole setter sequence, a backing field,
''' both hook declarations and the attributes, or it will not be tracked or serialized.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property CodigoTipo() As String
    Get
        Return _CodigoTipo
    End Get
    Set(value As String)
        OnCodigoTipoChanging(value)
        ReportPropertyChanging("CodigoTipo")
        _CodigoTipo = StructuralObject.SetValidValue(value, True, "CodigoTipo")
        ReportPropertyChanged("CodigoTipo")
        ' The Changed hook fires last, after the new value is visible through the getter and
        ' listeners have been told.
        OnCodigoTipoChanged()
    End Set
End Property
Private _CodigoTipo As String
Partial Private Sub OnCodigoTipoChanging(value As String)
End Sub
Partial Private Sub OnCodigoTipoChanged()
End Sub

#End Region

End Class
