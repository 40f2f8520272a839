' Holds one row of the tSEVCEU entity set as an Entity Framework EntityObject. Each mapped column
' has a private backing field and a public property whose setter passes the change to the
' inherited change-tracking members. The six key columns are set together through CreatetSEVCEU,
' and their setters drop assignments equal to the current value; the nullable columns report every
' assignment. In each setter, ReportPropertyChanging comes before the field write and
' ReportPropertyChanged after it, so the context can record the old value before it is
' overwritten. Serializable covers the backing fields for binary serialization, while DataMember
' exposes each property to the data contract serializer.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity mapped to tSEVCEU in BRISATRAModel. Its key is the six non-nullable properties COD, SEX,
''' NIF, HABIL, CORR and PUBLICO taken together, so two records may share any five of them.
''' IsReference lets the data contract serializer write a shared instance once and refer to it
''' elsewhere, rather than copying it.
''' </summary>
<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="tSEVCEU"),
 DataContractAttribute(IsReference:=True)>
Public Class tSEVCEU
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new tSEVCEU object.
    ''' </summary>
    ''' <param name="cOD">Initial value of the COD property.</param>
    ''' <param name="sEX">Initial value of the SEX property.</param>
    ''' <param name="nIF">Initial value of the NIF property.</param>
    ''' <param name="hABIL">Initial value of the HABIL property.</param>
    ''' <param name="cORR">Initial value of the CORR property.</param>
    ''' <param name="pUBLICO">Initial value of the PUBLICO property.</param>
    Public Shared Function CreatetSEVCEU(cOD As String, sEX As String, nIF As String, hABIL As String, cORR As String, pUBLICO As String) As tSEVCEU
        ' Builds a detached instance and adds nothing to a context, so the caller must add or
        ' attach it before SaveChanges will persist it.
        Dim tSEVCEU As New tSEVCEU
        ' Each key value goes through its property setter, not the backing field, so the guard in
        ' the setter applies here too. The field starts as Nothing, and VB string comparison
        ' treats Nothing and "" as equal, so passing either one leaves the key at Nothing and
        ' raises no error. A value such as "A" passes the check and is stored.
        tSEVCEU.COD = cOD
        tSEVCEU.SEX = sEX
        tSEVCEU.NIF = nIF
        tSEVCEU.HABIL = hABIL
        tSEVCEU.CORR = cORR
        tSEVCEU.PUBLICO = pUBLICO
        ' Non-key columns keep their defaults: Nothing for every String and Nullable(Of DateTime)
        ' field.
        Return tSEVCEU
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PRORES As System.String
        Get
            ' Reads return the backing field directly and never involve the change tracker.
            Return _PRORES
        End Get
        Set(value As System.String)
            ' This setter has no equality check, unlike the key setters, so assigning the value it
            ' already holds still raises both notices.
            ReportPropertyChanging("PRORES")
            ' True marks the column nullable, so SetValidValue accepts Nothing here and the column
            ' can be cleared.
            _PRORES = StructuralObject.SetValidValue(value, True, "PRORES")
            ReportPropertyChanged("PRORES")
        End Set
    End Property
    ''' <summary>
    ''' The setter writes this field between the two notices, so the tracker sees the old value
    ''' first.
    ''' </summary>
    Private _PRORES As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property COD As System.String
        Get
            Return _COD
        End Get
        Set(value As System.String)
            ' Under VB string semantics Nothing equals "", so a switch between those two is
            ' ignored and only a real change reaches the tracker. Once the entity is tracked in
            ' any state other than Added, Entity Framework throws when a key member is reported as
            ' changing, so this check keeps a same-value reassignment from failing.
            If _COD <> value Then
                ReportPropertyChanging("COD")
                ' False makes SetValidValue throw a ConstraintException when value is Nothing.
                ' Because of the check above, that happens only when the field already held a
                ' non-empty string, for example COD "A" being set to Nothing.
                _COD = StructuralObject.SetValidValue(value, False, "COD")
                ReportPropertyChanged("COD")
            End If
        End Set
    End Property
    ''' <summary>
    ''' One of the six key parts; it stays Nothing until the setter or a serializer fills it.
    ''' </summary>
    Private _COD As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property SEX As System.String
        Get
            Return _SEX
        End Get
        Set(value As System.String)
            ' SEX has the same guard as COD: an assignment equal to the current value, with
            ' Nothing and "" counted as equal, is dropped before any notice is raised.
            If _SEX <> value Then
                ReportPropertyChanging("SEX")
                ' Setting SEX to Nothing while it holds a value throws here, before the backing
                ' field is assigned, so the old value survives the failed assignment.
                _SEX = StructuralObject.SetValidValue(value, False, "SEX")
                ReportPropertyChanged("SEX")
            End If
        End Set
    End Property
    Private _SEX As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property APE As System.String
        Get
            Return _APE
        End Get
        Set(value As System.String)
            ' APE and the other nullable string columns follow the PRORES pattern: there is no
            ' guard and True goes to SetValidValue, so Nothing and repeated values are accepted
            ' and reported.
            ReportPropertyChanging("APE")
            _APE = StructuralObject.SetValidValue(value, True, "APE")
            ReportPropertyChanged("APE")
        End Set
    End Property
    Private _APE As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property NOM As System.String
        Get
            Return _NOM
        End Get
        Set(value As System.String)
            ReportPropertyChanging("NOM")
            _NOM = StructuralObject.SetValidValue(value, True, "NOM")
            ReportPropertyChanged("NOM")
        End Set
    End Property
    Private _NOM As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property NIF As System.String
        Get
            Return _NIF
        End Get
        Set(value As System.String)
            ' The guard matters after deserialization as well: a tracked entity can be given its
            ' own NIF again without Entity Framework seeing a key change.
            If _NIF <> value Then
                ReportPropertyChanging("NIF")
                _NIF = StructuralObject.SetValidValue(value, False, "NIF")
                ReportPropertyChanged("NIF")
            End If
        End Set
    End Property
    Private _NIF As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property BAN As System.String
        Get
            Return _BAN
        End Get
        Set(value As System.String)
            ReportPropertyChanging("BAN")
            _BAN = StructuralObject.SetValidValue(value, True, "BAN")
            ReportPropertyChanged("BAN")
        End Set
    End Property
    Private _BAN As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property CCC As System.String
        Get
            Return _CCC
        End Get
        Set(value As System.String)
            ReportPropertyChanging("CCC")
            _CCC = StructuralObject.SetValidValue(value, True, "CCC")
            ReportPropertyChanged("CCC")
        End Set
    End Property
    Private _CCC As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PRICOL As System.Nullable(Of System.DateTime)
        Get
            Return _PRICOL
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ' Date columns use the Nullable overload of SetValidValue, which takes no nullability
            ' flag, so Nothing is accepted in line with the IsNullable:=True mapping.
            ReportPropertyChanging("PRICOL")
            _PRICOL = StructuralObject.SetValidValue(value, "PRICOL")
            ReportPropertyChanged("PRICOL")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing unless a value is assigned; CreatetSEVCEU never sets it.
    ''' </summary>
    Private _PRICOL As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FAD As System.Nullable(Of System.DateTime)
        Get
            Return _FAD
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ReportPropertyChanging("FAD")
            ' FAD, like every date column here, reports a change even when the same date is
            ' assigned again, because no comparison comes before the notices.
            _FAD = StructuralObject.SetValidValue(value, "FAD")
            ReportPropertyChanged("FAD")
        End Set
    End Property
    Private _FAD As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FBD As System.Nullable(Of System.DateTime)
        Get
            Return _FBD
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ReportPropertyChanging("FBD")
            _FBD = StructuralObject.SetValidValue(value, "FBD")
            ReportPropertyChanged("FBD")
        End Set
    End Property
    Private _FBD As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FJU As System.Nullable(Of System.DateTime)
        Get
            Return _FJU
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ReportPropertyChanging("FJU")
            _FJU = StructuralObject.SetValidValue(value, "FJU")
            ReportPropertyChanged("FJU")
        End Set
    End Property
    Private _FJU As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FNA As System.Nullable(Of System.DateTime)
        Get
            Return _FNA
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ReportPropertyChanging("FNA")
            _FNA = StructuralObject.SetValidValue(value, "FNA")
            ReportPropertyChanged("FNA")
        End Set
    End Property
    Private _FNA As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property LUGNAC As System.String
        Get
            Return _LUGNAC
        End Get
        Set(value As System.String)
            ReportPropertyChanging("LUGNAC")
            _LUGNAC = StructuralObject.SetValidValue(value, True, "LUGNAC")
            ReportPropertyChanged("LUGNAC")
        End Set
    End Property
    Private _LUGNAC As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property NAC As System.String
        Get
            Return _NAC
        End Get
        Set(value As System.String)
            ReportPropertyChanging("NAC")
            _NAC = StructuralObject.SetValidValue(value, True, "NAC")
            ReportPropertyChanged("NAC")
        End Set
    End Property
    Private _NAC As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MAIL As System.String
        Get
            Return _MAIL
        End Get
        Set(value As System.String)
            ReportPropertyChanging("MAIL")
            ' SetValidValue enforces only nullability on strings, so MAIL is stored with no format
            ' check, whatever string is assigned.
            _MAIL = StructuralObject.SetValidValue(value, True, "MAIL")
            ReportPropertyChanged("MAIL")
        End Set
    End Property
    Private _MAIL As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property ETSA As System.String
        Get
            Return _ETSA
        End Get
        Set(value As System.String)
            ReportPropertyChanging("ETSA")
            _ETSA = StructuralObject.SetValidValue(value, True, "ETSA")
            ReportPropertyChanged("ETSA")
        End Set
    End Property
    Private _ETSA As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FTI As System.Nullable(Of System.DateTime)
        Get
            Return _FTI
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ReportPropertyChanging("FTI")
            _FTI = StructuralObject.SetValidValue(value, "FTI")
            ReportPropertyChanged("FTI")
        End Set
    End Property
    Private _FTI As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property ESPEC As System.String
        Get
            Return _ESPEC
        End Get
        Set(value As System.String)
            ReportPropertyChanging("ESPEC")
            _ESPEC = StructuralObject.SetValidValue(value, True, "ESPEC")
            ReportPropertyChanged("ESPEC")
        End Set
    End Property
    Private _ESPEC As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property HABIL As System.String
        Get
            Return _HABIL
        End Get
        Set(value As System.String)
            ' HABIL, CORR and PUBLICO use the same key guard as COD, so on a new instance each one
            ' moves off Nothing only when it is given a non-empty value.
            If _HABIL <> value Then
                ReportPropertyChanging("HABIL")
                _HABIL = StructuralObject.SetValidValue(value, False, "HABIL")
                ReportPropertyChanged("HABIL")
            End If
        End Set
    End Property
    Private _HABIL As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property CORR As System.String
        Get
            Return _CORR
        End Get
        Set(value As System.String)
            ' On an entity already tracked as Unchanged or Modified, a change to CORR reaches
            ' ReportPropertyChanging and fails there as a key change. On a detached or Added
            ' entity the change goes through.
            If _CORR <> value Then
                ReportPropertyChanging("CORR")
                _CORR = StructuralObject.SetValidValue(value, False, "CORR")
                ReportPropertyChanged("CORR")
            End If
        End Set
    End Property
    Private _CORR As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property PUBLICO As System.String
        Get
            Return _PUBLICO
        End Get
        Set(value As System.String)
            ' An unchanged PUBLICO value raises no PropertyChanging or PropertyChanged event, so
            ' bindings that listen for those events do not refresh for it.
            If _PUBLICO <> value Then
                ReportPropertyChanging("PUBLICO")
                _PUBLICO = StructuralObject.SetValidValue(value, False, "PUBLICO")
                ReportPropertyChanged("PUBLICO")
            End If
        End Set
    End Property
    Private _PUBLICO As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property CL1 As System.String
        Get
            Return _CL1
        End Get
        Set(value As System.String)
            ' CL1 and the other numbered address columns are independent nullable strings: setting
            ' one leaves the others untouched, so a partial address can be held.
            ReportPropertyChanging("CL1")
            _CL1 = StructuralObject.SetValidValue(value, True, "CL1")
            ReportPropertyChanged("CL1")
        End Set
    End Property
    Private _CL1 As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property DIR1 As System.String
        Get
            Return _DIR1
        End Get
        Set(value As System.String)
            ReportPropertyChanging("DIR1")
            _DIR1 = StructuralObject.SetValidValue(value, True, "DIR1")
            ReportPropertyChanged("DIR1")
        End Set
    End Property
    Private _DIR1 As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property CPO1 As System.String
        Get
            Return _CPO1
        End Get
        Set(value As System.String)
            ' CPO1 is a string, so leading zeros and non-digit text are kept exactly as assigned.
            ReportPropertyChanging("CPO1")
            _CPO1 = StructuralObject.SetValidValue(value, True, "CPO1")
            ReportPropertyChanged("CPO1")
        End Set
    End Property
    Private _CPO1 As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property TEL1 As System.String
        Get
            Return _TEL1
        End Get
        Set(value As System.String)
            ' TEL1 has no length or pattern check in this class; the setter stores whatever string
            ' it receives.
            ReportPropertyChanging("TEL1")
            _TEL1 = StructuralObject.SetValidValue(value, True, "TEL1")
            ReportPropertyChanged("TEL1")
        End Set
    End Property
    Private _TEL1 As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FAX1 As System.String
        Get
            Return _FAX1
        End Get
        Set(value As System.String)
            ReportPropertyChanging("FAX1")
            _FAX1 = StructuralObject.SetValidValue(value, True, "FAX1")
            ReportPropertyChanged("FAX1")
        End Set
    End Property
    Private _FAX1 As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property POB1 As System.String
        Get
            Return _POB1
        End Get
        Set(value As System.String)
            ReportPropertyChanging("POB1")
            _POB1 = StructuralObject.SetValidValue(value, True, "POB1")
            ReportPropertyChanged("POB1")
        End Set
    End Property
    Private _POB1 As System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property PRO1 As System.String
        Get
            Return _PRO1
        End Get
        Set(value As System.String)
            ' PRO1 is the last mapped column. A new column needs its own field and property, the
            ' EdmScalarProperty and DataMember attributes, and the same changing, assign, changed
            ' order to be tracked and serialized.
            ReportPropertyChanging("PRO1")
            _PRO1 = StructuralObject.SetValidValue(value, True, "PRO1")
            ReportPropertyChanged("PRO1")
        End Set
    End Property
    ''' <summary>
    ''' Like every backing field here, it is covered by the Serializable attribute, so binary
    ''' serialization carries it even though DataMember is on the property.
    ''' </summary>
    Private _PRO1 As System.String

#End Region

End Class
