' Maps one stored mail record of the BRISATRAModel entity model onto an Entity Framework
' EntityObject, and adds shared helpers that build, link and save new mail records. Each scalar
' setter runs the same sequence: a partial Changing hook, ReportPropertyChanging, SetValidValue
' into the backing field, ReportPropertyChanged, then a partial Changed hook, so the owning
' context's change tracking sees each write. The navigation properties hold no fields; they read
' and write through the RelationshipManager, keyed by association name and role. The creation
' helpers take an open BRISATRAEntities context, fill a new Correos from a cuentascorreo and the
' caller's values, add it and any file rows to that context, and call SaveChanges before returning
' it.
Option Strict Off
Imports System
Imports System.Collections.Generic
Imports System.Data.Entity.Core.Objects.DataClasses

<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Correos"),
 Global.System.Serializable(),
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Partial Public Class Correos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new Correos object.
    ''' </summary>
    ''' <param name="idCorreo">Initial value of the idCorreo property.</param>
    ''' <param name="estado">Initial value of the Estado property.</param>
    Public Shared Function CreateCorreos(idCorreo As Global.System.Int32, estado As Global.System.Int32) As Correos
        ' Sets only idCorreo and Estado, the two properties mapped with IsNullable False; every
        ' string, date and nullable id stays Nothing. The new object is detached and not added to
        ' any context, so nothing is written until a caller adds it and calls SaveChanges. Both
        ' assignments go through the property setters, so the hooks and change reports run here
        ' too.
        Dim correo As New Correos()
        ' With idCorreo = 0 the setter's equality guard finds the field already at 0 and does
        ' nothing, so CreateCorreos(0, 1) reports a change for Estado only.
        correo.idCorreo = idCorreo
        correo.Estado = estado
        Return correo
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idCorreo As Global.System.Int32
        Get
            ' Getters in this class only return the backing field; a read does no lookup,
            ' conversion or change reporting.
            Return _idCorreo
        End Get
        Set(value As Global.System.Int32)
            ' Only this setter compares before writing. Assigning the value already held, for
            ' example 0 on a fresh object, skips the hooks and change reports entirely. Every
            ' other setter in the class reports on each assignment, even when the value is the
            ' same.
            If _idCorreo <> value Then
                ' The hook runs before the change report and the write, so inside it _idCorreo
                ' still holds the old key while value holds the new one. A partial method that
                ' nothing in the class implements has its calls dropped by the language, so these
                ' hooks cost nothing unless implemented.
                OncCorreoChanging(value)
                ' The string passed to ReportPropertyChanging and ReportPropertyChanged must match
                ' the model's property name exactly, and the two calls must bracket the write in
                ' this order: Changing before, Changed after.
                ReportPropertyChanging("idCorreo")
                ' For a non-nullable Int32, SetValidValue has nothing to reject and hands the
                ' value back. Only the string setters further down pass the extra nullability
                ' flag.
                _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
                ReportPropertyChanged("idCorreo")
                ' Runs last, after ReportPropertyChanged, so code in this hook sees the new key
                ' already stored and already reported.
                OncCorreoChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key, which the attribute marks with EntityKeyProperty True. It
    ''' starts at 0, and that is what the setter's guard compares against on a fresh object.
    ''' </summary>
    Private _idCorreo As Global.System.Int32
    Partial Private Sub OncCorreoChanging(value As Global.System.Int32)
    End Sub
    Partial Private Sub OncCorreoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idcuenta As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idcuenta
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ' Unlike idCorreo, this setter has no equality check, so assigning the same number
            ' again still runs both hooks and both change reports. The creation helpers fill it
            ' from Cuenta.idCuenta, and none of them assigns the cuentascorreo navigation
            ' property.
            OnidcuentaChanging(value)
            ReportPropertyChanging("idcuenta")
            ' Nothing is accepted here because the column is mapped IsNullable True; SetValidValue
            ' returns the Nullable as given.
            _idcuenta = StructuralObject.SetValidValue(value, "idcuenta")
            ReportPropertyChanged("idcuenta")
            OnidcuentaChanged()
        End Set
    End Property
    Private _idcuenta As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidcuentaChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidcuentaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Remitente As Global.System.String
        Get
            Return _Remitente
        End Get
        Set(value As Global.System.String)
            ' Every creation helper copies this value from Cuenta.Remitente when it builds the
            ' mail, so it is stored on the mail itself rather than read through the account on
            ' each access.
            OnRemitenteChanging(value)
            ReportPropertyChanging("Remitente")
            ' The True argument allows Nothing; with False, SetValidValue would reject a Nothing
            ' string. Empty strings pass either way, since only Nothing is checked.
            _Remitente = StructuralObject.SetValidValue(value, True, "Remitente")
            ReportPropertyChanged("Remitente")
            OnRemitenteChanged()
        End Set
    End Property
    Private _Remitente As Global.System.String
    Partial Private Sub OnRemitenteChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnRemitenteChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Destinatario As Global.System.String
        Get
            Return _Destinatario
        End Get
        Set(value As Global.System.String)
            ' Stored exactly as the caller passes it. No code in this class parses, splits or
            ' validates the address text.
            OnDestinatarioChanging(value)
            ReportPropertyChanging("Destinatario")
            _Destinatario = StructuralObject.SetValidValue(value, True, "Destinatario")
            ReportPropertyChanged("Destinatario")
            OnDestinatarioChanged()
        End Set
    End Property
    Private _Destinatario As Global.System.String
    Partial Private Sub OnDestinatarioChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnDestinatarioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property DireccionRespuesta As Global.System.String
        Get
            Return _DireccionRespuesta
        End Get
        Set(value As Global.System.String)
            ' None of the creation helpers in this class sets DireccionRespuesta, so the mails
            ' they build keep it as Nothing until something else assigns it.
            OnDireccionRespuestaChanging(value)
            ReportPropertyChanging("DireccionRespuesta")
            _DireccionRespuesta = StructuralObject.SetValidValue(value, True, "DireccionRespuesta")
            ReportPropertyChanged("DireccionRespuesta")
            OnDireccionRespuestaChanged()
        End Set
    End Property
    Private _DireccionRespuesta As Global.System.String
    Partial Private Sub OnDireccionRespuestaChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnDireccionRespuestaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Asunto As Global.System.String
        Get
            Return _Asunto
        End Get
        Set(value As Global.System.String)
            OnAsuntoChanging(value)
            ReportPropertyChanging("Asunto")
            ' Asunto is taken verbatim from the helpers' parameter; Nothing passes because the
            ' nullability flag is True.
            _Asunto = StructuralObject.SetValidValue(value, True, "Asunto")
            ReportPropertyChanged("Asunto")
            OnAsuntoChanged()
        End Set
    End Property
    Private _Asunto As Global.System.String
    Partial Private Sub OnAsuntoChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnAsuntoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Cuerpo As Global.System.String
        Get
            Return _Cuerpo
        End Get
        Set(value As Global.System.String)
            OnCuerpoChanging(value)
            ReportPropertyChanging("Cuerpo")
            ' No length or content check happens on the way in; whatever string arrives is what
            ' _Cuerpo holds.
            _Cuerpo = StructuralObject.SetValidValue(value, True, "Cuerpo")
            ReportPropertyChanged("Cuerpo")
            OnCuerpoChanged()
        End Set
    End Property
    Private _Cuerpo As Global.System.String
    Partial Private Sub OnCuerpoChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnCuerpoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idFicheroAdjunto As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idFicheroAdjunto
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            ' The helpers set this in three different ways. The list overload always writes
            ' Nothing, the single-path overload copies its idFicheroAdjunto argument, and
            ' CreaRegistroEmailAdjuntoByteArray writes the id of the Ficheros row it has just
            ' saved. This setter itself only writes _idFicheroAdjunto.
            OnidFicheroAdjuntoChanging(value)
            ReportPropertyChanging("idFicheroAdjunto")
            _idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            ReportPropertyChanged("idFicheroAdjunto")
            OnidFicheroAdjuntoChanged()
        End Set
    End Property
    Private _idFicheroAdjunto As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidFicheroAdjuntoChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidFicheroAdjuntoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' The helpers set FechaCreacion from Now, the local clock, and set FechaEstado from a
            ' second read of Now. The two values can therefore differ by a few ticks even though
            ' they are set in the same initializer.
            OnFechaCreacionChanging(value)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
            OnFechaCreacionChanged()
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaCreacionChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaEnvio As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaEnvio
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' Left as Nothing at creation unless MarcarComoEnviado is True in one of the
            ' CreaRegistroEmail overloads. CreaRegistroEmailAdjuntoByteArray has no such option
            ' and never sets it.
            OnFechaEnvioChanging(value)
            ReportPropertyChanging("FechaEnvio")
            _FechaEnvio = StructuralObject.SetValidValue(value, "FechaEnvio")
            ReportPropertyChanged("FechaEnvio")
            OnFechaEnvioChanged()
        End Set
    End Property
    Private _FechaEnvio As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaEnvioChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaEnvioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaUltimoIntento As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaUltimoIntento
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' Like FechaAnulacion and FechaAvisoError below, this date is never set by the
            ' creation helpers, so a new mail starts with all three as Nothing.
            OnFechaUltimoIntentoChanging(value)
            ReportPropertyChanging("FechaUltimoIntento")
            _FechaUltimoIntento = StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            ReportPropertyChanged("FechaUltimoIntento")
            OnFechaUltimoIntentoChanged()
        End Set
    End Property
    Private _FechaUltimoIntento As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaUltimoIntentoChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaUltimoIntentoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaAnulacion As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAnulacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' Assigning Nothing is accepted and still reported as a change, so clearing this date
            ' is tracked the same way as setting it.
            OnFechaAnulacionChanging(value)
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
            OnFechaAnulacionChanged()
        End Set
    End Property
    Private _FechaAnulacion As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaAnulacionChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaAnulacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaAvisoError As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaAvisoError
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            OnFechaAvisoErrorChanging(value)
            ReportPropertyChanging("FechaAvisoError")
            _FechaAvisoError = StructuralObject.SetValidValue(value, "FechaAvisoError")
            ReportPropertyChanged("FechaAvisoError")
            OnFechaAvisoErrorChanged()
        End Set
    End Property
    Private _FechaAvisoError As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaAvisoErrorChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaAvisoErrorChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Copia As Global.System.String
        Get
            Return _Copia
        End Get
        Set(value As Global.System.String)
            ' The helpers default Copia and CopiaOculta to the empty string, not Nothing, while
            ' CreateCorreos leaves them as Nothing. Code that tests for "no copy" has to accept
            ' both values.
            OnCopiaChanging(value)
            ReportPropertyChanging("Copia")
            _Copia = StructuralObject.SetValidValue(value, True, "Copia")
            ReportPropertyChanged("Copia")
            OnCopiaChanged()
        End Set
    End Property
    Private _Copia As Global.System.String
    Partial Private Sub OnCopiaChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnCopiaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CopiaOculta As Global.System.String
        Get
            Return _CopiaOculta
        End Get
        Set(value As Global.System.String)
            OnCopiaOcultaChanging(value)
            ReportPropertyChanging("CopiaOculta")
            ' Kept separate from Copia; no code in this class merges the two or checks their
            ' format.
            _CopiaOculta = StructuralObject.SetValidValue(value, True, "CopiaOculta")
            ReportPropertyChanged("CopiaOculta")
            OnCopiaOcultaChanged()
        End Set
    End Property
    Private _CopiaOculta As Global.System.String
    Partial Private Sub OnCopiaOcultaChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnCopiaOcultaChanged()
    End Sub

    ''' <summary>
    ''' Property para guardar el último error obtenido en el envío
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property MensajeError As Global.System.String
        Get
            Return _MensajeError
        End Get
        Set(value As Global.System.String)
            OnMensajeErrorChanging(value)
            ReportPropertyChanging("MensajeError")
            ' No creation helper writes MensajeError, so a new mail starts with it as Nothing.
            _MensajeError = StructuralObject.SetValidValue(value, True, "MensajeError")
            ReportPropertyChanged("MensajeError")
            OnMensajeErrorChanged()
        End Set
    End Property
    Private _MensajeError As Global.System.String
    Partial Private Sub OnMensajeErrorChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnMensajeErrorChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property RutaFichero As Global.System.String
        Get
            Return _RutaFichero
        End Get
        Set(value As Global.System.String)
            OnRutaFicheroChanging(value)
            ReportPropertyChanging("RutaFichero")
            ' The list overload sets this to Nothing and records each path as an adjuntoscorreos
            ' row instead. The single-path overload stores RutaFicheroAdjunto here, which defaults
            ' to "". An absent path can therefore be either Nothing or "", depending on which
            ' helper made the mail.
            _RutaFichero = StructuralObject.SetValidValue(value, True, "RutaFichero")
            ReportPropertyChanged("RutaFichero")
            OnRutaFicheroChanged()
        End Set
    End Property
    Private _RutaFichero As Global.System.String
    Partial Private Sub OnRutaFicheroChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnRutaFicheroChanged()
    End Sub

    ''' <summary>
    ''' Id de la aplicación que genera el correo
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idAplicacion As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idAplicacion
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            OnidAplicacionChanging(value)
            ReportPropertyChanging("idAplicacion")
            ' Passed through unchanged from the helpers' optional idAplicacion, whose default of
            ' Nothing leaves the column empty.
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
            OnidAplicacionChanged()
        End Set
    End Property
    Private _idAplicacion As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidAplicacionChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidAplicacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Tipo As Global.System.String
        Get
            Return _Tipo
        End Get
        Set(value As Global.System.String)
            OnTipoChanging(value)
            ReportPropertyChanging("Tipo")
            ' Free text. The helpers default it to "" rather than Nothing, and nothing here ties
            ' it to TipoDestinatario or EstadoCorreoEnum.
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
            OnTipoChanged()
        End Set
    End Property
    Private _Tipo As Global.System.String
    Partial Private Sub OnTipoChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnTipoChanged()
    End Sub

    ''' <summary>
    ''' Id del destinatario Colegiado, PersonalSOLDEREL, etc..
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idDestinatario As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idDestinatario
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            OnidDestinatarioChanging(value)
            ReportPropertyChanging("idDestinatario")
            ' The two CreaRegistroEmail overloads set both idDestinatario and TipoDestinatario
            ' from their arguments. CreaRegistroEmailAdjuntoByteArray sets neither, so both stay
            ' Nothing on mails it creates.
            _idDestinatario = StructuralObject.SetValidValue(value, "idDestinatario")
            ReportPropertyChanged("idDestinatario")
            OnidDestinatarioChanged()
        End Set
    End Property
    Private _idDestinatario As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnidDestinatarioChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnidDestinatarioChanged()
    End Sub

    ''' <summary>
    ''' Tipo destinatario COLEGIADO, PERSONAL SOLDEREL, etc.. Es necesario porque el campo idDestinatario no permite saber si es un colegiado o el personal del solderel, por ejemplo, ya que podrían ser el mismo id pero de tablas diferentes
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TipoDestinatario As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _TipoDestinatario
        End Get
        Set(value As Global.System.Nullable(Of Global.System.Int32))
            OnTipoDestinatarioChanging(value)
            ReportPropertyChanging("TipoDestinatario")
            ' Stored as a plain nullable Int32. TipoDestinatarioEnum lists 0, 1 and 2, but this
            ' setter accepts any integer, and the helpers take Integer? rather than the enum.
            ' Callers therefore convert themselves; for example,
            ' CInt(TipoDestinatarioEnum.COLEGIADO) gives 1.
            _TipoDestinatario = StructuralObject.SetValidValue(value, "TipoDestinatario")
            ReportPropertyChanged("TipoDestinatario")
            OnTipoDestinatarioChanged()
        End Set
    End Property
    Private _TipoDestinatario As Global.System.Nullable(Of Global.System.Int32)
    Partial Private Sub OnTipoDestinatarioChanging(value As Global.System.Nullable(Of Global.System.Int32))
    End Sub
    Partial Private Sub OnTipoDestinatarioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Estado As Global.System.Int32
        Get
            Return _Estado
        End Get
        Set(value As Global.System.Int32)
            ' This is a non-nullable Int32 that holds an EstadoCorreoEnum value. The helpers pass
            ' the enum, which converts to its number, so EN_PROGRESO becomes 2. Nothing in this
            ' setter limits the value to the range 0 to 3.
            OnEstadoChanging(value)
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
            OnEstadoChanged()
        End Set
    End Property
    Private _Estado As Global.System.Int32
    Partial Private Sub OnEstadoChanging(value As Global.System.Int32)
    End Sub
    Partial Private Sub OnEstadoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaEstado As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _FechaEstado
        End Get
        Set(value As Global.System.Nullable(Of Global.System.DateTime))
            ' The helpers set FechaEstado next to Estado at creation. The Estado setter does not
            ' touch this date, so code that changes Estado later must set FechaEstado itself if
            ' the date should move.
            OnFechaEstadoChanging(value)
            ReportPropertyChanging("FechaEstado")
            _FechaEstado = StructuralObject.SetValidValue(value, "FechaEstado")
            ReportPropertyChanged("FechaEstado")
            OnFechaEstadoChanged()
        End Set
    End Property
    Private _FechaEstado As Global.System.Nullable(Of Global.System.DateTime)
    Partial Private Sub OnFechaEstadoChanging(value As Global.System.Nullable(Of Global.System.DateTime))
    End Sub
    Partial Private Sub OnFechaEstadoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Notas As Global.System.String
        Get
            Return _Notas
        End Get
        Set(value As Global.System.String)
            ' No creation helper sets Notas, so it begins as Nothing on every mail built here.
            OnNotasChanging(value)
            ReportPropertyChanging("Notas")
            _Notas = StructuralObject.SetValidValue(value, True, "Notas")
            ReportPropertyChanged("Notas")
            OnNotasChanged()
        End Set
    End Property
    Private _Notas As Global.System.String
    Partial Private Sub OnNotasChanging(value As Global.System.String)
    End Sub
    Partial Private Sub OnNotasChanged()
    End Sub

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_adjuntoscorreos_Correos", "adjuntoscorreos")>
    Public Property adjuntoscorreos As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of adjuntoscorreos)
        Get
            ' No field backs this property. Each read asks the RelationshipManager for the
            ' collection of association FK_adjuntoscorreos_Correos, role adjuntoscorreos. Items
            ' added through it, as CreaRegistroEmail does, become related to this mail.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of adjuntoscorreos)("BRISATRAModel.FK_adjuntoscorreos_Correos", "adjuntoscorreos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of adjuntoscorreos))
            ' Assigning Nothing is ignored. A non-null collection goes to
            ' InitializeRelatedCollection under the same association and role strings as the
            ' getter, and those strings must stay identical for the two to refer to the same end.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of adjuntoscorreos)("BRISATRAModel.FK_adjuntoscorreos_Correos", "adjuntoscorreos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_Correos", "citasprevias")>
    Public Property citasprevias As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of citasprevias)
        Get
            ' Uses the same get and initialize pattern as adjuntoscorreos; only the association
            ' FK_citasprevias_Correos and the role citasprevias differ, and both must match the
            ' model exactly.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of citasprevias)("BRISATRAModel.FK_citasprevias_Correos", "citasprevias")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of citasprevias))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of citasprevias)("BRISATRAModel.FK_citasprevias_Correos", "citasprevias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Correos", "consultasweb")>
    Public Property consultasweb As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of consultasweb)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Correos", "consultasweb")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of consultasweb))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Correos", "consultasweb", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "correos_correos_cuentas", "cuentascorreo")>
    Public Property cuentascorreo As cuentascorreo
        Get
            ' Reads the EntityReference for correos_correos_cuentas and returns its Value, which
            ' is Nothing when no account entity is related or loaded. This is separate from the
            ' idcuenta scalar, which is the only one of the two the helpers set.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedReference(Of cuentascorreo)("BRISATRAModel.correos_correos_cuentas", "cuentascorreo").Value
        End Get
        Set(value As cuentascorreo)
            ' Unlike the collection setters, this setter has no Nothing check. Assigning Nothing
            ' goes straight to Value and removes the related account.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("BRISATRAModel.correos_correos_cuentas", "cuentascorreo").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property cuentascorreoReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cuentascorreo)
        Get
            ' Exposes the EntityReference itself, so callers can load or inspect the link.
            ' BrowsableAttribute False keeps it out of designer property grids.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedReference(Of cuentascorreo)("BRISATRAModel.correos_correos_cuentas", "cuentascorreo")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cuentascorreo))
            ' Nothing is ignored here, as in the collection setters. A non-null reference goes to
            ' InitializeRelatedReference with the same association and role strings the getters
            ' use.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("BRISATRAModel.correos_correos_cuentas", "cuentascorreo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Correos_Ficheros", "Ficheros")>
    Public Property Ficheros As Ficheros
        Get
            ' Returns the Ficheros entity of FK_Correos_Ficheros, or Nothing. The
            ' CreaRegistroEmail overloads set it to the error screenshot file, while
            ' CreaRegistroEmailAdjuntoByteArray links its file only through idFicheroAdjunto.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Correos_Ficheros", "Ficheros").Value
        End Get
        Set(value As Ficheros)
            ' Assigning Nothing clears this link, just as it does for cuentascorreo.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Correos_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FicherosReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Correos_Ficheros", "Ficheros")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_Correos_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_DestinatariosRegEnt_Correos", "DestinatariosRegEnt")>
    Public Property DestinatariosRegEnt As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of DestinatariosRegEnt)
        Get
            ' NumeroRegistro reads the first entry of this collection and follows that entry's
            ' RegistroEntrada reference.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of DestinatariosRegEnt)("BRISATRAModel.FK_DestinatariosRegEnt_Correos", "DestinatariosRegEnt")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of DestinatariosRegEnt))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of DestinatariosRegEnt)("BRISATRAModel.FK_DestinatariosRegEnt_Correos", "DestinatariosRegEnt", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Errores_Correos", "Errores")>
    Public Property Errores As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Errores)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of Errores)("BRISATRAModel.FK_Errores_Correos", "Errores")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Errores))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Errores)("BRISATRAModel.FK_Errores_Correos", "Errores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionescolegiados_Correos", "gestionescolegiados")>
    Public Property gestionescolegiados As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionescolegiados)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of gestionescolegiados)("BRISATRAModel.FK_gestionescolegiados_Correos", "gestionescolegiados")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionescolegiados))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionescolegiados)("BRISATRAModel.FK_gestionescolegiados_Correos", "gestionescolegiados", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesdocumentos_Correos", "gestionesdocumentos")>
    Public Property gestionesdocumentos As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionesdocumentos)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Correos", "gestionesdocumentos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionesdocumentos))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesdocumentos)("BRISATRAModel.FK_gestionesdocumentos_Correos", "gestionesdocumentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionesexpediente_Correos", "gestionesexpediente")>
    Public Property gestionesexpediente As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionesexpediente)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Correos", "gestionesexpediente")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionesexpediente))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesexpediente)("BRISATRAModel.FK_gestionesexpediente_Correos", "gestionesexpediente", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_Correos", "historicoestadostramites")>
    Public Property historicoestadostramites As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicoestadostramites)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_Correos", "historicoestadostramites")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicoestadostramites))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_Correos", "historicoestadostramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_Correos1", "historicoestadostramites")>
    Public Property historicoestadostramites1 As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicoestadostramites)
        Get
            ' Three properties hold historicoestadostramites rows: historicoestadostramites, this
            ' one and historicoestadostramites2. Each uses a different association
            ' (FK_historicoestadostramites_Correos, then the Correos1 and Correos2 suffixes), so a
            ' row related through one of them does not appear in the others. The role name is the
            ' same in all three, and the association suffix is the only thing that tells them
            ' apart.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_Correos1", "historicoestadostramites")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicoestadostramites))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_Correos1", "historicoestadostramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_historicoestadostramites_Correos2", "historicoestadostramites")>
    Public Property historicoestadostramites2 As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicoestadostramites)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_Correos2", "historicoestadostramites")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of historicoestadostramites))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historicoestadostramites)("BRISATRAModel.FK_historicoestadostramites_Correos2", "historicoestadostramites", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_notasvisado_Correos", "notasvisado")>
    Public Property notasvisado As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of notasvisado)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of notasvisado)("BRISATRAModel.FK_notasvisado_Correos", "notasvisado")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of notasvisado))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of notasvisado)("BRISATRAModel.FK_notasvisado_Correos", "notasvisado", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_pagostelematicos_Correos", "pagostelematicos")>
    Public Property pagostelematicos As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of pagostelematicos)
        Get
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of pagostelematicos)("BRISATRAModel.FK_pagostelematicos_Correos", "pagostelematicos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of pagostelematicos))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagostelematicos)("BRISATRAModel.FK_pagostelematicos_Correos", "pagostelematicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Correos", "RegistroEntrada")>
    Public Property RegistroEntrada As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroEntrada)
        Get
            ' RegistroEntrada rows related directly to this mail. NumeroRegistro does not read
            ' this collection; it reaches RegistroEntrada only through DestinatariosRegEnt.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Correos", "RegistroEntrada")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroEntrada))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Correos", "RegistroEntrada", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroSalida_Correos", "RegistroSalida")>
    Public Property RegistroSalida As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroSalida)
        Get
            ' NumeroRegistro checks this collection before any other.
            Return (CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships)).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Correos", "RegistroSalida")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroSalida))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Correos", "RegistroSalida", value)
            End If
        End Set
    End Property

#End Region
    ''' <summary>
    ''' El número de registro pudiera venir de un registro de entrada o salida. Esta property va a funcionar para ambos
    ''' </summary>
    Public ReadOnly Property NumeroRegistro As String
        Get
            ' Salida takes priority over entrada. If RegistroSalida has any element, its first
            ' number is returned even when DestinatariosRegEnt is also filled. Any and First work
            ' on the collection's current contents, and First takes whichever element the
            ' collection yields first, with no sort applied.
            If RegistroSalida.Any Then
                Return RegistroSalida.First.NumeroRegistro
            Else If DestinatariosRegEnt.Any Then
                ' Goes through the first recipient row to its RegistroEntrada. If that reference
                ' is Nothing, this line throws a NullReferenceException instead of falling through
                ' to the empty string.
                Return DestinatariosRegEnt.First.RegistroEntrada.NumeroRegistro
            Else
                ' When neither collection has elements, the result is the empty string, never
                ' Nothing.
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' These values are stored in the Int32 Estado column. Every creation helper defaults to
    ''' SIN_GESTION, which is 0.
    ''' </summary>
    Public Enum EstadoCorreoEnum
        SIN_GESTION = 0
        PENDIENTE_REVISION = 1
        EN_PROGRESO = 2
        FINALIZADO = 3
    End Enum

    ''' <summary>
    ''' Numbers for the TipoDestinatario column. DESCONOCIDO is 0, but the column is nullable and
    ''' the helpers default it to Nothing, not 0, so an unset recipient type reads as Nothing rather
    ''' than DESCONOCIDO.
    ''' </summary>
    Public Enum TipoDestinatarioEnum
        DESCONOCIDO = 0
        COLEGIADO = 1
        PERSONAL_SOLDEREL = 2
    End Enum

#Region "Métodos de ayuda para crear un correo"

    ''' <summary>
    ''' Builds a mail whose attachments are a list of file paths: each path becomes one
    ''' adjuntoscorreos row, and RutaFichero and idFicheroAdjunto are set to Nothing. Everything is
    ''' added to bd and saved by one SaveChanges before returning. This overload is chosen when the
    ''' sixth argument is a List(Of String). A call with only five arguments, or with a string as
    ''' the sixth, resolves to the other CreaRegistroEmail. ListaFicheros must not be Nothing,
    ''' because the For Each would throw; pass an empty list for no attachments.
    ''' </summary>
    Public Shared Function CreaRegistroEmail(ByVal bd As BRISATRAEntities, ByVal Cuenta As cuentascorreo, ByVal Destinatario As String, ByVal Asunto As String, ByVal Cuerpo As String, ByVal ListaFicheros As List(Of String), Optional ByVal Copia As String = "", Optional ByVal CopiaOculta As String = "", Optional ByVal idAplicacion As Integer? = Nothing, Optional ByVal Tipo As String = "", Optional ByVal CapturaPantallaError As Byte() = Nothing, Optional ByVal idDestinatario As Integer? = Nothing, Optional ByVal TipoDestinatario As Integer? = Nothing, Optional ByVal Estado As EstadoCorreoEnum = EstadoCorreoEnum.SIN_GESTION, Optional ByVal MarcarComoEnviado As Boolean = False) As Correos
        Dim Rtdo As Correos
        ' Cuenta must not be Nothing, because its idCuenta and Remitente are read here first. A
        ' Nothing Cuenta throws before anything is added to bd.
        Rtdo = New Correos With {.idcuenta = Cuenta.idCuenta,
                                 .Remitente = Cuenta.Remitente,
                                 .Destinatario = Destinatario,
                                 .Asunto = Asunto,
                                 .Cuerpo = Cuerpo,
                                 .RutaFichero = Nothing,
                                 .Copia = Copia,
                                 .CopiaOculta = CopiaOculta,
                                 .idAplicacion = idAplicacion,
                                 .Tipo = Tipo,
                                 .idFicheroAdjunto = Nothing,
                                 .FechaCreacion = Now,
                                 .idDestinatario = idDestinatario,
                                 .TipoDestinatario = TipoDestinatario,
                                 .Estado = Estado,
                                 .FechaEstado = Now}

        ' MarcarComoEnviado records the mail as already sent at creation. It does not change
        ' Estado, so Estado and FechaEnvio are set independently of each other.
        If MarcarComoEnviado Then
            Rtdo.FechaEnvio = Now
        End If

        ' The mail is added to the context before the attachment loop. Each adjuntoscorreos added
        ' to its collection afterwards is therefore tracked through the relationship and written
        ' by the same SaveChanges.
        bd.AddToCorreos(Rtdo)

        ' Creates one attachment row per list element, in list order. Duplicates are not filtered,
        ' so the same path listed twice gives two rows; an empty list adds none.
        For Each itmFic In ListaFicheros
            ' Only Ruta is set. The link to this mail comes from adding the row to
            ' Rtdo.adjuntoscorreos, not from an id field.
            Dim adj = New adjuntoscorreos With {.Ruta = itmFic}
            Rtdo.adjuntoscorreos.Add(adj)
        Next

        ' The screenshot branch runs for any non-null array. An empty array of zero bytes still
        ' creates a Ficheros row.
        If CapturaPantallaError IsNot Nothing Then
            ' Looks up the file type by its Codigo string in Enumeraciones. First throws
            ' InvalidOperationException if no row has that code. At that point Rtdo has already
            ' been added to bd but SaveChanges has not run, so nothing is written and the unsaved
            ' mail stays in the context.
            Dim idTipoFicheroCapturaPantalla As Integer = bd.Enumeraciones.First(Function(x) x.Codigo = "TIPFIC.CAPERROR").idEnumeracion

            Dim itmFicheroCapturaPantalla As New Ficheros
            With itmFicheroCapturaPantalla
                ' "HH" is the 24-hour clock, so 01:05:09 and 13:05:09 give "010509" and "130509"
                ' for the time part. The extension is always ".jpg", whatever format
                ' the bytes are in.
                .NombreFichero = "CapturaPantallaError_" & Now.ToString("yyyyMMddHHmmss") & ".jpg"
                .Fichero = CapturaPantallaError
                .idTipo = idTipoFicheroCapturaPantalla
            End With
            ' The file row is added explicitly to bd.Ficheros and then linked through the Ficheros
            ' navigation property, so the single SaveChanges below inserts the file and the mail
            ' together.
            bd.Ficheros.AddObject(itmFicheroCapturaPantalla)

            ' This overload writes Nothing to idFicheroAdjunto in the initializer and links the
            ' screenshot only through this navigation property.
            Rtdo.Ficheros = itmFicheroCapturaPantalla
        End If

        ' One SaveChanges writes the mail, every attachment row and any screenshot. If it throws,
        ' the exception reaches the caller and no Correos is returned.
        bd.SaveChanges()

        ' Rtdo stays attached to bd, so later property changes on the returned object are tracked
        ' by that same context.
        Return Rtdo
    End Function

    ''' <summary>
    ''' Single-attachment variant. It takes at most one path (RutaFicheroAdjunto, stored in
    ''' RutaFichero) and an optional existing file id (idFicheroAdjunto) in place of a list, and it
    ''' creates no adjuntoscorreos rows. Otherwise it follows the same order as the list overload:
    ''' fill the fields, optionally mark the mail sent, add it to bd, optionally attach a
    ''' screenshot, then run one SaveChanges.
    ''' </summary>
    Public Shared Function CreaRegistroEmail(ByVal bd As BRISATRAEntities, ByVal Cuenta As cuentascorreo, ByVal Destinatario As String, ByVal Asunto As String, ByVal Cuerpo As String, Optional ByVal Copia As String = "", Optional ByVal CopiaOculta As String = "", Optional ByVal RutaFicheroAdjunto As String = "", Optional ByVal idAplicacion As Integer? = Nothing, Optional ByVal Tipo As String = "", Optional ByVal idFicheroAdjunto As Integer? = Nothing, Optional ByVal CapturaPantallaError As Byte() = Nothing, Optional ByVal idDestinatario As Integer? = Nothing, Optional ByVal TipoDestinatario As Integer? = Nothing, Optional ByVal Estado As EstadoCorreoEnum = EstadoCorreoEnum.SIN_GESTION, Optional ByVal MarcarComoEnviado As Boolean = False) As Correos
        Dim Rtdo As Correos
        ' RutaFichero gets "" when no path is passed, unlike the list overload, which writes
        ' Nothing. idFicheroAdjunto is copied as given and is not checked against any Ficheros row
        ' here.
        Rtdo = New Correos With {.idcuenta = Cuenta.idCuenta,
                                 .Remitente = Cuenta.Remitente,
                                 .Destinatario = Destinatario,
                                 .Asunto = Asunto,
                                 .Cuerpo = Cuerpo,
                                 .RutaFichero = RutaFicheroAdjunto,
                                 .Copia = Copia,
                                 .CopiaOculta = CopiaOculta,
                                 .idAplicacion = idAplicacion,
                                 .Tipo = Tipo,
                                 .idFicheroAdjunto = idFicheroAdjunto,
                                 .FechaCreacion = Now,
                                 .idDestinatario = idDestinatario,
                                 .TipoDestinatario = TipoDestinatario,
                                 .Estado = Estado,
                                 .FechaEstado = Now}

        ' As in the list overload, only FechaEnvio changes; Estado keeps whatever value was
        ' passed.
        If MarcarComoEnviado Then
            Rtdo.FechaEnvio = Now
        End If

        ' Because the mail is added before the screenshot lookup, a failed lookup leaves it added
        ' but unsaved in bd, the same as in the list overload.
        bd.AddToCorreos(Rtdo)

        ' Both links can be set in one call: idFicheroAdjunto from the argument, and the Ficheros
        ' navigation property to the new screenshot row.
        If CapturaPantallaError IsNot Nothing Then
            Dim idTipoFicheroCapturaPantalla As Integer = bd.Enumeraciones.First(Function(x) x.Codigo = "TIPFIC.CAPERROR").idEnumeracion

            Dim itmFicheroCapturaPantalla As New Ficheros
            With itmFicheroCapturaPantalla
                ' Now is read again here, separately from FechaCreacion. If the clock passes a
                ' second boundary between the two reads (FechaCreacion at 12:00:00.999, this read
                ' at 12:00:01.000), the name ends in 120001.jpg. Two screenshots taken within the
                ' same second get identical names, because nothing here makes the name unique.
                .NombreFichero = "CapturaPantallaError_" & Now.ToString("yyyyMMddHHmmss") & ".jpg"
                .Fichero = CapturaPantallaError
                .idTipo = idTipoFicheroCapturaPantalla
            End With
            bd.Ficheros.AddObject(itmFicheroCapturaPantalla)

            Rtdo.Ficheros = itmFicheroCapturaPantalla
        End If

        ' One save writes the mail and any screenshot; an idFicheroAdjunto passed in is written as
        ' given.
        bd.SaveChanges()

        Return Rtdo
    End Function

    ''' <summary>
    ''' First stores the attachment bytes in a new Ficheros row and saves it, then creates the mail
    ''' pointing at that row through idFicheroAdjunto and saves again. That makes two SaveChanges
    ''' calls when Fichero is given and one otherwise. There are no screenshot, recipient or
    ''' MarcarComoEnviado options, so those columns stay Nothing. If Fichero is Nothing, the mail is
    ''' created without a file, and NombreFichero and DescripcionFichero are ignored.
    ''' </summary>
    Public Shared Function CreaRegistroEmailAdjuntoByteArray(ByVal bd As BRISATRAEntities, ByVal Cuenta As cuentascorreo, ByVal Destinatario As String, ByVal Asunto As String, ByVal Cuerpo As String, ByVal Fichero() As Byte, ByVal NombreFichero As String, ByVal DescripcionFichero As String, Optional ByVal Copia As String = "", Optional ByVal CopiaOculta As String = "", Optional ByVal idAplicacion As Integer? = Nothing, Optional ByVal Tipo As String = "", Optional ByVal Estado As EstadoCorreoEnum = EstadoCorreoEnum.SIN_GESTION) As Correos
        ' This lookup runs before the Nothing check on Fichero. A missing Codigo row therefore
        ' makes First throw InvalidOperationException even for a mail with no attachment, before
        ' anything is added to bd.
        Dim idTipoFicheroAdjuntoCorreo As Integer = bd.Enumeraciones.First(Function(X) X.Codigo = "TIPFIC.ADJCOR").idEnumeracion
        Dim itmFichero As Ficheros = Nothing
        ' An empty array of zero bytes is not Nothing, so it still produces a Ficheros row.
        If Fichero IsNot Nothing Then
            itmFichero = New Ficheros With {.NombreFichero = NombreFichero,
                                            .Descripcion = DescripcionFichero,
                                            .idTipo = idTipoFicheroAdjuntoCorreo,
                                            .Fichero = Fichero}
            bd.Ficheros.AddObject(itmFichero)
            ' The file is saved on its own before the mail exists, so any key the store assigns on
            ' insert is already in itmFichero.idFichero when it is copied below. If the later save
            ' of the mail fails, this file row stays written.
            bd.SaveChanges()
        End If
        Dim Rtdo As Correos
        ' Unlike the CreaRegistroEmail overloads, this initializer leaves out RutaFichero,
        ' idDestinatario and TipoDestinatario, so they keep their default of Nothing.
        Rtdo = New Correos With {.idcuenta = Cuenta.idCuenta,
                                 .Remitente = Cuenta.Remitente,
                                 .Destinatario = Destinatario,
                                 .Asunto = Asunto,
                                 .Cuerpo = Cuerpo,
                                 .Copia = Copia,
                                 .CopiaOculta = CopiaOculta,
                                 .idAplicacion = idAplicacion,
                                 .Tipo = Tipo,
                                 .FechaCreacion = Now,
                                 .Estado = Estado,
                                 .FechaEstado = Now}

        ' The link is made only through the scalar; this method never assigns the Ficheros
        ' navigation property. For example, if the saved file row has idFichero 57, the mail gets
        ' idFicheroAdjunto 57.
        If itmFichero IsNot Nothing Then
            Rtdo.idFicheroAdjunto = itmFichero.idFichero
        End If

        ' The mail is added only after the file save has succeeded, so a failure there leaves no
        ' mail in bd.
        bd.AddToCorreos(Rtdo)
        ' This second save writes the mail row alone, since the first save has already written the
        ' file.
        bd.SaveChanges()

        ' Returned still attached to bd, like the results of the other helpers.
        Return Rtdo
    End Function

#End Region
End Class
