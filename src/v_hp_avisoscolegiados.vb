' Represents one row of the BRISATRAModel entity type v_hp_avisoscolegiados as an Entity Framework
' EntityObject, keyed by the pair idAviso and idColegiado. Each setter wraps its write between
' partial Changing and Changed hooks and between ReportPropertyChanging and ReportPropertyChanged,
' so change tracking and property-change listeners observe it. The two key setters return early
' when the value is unchanged, while the nullable integer, date and string setters report every
' assignment. The Serializable and DataContract attributes, with DataMember on each property, make
' the whole object serializable, and IsReference preserves shared instances.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_avisoscolegiados")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_hp_avisoscolegiados
    Inherits EntityObject

#Region "Factory Method"

''' <summary>
''' Create a new v_hp_avisoscolegiados object.
''' </summary>
''' <param name="idAviso">Initial value of the idAviso property.</param>
''' <param name="idColegiado">Initial value of the idColegiado property.</param>
Public Shared Function Createv_hp_avisoscolegiados(idAviso As Integer, idColegiado As Integer) As v_hp_avisoscolegiados
    ' Only the two key values are set here; dates, strings and idTipo remain Nothing. Calling with
    ' idColegiado = 0 leaves that setter silent because the field already holds 0, which still
    ' gives the intended state.
    Dim v_hp_avisoscolegiados As New v_hp_avisoscolegiados()
    v_hp_avisoscolegiados.idAviso = idAviso
    v_hp_avisoscolegiados.idColegiado = idColegiado
    Return v_hp_avisoscolegiados
End Function

#End Region

#Region "Primitive Properties"

''' <summary>
''' idAviso and idColegiado together form the key, so one idAviso can appear once for each distinct
''' idColegiado.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property idAviso() As Integer
    Get
        Return _idAviso
    End Get
    Set(value As Integer)
        ' This guard keeps a no-op assignment from being reported, since the change tracker
        ' rejects reported changes to the key of an attached entity.
        If (_idAviso <> value) Then
            OnidAvisoChanging(value)
            ' ReportPropertyChanging must come before the field write so that the original value
            ' is captured while it is still in place.
            ReportPropertyChanging("idAviso")
            _idAviso = StructuralObject.SetValidValue(value, "idAviso")
            ReportPropertyChanged("idAviso")
            OnidAvisoChanged()
        End If
    End Set
End Property
Private _idAviso As Integer
Partial Private Sub OnidAvisoChanging(value As Integer)
End Sub
Partial Private Sub OnidAvisoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property idTipo() As System.Nullable(Of Integer)
    Get
        Return _idTipo
    End Get
    Set(value As System.Nullable(Of Integer))
        ' No equality test here, so re-assigning the same idTipo still reports a change and marks
        ' the property as modified on an attached entity.
        OnidTipoChanging(value)
        ReportPropertyChanging("idTipo")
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

''' <summary>
''' Fecha, FechaInicio and FechaFin are independent nullable dates. Nothing here requires any of
''' them to be set or keeps FechaInicio before FechaFin.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Fecha() As System.Nullable(Of Date)
    Get
        Return _Fecha
    End Get
    Set(value As System.Nullable(Of Date))
        OnFechaChanging(value)
        ReportPropertyChanging("Fecha")
        _Fecha = StructuralObject.SetValidValue(value, "Fecha")
        ReportPropertyChanged("Fecha")
        OnFechaChanged()
    End Set
End Property
Private _Fecha As System.Nullable(Of Date)
Partial Private Sub OnFechaChanging(value As System.Nullable(Of Date))
End Sub
Partial Private Sub OnFechaChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property CIFPropiedad() As String
    Get
        Return _CIFPropiedad
    End Get
    Set(value As String)
        OnCIFPropiedadChanging(value)
        ReportPropertyChanging("CIFPropiedad")
        ' The True flag lets Nothing through. Switching it to False would make SetValidValue throw
        ' a ConstraintException whenever Nothing is assigned.
        _CIFPropiedad = StructuralObject.SetValidValue(value, True, "CIFPropiedad")
        ReportPropertyChanged("CIFPropiedad")
        OnCIFPropiedadChanged()
    End Set
End Property
Private _CIFPropiedad As String
Partial Private Sub OnCIFPropiedadChanging(value As String)
End Sub
Partial Private Sub OnCIFPropiedadChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property CodigoMunicipio() As String
    Get
        Return _CodigoMunicipio
    End Get
    Set(value As String)
        OnCodigoMunicipioChanging(value)
        ReportPropertyChanging("CodigoMunicipio")
        _CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
        ReportPropertyChanged("CodigoMunicipio")
        OnCodigoMunicipioChanged()
    End Set
End Property
Private _CodigoMunicipio As String
Partial Private Sub OnCodigoMunicipioChanging(value As String)
End Sub
Partial Private Sub OnCodigoMunicipioChanged()
End Sub

''' <summary>
''' Second key member, guarded exactly like idAviso. Changing it on a tracked entity is refused
''' rather than treated as a move to another idColegiado.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property idColegiado() As Integer
    Get
        Return _idColegiado
    End Get
    Set(value As Integer)
        If (_idColegiado <> value) Then
            OnidColegiadoChanging(value)
            ReportPropertyChanging("idColegiado")
            _idColegiado = StructuralObject.SetValidValue(value, "idColegiado")
            ReportPropertyChanged("idColegiado")
            OnidColegiadoChanged()
        End If
    End Set
End Property
Private _idColegiado As Integer
Partial Private Sub OnidColegiadoChanging(value As Integer)
End Sub
Partial Private Sub OnidColegiadoChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property FechaInicio() As System.Nullable(Of Date)
    Get
        Return _FechaInicio
    End Get
    Set(value As System.Nullable(Of Date))
        OnFechaInicioChanging(value)
        ReportPropertyChanging("FechaInicio")
        _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
        ReportPropertyChanged("FechaInicio")
        OnFechaInicioChanged()
    End Set
End Property
Private _FechaInicio As System.Nullable(Of Date)
Partial Private Sub OnFechaInicioChanging(value As System.Nullable(Of Date))
End Sub
Partial Private Sub OnFechaInicioChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property FechaFin() As System.Nullable(Of Date)
    Get
        Return _FechaFin
    End Get
    Set(value As System.Nullable(Of Date))
        OnFechaFinChanging(value)
        ReportPropertyChanging("FechaFin")
        _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
        ReportPropertyChanged("FechaFin")
        OnFechaFinChanged()
    End Set
End Property
Private _FechaFin As System.Nullable(Of Date)
Partial Private Sub OnFechaFinChanging(value As System.Nullable(Of Date))
End Sub
Partial Private Sub OnFechaFinChanged()
End Sub

''' <summary>
''' Aviso1 and Aviso2 are separate nullable strings; writing one never touches the other.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Aviso1() As String
    Get
        Return _Aviso1
    End Get
    Set(value As String)
        OnAviso1Changing(value)
        ReportPropertyChanging("Aviso1")
        _Aviso1 = StructuralObject.SetValidValue(value, True, "Aviso1")
        ReportPropertyChanged("Aviso1")
        OnAviso1Changed()
    End Set
End Property
Private _Aviso1 As String
Partial Private Sub OnAviso1Changing(value As String)
End Sub
Partial Private Sub OnAviso1Changed()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Aviso2() As String
    Get
        Return _Aviso2
    End Get
    Set(value As String)
        OnAviso2Changing(value)
        ReportPropertyChanging("Aviso2")
        _Aviso2 = StructuralObject.SetValidValue(value, True, "Aviso2")
        ReportPropertyChanged("Aviso2")
        OnAviso2Changed()
    End Set
End Property
Private _Aviso2 As String
Partial Private Sub OnAviso2Changing(value As String)
End Sub
Partial Private Sub OnAviso2Changed()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Usuario() As String
    Get
        Return _Usuario
    End Get
    Set(value As String)
        OnUsuarioChanging(value)
        ReportPropertyChanging("Usuario")
        ' The name string passed to both reports must match the property name exactly, or tracking
        ' cannot map the change to a property.
        _Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
        ReportPropertyChanged("Usuario")
        OnUsuarioChanged()
    End Set
End Property
Private _Usuario As String
Partial Private Sub OnUsuarioChanging(value As String)
End Sub
Partial Private Sub OnUsuarioChanged()
End Sub

<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property Tipo() As String
    Get
        Return _Tipo
    End Get
    Set(value As String)
        OnTipoChanging(value)
        ReportPropertyChanging("Tipo")
        _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
        ReportPropertyChanged("Tipo")
        OnTipoChanged()
    End Set
End Property
Private _Tipo As String
Partial Private Sub OnTipoChanging(value As String)
End Sub
Partial Private Sub OnTipoChanged()
End Sub

''' <summary>
''' NIF is the last property. A new column needs the full setter sequence, a backing field and both
''' hook declarations to take part in tracking.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
<DataMemberAttribute()>
Public Property NIF() As String
    Get
        Return _NIF
    End Get
    Set(value As String)
        OnNIFChanging(value)
        ReportPropertyChanging("NIF")
        _NIF = StructuralObject.SetValidValue(value, True, "NIF")
        ReportPropertyChanged("NIF")
        OnNIFChanged()
    End Set
End Property
Private _NIF As String
Partial Private Sub OnNIFChanging(value As String)
End Sub
Partial Private Sub OnNIFChanged()
End Sub

#End Region

End Class
