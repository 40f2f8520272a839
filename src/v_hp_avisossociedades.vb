' Represents one row of the BRISATRAModel entity type v_hp_avisossociedades as an Entity Framework
' EntityObject, identified by the composite key idAviso plus idSociedad. All writes go through
' setters that call a partial Changing hook, ReportPropertyChanging, SetValidValue into the
' backing field, ReportPropertyChanged and a partial Changed hook, in that order. The key setters
' run that sequence only when the value actually differs; every other setter runs it on each
' assignment. Data-contract attributes on the class and each property expose the object to
' serialization, with IsReference keeping repeated instances as references.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_avisossociedades")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class v_hp_avisossociedades
    Inherits EntityObject

#Region "Factory Method"

''' <summary>
''' Create a new v_hp_avisossociedades object.
''' </summary>
''' <param name="idAviso">Initial value of the idAviso property.</param>
''' <param name="idSociedad">Initial value of the idSociedad property.</param>
Public Shared Function Createv_hp_avisossociedades(idAviso As Integer, idSociedad As Integer) As v_hp_avisossociedades
    ' The new instance is detached and holds only the two key values; every nullable property is
    ' Nothing. Passing idSociedad = 0 triggers no notifications, because the field already holds
    ' 0.
    Dim v_hp_avisossociedades As New v_hp_avisossociedades()
    v_hp_avisossociedades.idAviso = idAviso
    v_hp_avisossociedades.idSociedad = idSociedad
    Return v_hp_avisossociedades
End Function

#End Region

#Region "Primitive Properties"

''' <summary>
''' One of the two key members; the same idAviso may recur with a different idSociedad.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property idAviso() As Integer
    Get
        Return _idAviso
    End Get
    Set(value As Integer)
        ' Equal assignments are ignored so that re-setting an attached entity's key to its own
        ' value does not reach the tracker, which rejects key changes.
        If (_idAviso <> value) Then
            ' The hook sees the proposed value while _idAviso still holds the old one. With no
            ' implementation elsewhere in the partial class, the call has no effect.
            OnidAvisoChanging(value)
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
        ' This setter has no early return, so each assignment, even of the current value, is
        ' reported and marks the property as modified when attached.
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
''' The three date columns are nullable and unrelated in this code; no ordering between FechaInicio
''' and FechaFin is enforced.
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
        ' With the True flag, Nothing is accepted; with False, SetValidValue would raise a
        ' ConstraintException for Nothing.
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
''' Second key member, handled like idAviso: identical values are ignored, and real changes on a
''' tracked entity are refused by the tracker.
''' </summary>
<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
<DataMemberAttribute()>
Public Property idSociedad() As Integer
    Get
        Return _idSociedad
    End Get
    Set(value As Integer)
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
''' Aviso1 and Aviso2 are stored independently and may both be Nothing, and empty strings are kept
''' as given.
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
        ' The literal "Usuario" must equal the property name, because the tracker and
        ' PropertyChanged listeners identify the change by this string.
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
''' NIF closes the list. Any added column must repeat this setter sequence with its own backing
''' field and hook declarations to be tracked and serialized.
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
