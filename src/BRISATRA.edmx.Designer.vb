Option Strict Off
Option Explicit On

Imports tsl5.Extensiones

'''<summary>
'''No Metadoc yet.
'''</summary>
<Global.System.Serializable(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="certificadosrelacionados"), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class certificadosrelacionados

    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Create a new certificadosrelacionados object.
    '''</summary>
    Public Shared Function Createcertificadosrelacionados(ByVal idCertificado As Integer, ByVal codigo As String, ByVal cIF As String, ByVal codigoPersonal As String, ByVal nombre As String, ByVal apellidos As String, ByVal tipo As String, ByVal titulo As String, ByVal tipoContenido As String, ByVal cERT_ID As String, ByVal idColegiadoRelacionado As Integer) As certificadosrelacionados
        Dim certificado As certificadosrelacionados = New certificadosrelacionados
        certificado.idCertificado = idCertificado
        certificado.Codigo = codigo
        certificado.CIF = cIF
        certificado.CodigoPersonal = codigoPersonal
        certificado.Nombre = nombre
        certificado.Apellidos = apellidos
        certificado.Tipo = tipo
        certificado.Titulo = titulo
        certificado.TipoContenido = tipoContenido
        certificado.CERT_ID = cERT_ID
        certificado.idColegiadoRelacionado = idColegiadoRelacionado
        Return certificado
    End Function

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCertificado() As Integer
        Get
            Return Me._idCertificado
        End Get
        Set(ByVal value As Integer)
            If (Me._idCertificado <> value) Then
                Me.ReportPropertyChanging("idCertificado")
                Me._idCertificado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCertificado")
                Me.ReportPropertyChanged("idCertificado")
            End If
        End Set
    End Property
    Private _idCertificado As Integer

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CIF() As String
        Get
            Return Me._CIF
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CIF")
            Me._CIF = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "CIF")
            Me.ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoPersonal() As String
        Get
            Return Me._CodigoPersonal
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoPersonal")
            Me._CodigoPersonal = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "CodigoPersonal")
            Me.ReportPropertyChanged("CodigoPersonal")
        End Set
    End Property
    Private _CodigoPersonal As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Apellidos() As String
        Get
            Return Me._Apellidos
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Apellidos")
            Me._Apellidos = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Apellidos")
            Me.ReportPropertyChanged("Apellidos")
        End Set
    End Property
    Private _Apellidos As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Titulo() As String
        Get
            Return Me._Titulo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Titulo")
            Me._Titulo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Titulo")
            Me.ReportPropertyChanged("Titulo")
        End Set
    End Property
    Private _Titulo As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property TipoContenido() As String
        Get
            Return Me._TipoContenido
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TipoContenido")
            Me._TipoContenido = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "TipoContenido")
            Me.ReportPropertyChanged("TipoContenido")
        End Set
    End Property
    Private _TipoContenido As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CERT_ID() As String
        Get
            Return Me._CERT_ID
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CERT_ID")
            Me._CERT_ID = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "CERT_ID")
            Me.ReportPropertyChanged("CERT_ID")
        End Set
    End Property
    Private _CERT_ID As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CERT_ID_Relacionado() As String
        Get
            Return Me._CERT_ID_Relacionado
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CERT_ID_Relacionado")
            Me._CERT_ID_Relacionado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CERT_ID_Relacionado")
            Me.ReportPropertyChanged("CERT_ID_Relacionado")
        End Set
    End Property
    Private _CERT_ID_Relacionado As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaValidez() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaValidez
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaValidez")
            Me._FechaValidez = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaValidez")
            Me.ReportPropertyChanged("FechaValidez")
        End Set
    End Property
    Private _FechaValidez As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCaducidad() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCaducidad
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCaducidad")
            Me._FechaCaducidad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCaducidad")
            Me.ReportPropertyChanged("FechaCaducidad")
        End Set
    End Property
    Private _FechaCaducidad As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaPeticionRevocacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaPeticionRevocacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaPeticionRevocacion")
            Me._FechaPeticionRevocacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaPeticionRevocacion")
            Me.ReportPropertyChanged("FechaPeticionRevocacion")
        End Set
    End Property
    Private _FechaPeticionRevocacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaRevocacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaRevocacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRevocacion")
            Me._FechaRevocacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaRevocacion")
            Me.ReportPropertyChanged("FechaRevocacion")
        End Set
    End Property
    Private _FechaRevocacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CausaRevocacion() As String
        Get
            Return Me._CausaRevocacion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CausaRevocacion")
            Me._CausaRevocacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CausaRevocacion")
            Me.ReportPropertyChanged("CausaRevocacion")
        End Set
    End Property
    Private _CausaRevocacion As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idColegiadoRelacionado() As Integer
        Get
            Return Me._idColegiadoRelacionado
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("idColegiadoRelacionado")
            Me._idColegiadoRelacionado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegiadoRelacionado")
            Me.ReportPropertyChanged("idColegiadoRelacionado")
        End Set
    End Property
    Private _idColegiadoRelacionado As Integer

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_certificadosrelacionados_colegiadosrelacionados", "colegiadosrelacionados")> _
    Public Property colegiadosrelacionados() As colegiadosrelacionados
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of colegiadosrelacionados)("BRISATRAModel.FK_certificadosrelacionados_colegiadosrelacionados", "colegiadosrelacionados").Value
        End Get
        Set(ByVal value As colegiadosrelacionados)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of colegiadosrelacionados)("BRISATRAModel.FK_certificadosrelacionados_colegiadosrelacionados", "colegiadosrelacionados").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property colegiadosrelacionadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of colegiadosrelacionados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of colegiadosrelacionados)("BRISATRAModel.FK_certificadosrelacionados_colegiadosrelacionados", "colegiadosrelacionados")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of colegiadosrelacionados))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of colegiadosrelacionados)("BRISATRAModel.FK_certificadosrelacionados_colegiadosrelacionados", "colegiadosrelacionados", value)
            End If
        End Set
    End Property

    Public Property Contenedor As Byte()

    Public Function ExisteFicheroCertificado(RutaDatos As String) As Boolean

        Return IO.File.Exists(RutaDatos & CIF & "_" & CERT_ID & ".bin")

    End Function

End Class

'<summary>
'No Metadoc yet.
'</summary>
<Global.System.Serializable(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="citasprevias"), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class citasprevias
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Create a new citasprevias object.
    '''</summary>
    Public Shared Function Createcitasprevias(ByVal idCita As Integer, ByVal idDepartamento As Integer, ByVal fechaHoraInicio As Date, ByVal fechaHoraFin As Date, ByVal tipo As Integer, ByVal fechaCreacion As Date, ByVal canceladoPorSOLDEREL As Boolean, ByVal citaTelefonica As Boolean) As citasprevias
        Dim cita As citasprevias = New citasprevias
        cita.idCita = idCita
        cita.idDepartamento = idDepartamento
        cita.FechaHoraInicio = fechaHoraInicio
        cita.FechaHoraFin = fechaHoraFin
        cita.Tipo = tipo
        cita.FechaCreacion = fechaCreacion
        cita.CanceladoPorSOLDEREL = canceladoPorSOLDEREL
        cita.CitaTelefonica = citaTelefonica
        Return cita
    End Function

    '''<summary>
    '''Clave primaria y autoincrement
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCita() As Integer
        Get
            Return Me._idCita
        End Get
        Set(ByVal value As Integer)
            If (Me._idCita <> value) Then
                Me.ReportPropertyChanging("idCita")
                Me._idCita = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCita")
                Me.ReportPropertyChanged("idCita")
            End If
        End Set
    End Property
    Private _idCita As Integer

    '''<summary>
    '''id del colegiado, si el tipo es cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idColegiado() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idColegiado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Integer)

    '''<summary>
    '''id del departamento al que se quiere acudir
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idDepartamento() As Integer
        Get
            Return Me._idDepartamento
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("idDepartamento")
            Me._idDepartamento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
        End Set
    End Property
    Private _idDepartamento As Integer

    '''<summary>
    '''asunto de la cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Asunto() As String
        Get
            Return Me._Asunto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Asunto")
            Me._Asunto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Asunto")
            Me.ReportPropertyChanged("Asunto")
        End Set
    End Property
    Private _Asunto As String

    '''<summary>
    '''Fecha y hora del inicio de la cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaHoraInicio() As Date
        Get
            Return Me._FechaHoraInicio
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("FechaHoraInicio")
            Me._FechaHoraInicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaHoraInicio")
            Me.ReportPropertyChanged("FechaHoraInicio")
        End Set
    End Property
    Private _FechaHoraInicio As Date

    '''<summary>
    '''Fecha y hora del final de la cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaHoraFin() As Date
        Get
            Return Me._FechaHoraFin
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("FechaHoraFin")
            Me._FechaHoraFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaHoraFin")
            Me.ReportPropertyChanged("FechaHoraFin")
        End Set
    End Property
    Private _FechaHoraFin As Date

    '''<summary>
    '''Tipo de evento
    '''1.- Cita
    '''2.- Reserva
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer

    '''<summary>
    '''Usuario que realiza la reserva o cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)

    '''<summary>
    '''Fecha de creación o reserva
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date

    '''<summary>
    '''Fecha de cancelación de la cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaCancelacion() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaCancelacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCancelacion")
            Me._FechaCancelacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCancelacion")
            Me.ReportPropertyChanged("FechaCancelacion")
        End Set
    End Property
    Private _FechaCancelacion As Global.System.Nullable(Of Date)

    '''<summary>
    '''Correo de cancelación de la cita
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idCorreoCancelacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCorreoCancelacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("idCorreoCancelacion")
            Me._idCorreoCancelacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCorreoCancelacion")
            Me.ReportPropertyChanged("idCorreoCancelacion")
        End Set
    End Property
    Private _idCorreoCancelacion As Global.System.Nullable(Of Integer)

    '''<summary>
    '''Esta propiedad sirve para saber si la cita la ha cancelado un administrador del sistema.
    '''Necesario para eliminar registros de la tabla correosprogramados
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CanceladoPorSOLDEREL() As Boolean
        Get
            Return Me._CanceladoPorSOLDEREL
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("CanceladoPorSOLDEREL")
            Me._CanceladoPorSOLDEREL = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CanceladoPorSOLDEREL")
            Me.ReportPropertyChanged("CanceladoPorSOLDEREL")
        End Set
    End Property
    Private _CanceladoPorSOLDEREL As Boolean

    '''<summary>
    '''Indica el tipo de cita, telefónica o presencial
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CitaTelefonica() As Boolean
        Get
            Return Me._CitaTelefonica
        End Get
        Set(ByVal value As Boolean)
            Me.ReportPropertyChanging("CitaTelefonica")
            Me._CitaTelefonica = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CitaTelefonica")
            Me.ReportPropertyChanged("CitaTelefonica")
        End Set
    End Property
    Private _CitaTelefonica As Boolean

    ''' <summary>
    ''' Referencia interna interna
    ''' </summary>
    ''' <returns></returns>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NumeroExpediente() As String
        Get
            Return Me._NumeroExpediente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NumeroExpediente")
            Me._NumeroExpediente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NumeroExpediente")
            Me.ReportPropertyChanged("NumeroExpediente")
        End Set
    End Property
    Private _NumeroExpediente As String

    ''' <summary>
    ''' Nombre y apellido de la persona del servicio que ha bloqueado la cita
    ''' </summary>
    ''' <returns></returns>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Persona() As String
        Get
            Return Me._Persona
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Persona")
            Me._Persona = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Persona")
            Me.ReportPropertyChanged("Persona")
        End Set
    End Property
    Private _Persona As String

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_Colegiados", "Colegiados")> _
    Public Property Colegiados() As Colegiados
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_citasprevias_Colegiados", "Colegiados").Value
        End Get
        Set(ByVal value As Colegiados)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_citasprevias_Colegiados", "Colegiados").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_citasprevias_Colegiados", "Colegiados")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_citasprevias_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_Correos", "Correos")> _
    Public Property Correos() As Correos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_citasprevias_Correos", "Correos").Value
        End Get
        Set(ByVal value As Correos)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_citasprevias_Correos", "Correos").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CorreosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Correos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_citasprevias_Correos", "Correos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Correos))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_citasprevias_Correos", "Correos", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_Departamentos", "Departamentos")> _
    Public Property Departamentos() As Departamentos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_citasprevias_Departamentos", "Departamentos").Value
        End Get
        Set(ByVal value As Departamentos)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_citasprevias_Departamentos", "Departamentos").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property DepartamentosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Departamentos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Departamentos)("BRISATRAModel.FK_citasprevias_Departamentos", "Departamentos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Departamentos))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Departamentos)("BRISATRAModel.FK_citasprevias_Departamentos", "Departamentos", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_citasprevias_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_citasprevias_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_citasprevias_usuarios", "usuarios").Value = value
        End Set
    End Property

    '''<summary>
    '''No Metadoc yet.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_citasprevias_usuarios", "usuarios")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_citasprevias_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    Public ReadOnly Property DescripcionTipo As String
        Get
            Return CType(Tipo, Estados.TipoAgenda).ToString.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property Titulo As String
        Get
            Select Case CType(Tipo, Estados.TipoAgenda)

                Case Estados.TipoAgenda.CITA_COLEGIADO
                    Return If(CitaTelefonica, "CITA TELEFÓNICA CON COLEGIADO ", "CITA PRESENCIAL CON COLEGIADO ") & Colegiados.ApellidosNombreNumeroColegiado & If(NumeroExpediente.NothingAVacio <> "", " (Nº Expediente: " & NumeroExpediente & ")", "")

                Case Estados.TipoAgenda.RESERVADO_POR_EL_DEPARTAMENTO
                    Return "RESERVADO POR " & Persona & " PARA EL DEPARTAMENTO"

                Case Else
                    Return DescripcionTipo
            End Select

        End Get
    End Property

    Public ReadOnly Property Estado As String
        Get
            If FechaHoraFin < Now And FechaCancelacion Is Nothing Then
                Return "CUMPLIDA"
            ElseIf FechaCancelacion IsNot Nothing Then
                Return "CANCELADA"
            Else
                Return "PENDIENTE"
            End If
        End Get
    End Property

    Public ReadOnly Property descDepartamento As String
        Get
            Return Departamentos.Nombre
        End Get
    End Property

    Public Property id_TMP As Integer

End Class
