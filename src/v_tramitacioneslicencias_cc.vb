Imports System.Data.Entity.Core.Objects.DataClasses

''' <summary>
''' Entity for the EDM type v_tramitacioneslicencias_cc in BRISATRAModel. Its key is composite.
''' Every property marked EntityKeyProperty:=True takes part, which is 23 of the 34. Two records
''' count as the same entity only when all 23 match, so a difference in any one of them, even the
''' fee amount or the description, gives a different identity. DataContract with IsReference:=True
''' makes the DataContractSerializer write object references, so an instance reached twice in a
''' graph is serialized once.
''' </summary>
<Serializable>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_tramitacioneslicencias_cc")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class v_tramitacioneslicencias_cc
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    ''' <summary>
    ''' Builds a detached instance with exactly the 23 key properties. The 11 nullable properties
    ''' stay Nothing. Because the instance is not attached yet, the key setters may change values
    ''' here. Each assignment goes through a guarded setter that first compares with the field's
    ''' default. A Nothing string matches the initial Nothing, so it is skipped and raises no
    ''' ConstraintException. In Visual Basic "" also equals Nothing, so an empty string leaves the
    ''' field Nothing. In the same way, 0 for the integers and importeTasas, False for
    ''' presentarDocumentacionEnAdmon and Date.MinValue for fechaApertura raise no notification.
    ''' </summary>
    Public Shared Function Createv_tramitacioneslicencias_cc(objetoSolicitud As String, codigoPostal As String, codigoMunicipio As String, referenciaCatastral As String, tipoSolicitante As Integer, documentoIdentidadSolicitante As String, razonSocialSolicitante As String, razonSocialNotificaciones As String, codigoPostalNotificaciones As String, provinciaNotificaciones As String, poblacionNotificaciones As String, emailNotificaciones As String, numeroColegiadoTecnico As String, colegioProfesionalTecnico As String, titulacionTecnico As String, importeTasas As Double, presentarDocumentacionEnAdmon As Boolean, numeroTramiteLicencia As String, estado As Integer, usoDelEdificio As String, descripcion As String, fechaApertura As Date, direccionNotificaciones As String) As v_tramitacioneslicencias_cc
        ' The parameterless constructor leaves each field at its type default: Nothing for String
        ' and Nullable(Of Date), 0 for Integer and Double, False for Boolean and Date.MinValue for
        ' Date. The equality guards in the key setters compare against exactly these defaults.
        Dim v_tramitacioneslicencias_cc As New v_tramitacioneslicencias_cc()
        ' Each setter reads and writes only its own field, so the order of these assignments does
        ' not change the result. They follow the order in which the key properties are declared.
        v_tramitacioneslicencias_cc.ObjetoSolicitud = objetoSolicitud
        v_tramitacioneslicencias_cc.CodigoPostal = codigoPostal
        v_tramitacioneslicencias_cc.CodigoMunicipio = codigoMunicipio
        v_tramitacioneslicencias_cc.ReferenciaCatastral = referenciaCatastral
        v_tramitacioneslicencias_cc.TipoSolicitante = tipoSolicitante
        v_tramitacioneslicencias_cc.DocumentoIdentidadSolicitante = documentoIdentidadSolicitante
        v_tramitacioneslicencias_cc.RazonSocialSolicitante = razonSocialSolicitante
        v_tramitacioneslicencias_cc.RazonSocialNotificaciones = razonSocialNotificaciones
        v_tramitacioneslicencias_cc.CodigoPostalNotificaciones = codigoPostalNotificaciones
        v_tramitacioneslicencias_cc.ProvinciaNotificaciones = provinciaNotificaciones
        v_tramitacioneslicencias_cc.PoblacionNotificaciones = poblacionNotificaciones
        v_tramitacioneslicencias_cc.EmailNotificaciones = emailNotificaciones
        v_tramitacioneslicencias_cc.NumeroColegiadoTecnico = numeroColegiadoTecnico
        v_tramitacioneslicencias_cc.ColegioProfesionalTecnico = colegioProfesionalTecnico
        v_tramitacioneslicencias_cc.TitulacionTecnico = titulacionTecnico
        ' Worked example: importeTasas = 0 matches the default, so the guard is False and nothing
        ' is reported. importeTasas = 12.5 passes the guard and raises Changing and Changed for
        ' ImporteTasas.
        v_tramitacioneslicencias_cc.ImporteTasas = importeTasas
        ' Only True raises notifications here, since False already matches the field.
        v_tramitacioneslicencias_cc.PresentarDocumentacionEnAdmon = presentarDocumentacionEnAdmon
        v_tramitacioneslicencias_cc.NumeroTramiteLicencia = numeroTramiteLicencia
        ' Any Integer is stored, negative values included. Passing 0 is skipped like the other
        ' defaults and leaves the field at 0 anyway.
        v_tramitacioneslicencias_cc.Estado = estado
        v_tramitacioneslicencias_cc.UsoDelEdificio = usoDelEdificio
        v_tramitacioneslicencias_cc.Descripcion = descripcion
        ' Worked example: Date.MinValue is skipped by the guard. A value carrying a time of day,
        ' such as 10:30, is stored with that time and is not cut to midnight.
        v_tramitacioneslicencias_cc.FechaApertura = fechaApertura
        v_tramitacioneslicencias_cc.DireccionNotificaciones = direccionNotificaciones
        ' The returned instance is not attached to any ObjectContext. Its 11 nullable properties
        ' are still unset and can be assigned before or after attaching, because they are not key
        ' members.
        Return v_tramitacioneslicencias_cc
    End Function

    ''' <summary>
    ''' Non-nullable key property. All key properties below follow the same pattern.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ObjetoSolicitud() As String
        Get
            ' On a new instance this returns Nothing until a non-empty string is stored. Assigning
            ' "" to a fresh instance is skipped by the guard, so the getter still returns Nothing
            ' and not "".
            Return _ObjetoSolicitud
        End Get
        Set(ByVal value As String)
            ' The equality guard matters on key members. Once the entity is tracked with a
            ' permanent key, ReportPropertyChanging on a key member throws
            ' InvalidOperationException. Reassigning the current value therefore must stop here. A
            ' real change to the key of a tracked entity still throws. The string <> treats
            ' Nothing and "" as equal and follows the project's Option Compare setting. Under
            ' Option Compare Text, a change of letter case alone is skipped.
            If _ObjetoSolicitud <> value Then
                ' Changing is reported before the field is overwritten, so the change tracker can
                ' still read the old value. For a key member of a tracked entity, this is also the
                ' call that throws.
                ReportPropertyChanging("ObjetoSolicitud")
                ' With isNullable False, SetValidValue throws ConstraintException for Nothing.
                ' That only happens when the current value is a non-empty string, because over
                ' Nothing or "" the guard skips the assignment first.
                _ObjetoSolicitud = StructuralObject.SetValidValue(value, False, "ObjetoSolicitud")
                ' Reached only when SetValidValue returned. If it threw ConstraintException,
                ' Changing was reported but Changed is not, and the field keeps its previous
                ' value.
                ReportPropertyChanged("ObjetoSolicitud")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A new instance holds Nothing here until a setter stores something. The object itself does
    ''' not enforce IsNullable:=False at construction.
    ''' </summary>
    Private _ObjetoSolicitud As String

    ''' <summary>
    ''' Key member filled by the factory from codigoPostal.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            ' Worked example: with the field holding "A1", assigning "A1" stops here and "B2" is
            ' reported and stored. Nothing passes the guard because "A1" <> Nothing is True,
            ' reports Changing, and then fails in SetValidValue with ConstraintException.
            If _CodigoPostal <> value Then
                ReportPropertyChanging("CodigoPostal")
                ' The string argument must be the EDM property name. It is the name SetValidValue
                ' puts in its ConstraintException, and the name the change reports pass to the
                ' tracker.
                _CodigoPostal = StructuralObject.SetValidValue(value, False, "CodigoPostal")
                ReportPropertyChanged("CodigoPostal")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing when the factory receives Nothing or "" for codigoPostal.
    ''' </summary>
    Private _CodigoPostal As String

    ''' <summary>
    ''' Key member filled from codigoMunicipio. It checks, reports, validates and stores in the same
    ''' order as ObjetoSolicitud.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoMunicipio() As String
        Get
            Return _CodigoMunicipio
        End Get
        Set(ByVal value As String)
            ' Under Option Compare Binary, the Visual Basic default, "ab" and "AB" differ. A
            ' change of letter case alone therefore passes the guard and counts as a key change.
            If _CodigoMunicipio <> value Then
                ReportPropertyChanging("CodigoMunicipio")
                _CodigoMunicipio = StructuralObject.SetValidValue(value, False, "CodigoMunicipio")
                ReportPropertyChanged("CodigoMunicipio")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing on a fresh instance until a non-empty string is assigned.
    ''' </summary>
    Private _CodigoMunicipio As String

    ''' <summary>
    ''' Key member filled from referenciaCatastral.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ReferenciaCatastral() As String
        Get
            Return _ReferenciaCatastral
        End Get
        Set(ByVal value As String)
            ' Leading and trailing spaces count in both compare modes. "X " and "X" differ, so
            ' padded input passes the guard and gives a different key value.
            If _ReferenciaCatastral <> value Then
                ReportPropertyChanging("ReferenciaCatastral")
                ' Apart from the Nothing check, the string is stored exactly as given. No
                ' trimming, length check or format check happens in this class.
                _ReferenciaCatastral = StructuralObject.SetValidValue(value, False, "ReferenciaCatastral")
                ReportPropertyChanged("ReferenciaCatastral")
            End If
        End Set
    End Property
    Private _ReferenciaCatastral As String

    ''' <summary>
    ''' Nullable property, not part of the key. All nullable properties below follow the same
    ''' pattern.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NumeroExpedienteVisado() As String
        Get
            ' Returns Nothing until assigned, because the factory never sets this property.
            Return _NumeroExpedienteVisado
        End Get
        Set(ByVal value As String)
            ' No equality guard here. Every assignment raises both notifications, even one that
            ' repeats the current value. On a tracked entity it also marks the property modified.
            ReportPropertyChanging("NumeroExpedienteVisado")
            ' With isNullable True, Nothing is stored without a ConstraintException.
            _NumeroExpedienteVisado = StructuralObject.SetValidValue(value, True, "NumeroExpedienteVisado")
            ' Raised even when the value did not change, so PropertyChanged handlers get one
            ' notification per assignment.
            ReportPropertyChanged("NumeroExpedienteVisado")
        End Set
    End Property
    ''' <summary>
    ''' Not part of the key, so it can be changed after the entity is tracked without the key-change
    ''' exception.
    ''' </summary>
    Private _NumeroExpedienteVisado As String

    ''' <summary>
    ''' Nullable date outside the key. Like the nullable strings, it has no equality guard.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaVisado() As Nullable(Of Date)
        Get
            ' Returns a value whose HasValue is False until a date is assigned.
            Return _FechaVisado
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Example: assigning the same date twice raises Changing and Changed twice.
            ReportPropertyChanging("FechaVisado")
            ' The Nullable(Of Date) overload takes no nullability flag, so Nothing is always
            ' accepted.
            _FechaVisado = StructuralObject.SetValidValue(value, "FechaVisado")
            ReportPropertyChanged("FechaVisado")
        End Set
    End Property
    ''' <summary>
    ''' Starts with HasValue False. The factory does not touch it.
    ''' </summary>
    Private _FechaVisado As Nullable(Of Date)

    ''' <summary>
    ''' Stored as given. No range or set of allowed codes is checked in this class. The default of 0
    ''' stays until a different value is assigned.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TipoSolicitante() As Integer
        Get
            ' Returns 0 on a new instance, and also after the factory received 0.
            Return _TipoSolicitante
        End Get
        Set(ByVal value As Integer)
            ' Worked example: on a fresh instance, assigning 0 is skipped, assigning 2 reports
            ' once, and assigning 2 again is skipped. Changing 2 to 3 on a tracked entity throws
            ' at ReportPropertyChanging.
            If _TipoSolicitante <> value Then
                ReportPropertyChanging("TipoSolicitante")
                ' The Integer overload has no nullability flag, since an Integer cannot be
                ' Nothing.
                _TipoSolicitante = StructuralObject.SetValidValue(value, "TipoSolicitante")
                ReportPropertyChanged("TipoSolicitante")
            End If
        End Set
    End Property
    Private _TipoSolicitante As Integer

    ''' <summary>
    ''' Key member filled from documentoIdentidadSolicitante.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DocumentoIdentidadSolicitante() As String
        Get
            Return _DocumentoIdentidadSolicitante
        End Get
        Set(ByVal value As String)
            ' A current Nothing and an assigned "" compare equal, so the field stays Nothing. The
            ' reverse case, "" over a non-empty value, passes the guard, and "" is stored, since
            ' "" is not Nothing for SetValidValue.
            If _DocumentoIdentidadSolicitante <> value Then
                ReportPropertyChanging("DocumentoIdentidadSolicitante")
                _DocumentoIdentidadSolicitante = StructuralObject.SetValidValue(value, False, "DocumentoIdentidadSolicitante")
                ReportPropertyChanged("DocumentoIdentidadSolicitante")
            End If
        End Set
    End Property
    Private _DocumentoIdentidadSolicitante As String

    ''' <summary>
    ''' Key member filled from razonSocialSolicitante.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RazonSocialSolicitante() As String
        Get
            Return _RazonSocialSolicitante
        End Get
        Set(ByVal value As String)
            ' Notifications fire only when the new value really differs under the project's Option
            ' Compare setting.
            If _RazonSocialSolicitante <> value Then
                ReportPropertyChanging("RazonSocialSolicitante")
                _RazonSocialSolicitante = StructuralObject.SetValidValue(value, False, "RazonSocialSolicitante")
                ReportPropertyChanged("RazonSocialSolicitante")
            End If
        End Set
    End Property
    Private _RazonSocialSolicitante As String

    ''' <summary>
    ''' Key member filled from razonSocialNotificaciones. It is compared on its own, separately from
    ''' RazonSocialSolicitante.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RazonSocialNotificaciones() As String
        Get
            Return _RazonSocialNotificaciones
        End Get
        Set(ByVal value As String)
            ' Example: with the field holding "A" and "a" assigned, the guard is True under Binary
            ' compare and False under Text compare.
            If _RazonSocialNotificaciones <> value Then
                ReportPropertyChanging("RazonSocialNotificaciones")
                _RazonSocialNotificaciones = StructuralObject.SetValidValue(value, False, "RazonSocialNotificaciones")
                ReportPropertyChanged("RazonSocialNotificaciones")
            End If
        End Set
    End Property
    Private _RazonSocialNotificaciones As String

    ''' <summary>
    ''' Key member filled from codigoPostalNotificaciones. It is independent of CodigoPostal, and
    ''' both take part in identity.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CodigoPostalNotificaciones() As String
        Get
            Return _CodigoPostalNotificaciones
        End Get
        Set(ByVal value As String)
            ' Only a non-equal value reaches the tracker, so reassigning the stored code on a
            ' tracked entity does nothing.
            If _CodigoPostalNotificaciones <> value Then
                ReportPropertyChanging("CodigoPostalNotificaciones")
                _CodigoPostalNotificaciones = StructuralObject.SetValidValue(value, False, "CodigoPostalNotificaciones")
                ReportPropertyChanged("CodigoPostalNotificaciones")
            End If
        End Set
    End Property
    Private _CodigoPostalNotificaciones As String

    ''' <summary>
    ''' Key member filled from provinciaNotificaciones.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ProvinciaNotificaciones() As String
        Get
            Return _ProvinciaNotificaciones
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing over a stored value passes this guard and then throws
            ' ConstraintException in SetValidValue.
            If _ProvinciaNotificaciones <> value Then
                ReportPropertyChanging("ProvinciaNotificaciones")
                _ProvinciaNotificaciones = StructuralObject.SetValidValue(value, False, "ProvinciaNotificaciones")
                ReportPropertyChanged("ProvinciaNotificaciones")
            End If
        End Set
    End Property
    Private _ProvinciaNotificaciones As String

    ''' <summary>
    ''' Key member filled from poblacionNotificaciones.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PoblacionNotificaciones() As String
        Get
            Return _PoblacionNotificaciones
        End Get
        Set(ByVal value As String)
            ' Equal values stop here, which keeps repeated assignments from reaching
            ' ReportPropertyChanging on a tracked entity.
            If _PoblacionNotificaciones <> value Then
                ReportPropertyChanging("PoblacionNotificaciones")
                _PoblacionNotificaciones = StructuralObject.SetValidValue(value, False, "PoblacionNotificaciones")
                ReportPropertyChanged("PoblacionNotificaciones")
            End If
        End Set
    End Property
    Private _PoblacionNotificaciones As String

    ''' <summary>
    ''' Nullable string outside the key. The factory never sets it.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TelefonoNotificaciones() As String
        Get
            Return _TelefonoNotificaciones
        End Get
        Set(ByVal value As String)
            ' Every assignment is reported, even Nothing over Nothing.
            ReportPropertyChanging("TelefonoNotificaciones")
            _TelefonoNotificaciones = StructuralObject.SetValidValue(value, True, "TelefonoNotificaciones")
            ReportPropertyChanged("TelefonoNotificaciones")
        End Set
    End Property
    Private _TelefonoNotificaciones As String

    ''' <summary>
    ''' Key member filled from emailNotificaciones.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EmailNotificaciones() As String
        Get
            Return _EmailNotificaciones
        End Get
        Set(ByVal value As String)
            ' Any string other than Nothing is accepted. No address format is checked here.
            If _EmailNotificaciones <> value Then
                ReportPropertyChanging("EmailNotificaciones")
                _EmailNotificaciones = StructuralObject.SetValidValue(value, False, "EmailNotificaciones")
                ReportPropertyChanged("EmailNotificaciones")
            End If
        End Set
    End Property
    Private _EmailNotificaciones As String

    ''' <summary>
    ''' Nullable string outside the key, left Nothing by the factory.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIFRepresentante() As String
        Get
            Return _CIFRepresentante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIFRepresentante")
            ' With isNullable True, both Nothing and "" are stored as given.
            _CIFRepresentante = StructuralObject.SetValidValue(value, True, "CIFRepresentante")
            ReportPropertyChanged("CIFRepresentante")
        End Set
    End Property
    Private _CIFRepresentante As String

    ''' <summary>
    ''' Nullable string outside the key. It can change on a tracked entity without affecting
    ''' identity.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RazonSocialRepresentante() As String
        Get
            Return _RazonSocialRepresentante
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("RazonSocialRepresentante")
            _RazonSocialRepresentante = StructuralObject.SetValidValue(value, True, "RazonSocialRepresentante")
            ReportPropertyChanged("RazonSocialRepresentante")
        End Set
    End Property
    Private _RazonSocialRepresentante As String

    ''' <summary>
    ''' Nullable string outside the key, left Nothing by the factory.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIFTecnico() As String
        Get
            Return _CIFTecnico
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIFTecnico")
            _CIFTecnico = StructuralObject.SetValidValue(value, True, "CIFTecnico")
            ReportPropertyChanged("CIFTecnico")
        End Set
    End Property
    Private _CIFTecnico As String

    ''' <summary>
    ''' Nullable string outside the key, left Nothing by the factory.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ApellidosNombreTecnico() As String
        Get
            Return _ApellidosNombreTecnico
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ApellidosNombreTecnico")
            ' Each assignment is reported in full, because this setter has no guard.
            _ApellidosNombreTecnico = StructuralObject.SetValidValue(value, True, "ApellidosNombreTecnico")
            ReportPropertyChanged("ApellidosNombreTecnico")
        End Set
    End Property
    Private _ApellidosNombreTecnico As String

    ''' <summary>
    ''' Nullable string outside the key, left Nothing by the factory.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TelefonoTecnico() As String
        Get
            Return _TelefonoTecnico
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TelefonoTecnico")
            _TelefonoTecnico = StructuralObject.SetValidValue(value, True, "TelefonoTecnico")
            ReportPropertyChanged("TelefonoTecnico")
        End Set
    End Property
    Private _TelefonoTecnico As String

    ''' <summary>
    ''' Unlike EmailNotificaciones, this member is outside the key and may hold Nothing.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EmailTecnico() As String
        Get
            Return _EmailTecnico
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("EmailTecnico")
            _EmailTecnico = StructuralObject.SetValidValue(value, True, "EmailTecnico")
            ReportPropertyChanged("EmailTecnico")
        End Set
    End Property
    Private _EmailTecnico As String

    ''' <summary>
    ''' Key member filled from numeroColegiadoTecnico.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NumeroColegiadoTecnico() As String
        Get
            Return _NumeroColegiadoTecnico
        End Get
        Set(ByVal value As String)
            ' The value is compared as text, so "007" and "7" differ under either compare mode.
            If _NumeroColegiadoTecnico <> value Then
                ReportPropertyChanging("NumeroColegiadoTecnico")
                _NumeroColegiadoTecnico = StructuralObject.SetValidValue(value, False, "NumeroColegiadoTecnico")
                ReportPropertyChanged("NumeroColegiadoTecnico")
            End If
        End Set
    End Property
    Private _NumeroColegiadoTecnico As String

    ''' <summary>
    ''' Key member filled from colegioProfesionalTecnico.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ColegioProfesionalTecnico() As String
        Get
            Return _ColegioProfesionalTecnico
        End Get
        Set(ByVal value As String)
            If _ColegioProfesionalTecnico <> value Then
                ReportPropertyChanging("ColegioProfesionalTecnico")
                _ColegioProfesionalTecnico = StructuralObject.SetValidValue(value, False, "ColegioProfesionalTecnico")
                ReportPropertyChanged("ColegioProfesionalTecnico")
            End If
        End Set
    End Property
    Private _ColegioProfesionalTecnico As String

    ''' <summary>
    ''' Key member filled from titulacionTecnico.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TitulacionTecnico() As String
        Get
            Return _TitulacionTecnico
        End Get
        Set(ByVal value As String)
            If _TitulacionTecnico <> value Then
                ReportPropertyChanging("TitulacionTecnico")
                _TitulacionTecnico = StructuralObject.SetValidValue(value, False, "TitulacionTecnico")
                ReportPropertyChanged("TitulacionTecnico")
            End If
        End Set
    End Property
    Private _TitulacionTecnico As String

    ''' <summary>
    ''' Key member of type Double, filled from importeTasas.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ImporteTasas() As Double
        Get
            Return _ImporteTasas
        End Get
        Set(ByVal value As Double)
            ' Double comparison is exact. Amounts that differ only in the last binary digit count
            ' as a change. NaN <> NaN is True, so assigning NaN over NaN still reaches
            ' ReportPropertyChanging, and on a tracked entity that throws like any other key
            ' change.
            If _ImporteTasas <> value Then
                ReportPropertyChanging("ImporteTasas")
                ' The Double overload takes no nullability flag. The guard above is the only check
                ' this class makes on the amount.
                _ImporteTasas = StructuralObject.SetValidValue(value, "ImporteTasas")
                ReportPropertyChanged("ImporteTasas")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, the value the factory's guard compares against.
    ''' </summary>
    Private _ImporteTasas As Double

    ''' <summary>
    ''' Nullable date outside the key, left unset by the factory.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaMaxResolucion() As Nullable(Of Date)
        Get
            Return _FechaMaxResolucion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Reported on every assignment, including Nothing over Nothing.
            ReportPropertyChanging("FechaMaxResolucion")
            _FechaMaxResolucion = StructuralObject.SetValidValue(value, "FechaMaxResolucion")
            ReportPropertyChanged("FechaMaxResolucion")
        End Set
    End Property
    Private _FechaMaxResolucion As Nullable(Of Date)

    ''' <summary>
    ''' Key member of type Boolean, filled from presentarDocumentacionEnAdmon.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PresentarDocumentacionEnAdmon() As Boolean
        Get
            Return _PresentarDocumentacionEnAdmon
        End Get
        Set(ByVal value As Boolean)
            ' The field defaults to False, so assigning False to a new instance raises no
            ' notification.
            If _PresentarDocumentacionEnAdmon <> value Then
                ReportPropertyChanging("PresentarDocumentacionEnAdmon")
                _PresentarDocumentacionEnAdmon = StructuralObject.SetValidValue(value, "PresentarDocumentacionEnAdmon")
                ReportPropertyChanged("PresentarDocumentacionEnAdmon")
            End If
        End Set
    End Property
    Private _PresentarDocumentacionEnAdmon As Boolean

    ''' <summary>
    ''' Key member filled from numeroTramiteLicencia.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NumeroTramiteLicencia() As String
        Get
            Return _NumeroTramiteLicencia
        End Get
        Set(ByVal value As String)
            ' Reassigning the same number stops here, so nothing is reported to the tracker.
            If _NumeroTramiteLicencia <> value Then
                ReportPropertyChanging("NumeroTramiteLicencia")
                _NumeroTramiteLicencia = StructuralObject.SetValidValue(value, False, "NumeroTramiteLicencia")
                ReportPropertyChanged("NumeroTramiteLicencia")
            End If
        End Set
    End Property
    Private _NumeroTramiteLicencia As String

    ''' <summary>
    ''' As with TipoSolicitante, any Integer is accepted. The meaning of each value is not defined
    ''' in this class.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Estado() As Integer
        Get
            Return _Estado
        End Get
        Set(ByVal value As Integer)
            ' Because this is a key member, assigning a different value on a tracked entity throws
            ' at ReportPropertyChanging. Reassigning the current value is skipped.
            If _Estado <> value Then
                ReportPropertyChanging("Estado")
                _Estado = StructuralObject.SetValidValue(value, "Estado")
                ReportPropertyChanged("Estado")
            End If
        End Set
    End Property
    Private _Estado As Integer

    ''' <summary>
    ''' Key member filled from usoDelEdificio.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property UsoDelEdificio() As String
        Get
            Return _UsoDelEdificio
        End Get
        Set(ByVal value As String)
            If _UsoDelEdificio <> value Then
                ReportPropertyChanging("UsoDelEdificio")
                _UsoDelEdificio = StructuralObject.SetValidValue(value, False, "UsoDelEdificio")
                ReportPropertyChanged("UsoDelEdificio")
            End If
        End Set
    End Property
    Private _UsoDelEdificio As String

    ''' <summary>
    ''' Key member filled from descripcion. The whole text takes part in identity, so any edit gives
    ''' a different key value.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' A single changed character passes this guard, and on a tracked entity it counts as a
            ' key change.
            If _Descripcion <> value Then
                ReportPropertyChanging("Descripcion")
                _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
                ReportPropertyChanged("Descripcion")
            End If
        End Set
    End Property
    Private _Descripcion As String

    ''' <summary>
    ''' Key member of type Date, filled from fechaApertura.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaApertura() As Date
        Get
            Return _FechaApertura
        End Get
        Set(ByVal value As Date)
            ' Date comparison includes the time of day. The same day with a different time counts
            ' as a change and, on a tracked entity, throws like any key change. The field defaults
            ' to Date.MinValue.
            If _FechaApertura <> value Then
                ReportPropertyChanging("FechaApertura")
                ' The Date overload takes no nullability flag, because a Date cannot be Nothing.
                _FechaApertura = StructuralObject.SetValidValue(value, "FechaApertura")
                ReportPropertyChanged("FechaApertura")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at Date.MinValue. The factory's guard leaves it there when fechaApertura is
    ''' Date.MinValue.
    ''' </summary>
    Private _FechaApertura As Date

    ''' <summary>
    ''' Nullable date outside the key. It can be set or cleared on a tracked entity.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaCierre() As Nullable(Of Date)
        Get
            Return _FechaCierre
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' As with the other nullable properties, reassigning the same date still reports a
            ' change.
            ReportPropertyChanging("FechaCierre")
            _FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property
    ''' <summary>
    ''' Starts with HasValue False until a date is assigned.
    ''' </summary>
    Private _FechaCierre As Nullable(Of Date)

    ''' <summary>
    ''' Key member filled from direccionNotificaciones, the factory's last parameter.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DireccionNotificaciones() As String
        Get
            Return _DireccionNotificaciones
        End Get
        Set(ByVal value As String)
            ' Worked example: with the field holding "C/ A 1", assigning "C/ A 1" is skipped and
            ' "C/ A 2" is reported and stored. Nothing throws ConstraintException after Changing
            ' has been reported.
            If _DireccionNotificaciones <> value Then
                ReportPropertyChanging("DireccionNotificaciones")
                _DireccionNotificaciones = StructuralObject.SetValidValue(value, False, "DireccionNotificaciones")
                ReportPropertyChanged("DireccionNotificaciones")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing on a fresh instance until a non-empty string is assigned.
    ''' </summary>
    Private _DireccionNotificaciones As String

End Class
