Imports System
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Collections.Generic
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Windows.Forms

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Backing fields for the table and view sets. Each stays Nothing until its property is first
    ''' read, then holds the one ObjectSet for this context, so repeated reads return the same
    ''' instance and all queries and changes go through this context. The check and assignment in
    ''' the getters are not synchronised, so a context and its sets must be used from one thread at
    ''' a time, as with any ObjectContext.
    ''' </summary>
    Private _accesoswebcoas As ObjectSet(Of accesoswebcoas)
    ''' <summary>
    ''' _acciones is assigned in the acciones getter further down, on the first read of that
    ''' property. A context that never reads acciones never calls CreateObjectSet for it, so the
    ''' field costs nothing until it is needed.
    ''' </summary>
    Private _acciones As ObjectSet(Of acciones)
    Private _actualizacioneshp As ObjectSet(Of actualizacioneshp)
    Private _adjuntoscorreos As ObjectSet(Of adjuntoscorreos)
    ''' <summary>
    ''' Field names copy the set names, casing included. _Agrupaciones pairs with the set named
    ''' "Agrupaciones", and each getter tests and fills the field whose name matches its own
    ''' property.
    ''' </summary>
    Private _Agrupaciones As ObjectSet(Of Agrupaciones)
    Private _aliasurls As ObjectSet(Of aliasurls)
    Private _apuntes As ObjectSet(Of apuntes)
    Private _apuntesmodelo As ObjectSet(Of apuntesmodelo)
    Private _archivosadjuntos As ObjectSet(Of archivosadjuntos)
    Private _archivosadjuntosci As ObjectSet(Of archivosadjuntosci)
    Private _archivosadjuntosre As ObjectSet(Of archivosadjuntosre)
    Private _ArqInter As ObjectSet(Of ArqInter)
    Private _asambleas As ObjectSet(Of asambleas)
    Private _asientos As ObjectSet(Of asientos)
    Private _asientosmodelos As ObjectSet(Of asientosmodelos)
    Private _Asistencias As ObjectSet(Of Asistencias)
    Private _Asociados As ObjectSet(Of Asociados)
    Private _autorizacionesexternas As ObjectSet(Of autorizacionesexternas)
    Private _autorizacionesgrupos As ObjectSet(Of autorizacionesgrupos)
    Private _autorizacionesusuarios As ObjectSet(Of autorizacionesusuarios)
    Private _avisos As ObjectSet(Of avisos)
    Private _avisoscolegiados As ObjectSet(Of avisoscolegiados)
    Private _avisossociedades As ObjectSet(Of avisossociedades)
    Private _Bloqueos As ObjectSet(Of Bloqueos)
    Private _cajas As ObjectSet(Of cajas)
    Private _cajasautorizadas As ObjectSet(Of cajasautorizadas)
    Private _calculoscostesvisado As ObjectSet(Of calculoscostesvisado)
    Private _CategoriaPublicacionesWeb As ObjectSet(Of CategoriaPublicacionesWeb)
    Private _categoriaspublicaciones As ObjectSet(Of categoriaspublicaciones)
    Private _celdasinformescontables As ObjectSet(Of celdasinformescontables)
    Private _CertificadosPublicos As ObjectSet(Of CertificadosPublicos)
    Private _certificadosrelacionados As ObjectSet(Of certificadosrelacionados)
    Private _citasprevias As ObjectSet(Of citasprevias)
    Private _clavesacceso As ObjectSet(Of clavesacceso)
    Private _clavescaja As ObjectSet(Of clavescaja)
    Private _CodigosPostales As ObjectSet(Of CodigosPostales)
    Private _Colaboradores As ObjectSet(Of Colaboradores)
    Private _ColeccionesFicherosWeb As ObjectSet(Of ColeccionesFicherosWeb)
    Private _Colegiados As ObjectSet(Of Colegiados)
    Private _colegiadosrelacionados As ObjectSet(Of colegiadosrelacionados)
    Private _colegiadosssociados As ObjectSet(Of colegiadosssociados)
    Private _Comarcas As ObjectSet(Of Comarcas)
    Private _compulsas As ObjectSet(Of compulsas)
    Private _comunicacionesinternas As ObjectSet(Of comunicacionesinternas)
    Private _conceptosapuntes As ObjectSet(Of conceptosapuntes)
    Private _conceptosfacturas As ObjectSet(Of conceptosfacturas)
    Private _conceptosliquidaciones As ObjectSet(Of conceptosliquidaciones)
    Private _conciliacionesbancarias As ObjectSet(Of conciliacionesbancarias)
    Private _Consultas As ObjectSet(Of Consultas)
    Private _consultasaarchivo As ObjectSet(Of consultasaarchivo)
    Private _consultasweb As ObjectSet(Of consultasweb)
    Private _contactosmunicipios As ObjectSet(Of contactosmunicipios)
    Private _Correos As ObjectSet(Of Correos)
    Private _CRL As ObjectSet(Of CRL)
    Private _cuentas As ObjectSet(Of cuentas)
    Private _cuentasceldasinformescontables As ObjectSet(Of cuentasceldasinformescontables)
    Private _cuentascorreo As ObjectSet(Of cuentascorreo)
    Private _datosadicionalesdocumentos As ObjectSet(Of datosadicionalesdocumentos)
    Private _datospartidosjudiciales As ObjectSet(Of datospartidosjudiciales)
    Private _datosperitos As ObjectSet(Of datosperitos)
    Private _delegacionesvotos As ObjectSet(Of delegacionesvotos)
    Private _Departamentos As ObjectSet(Of Departamentos)
    Private _DescargasOrganismos As ObjectSet(Of DescargasOrganismos)
    Private _desglosecontenidodocumento As ObjectSet(Of desglosecontenidodocumento)
    Private _desglosedocumentos As ObjectSet(Of desglosedocumentos)
    Private _desgloseficherocolegiado As ObjectSet(Of desgloseficherocolegiado)
    Private _desglosetiposdocumentoscoas As ObjectSet(Of desglosetiposdocumentoscoas)
    Private _desgloseusos As ObjectSet(Of desgloseusos)
    Private _destinatarioscomunicacioninterna As ObjectSet(Of destinatarioscomunicacioninterna)
    Private _destinatariosnotificaciones As ObjectSet(Of destinatariosnotificaciones)
    Private _DestinatariosRegEnt As ObjectSet(Of DestinatariosRegEnt)
    Private _DestinatariosTipoRegEnt As ObjectSet(Of DestinatariosTipoRegEnt)
    Private _detalleminutas As ObjectSet(Of detalleminutas)
    Private _detallesfacturasemitidas As ObjectSet(Of detallesfacturasemitidas)
    Private _DetallesFacturasRecibidas As ObjectSet(Of DetallesFacturasRecibidas)
    Private _detallesliquidaciones As ObjectSet(Of detallesliquidaciones)
    Private _detallesmovimientoscaja As ObjectSet(Of detallesmovimientoscaja)
    Private _direcciones As ObjectSet(Of direcciones)
    Private _Documentos As ObjectSet(Of Documentos)
    Private _documentosadjuntos As ObjectSet(Of documentosadjuntos)
    Private _documentosconsultas As ObjectSet(Of documentosconsultas)
    Private _duplicidades As ObjectSet(Of duplicidades)
    Private _ejercicioscontables As ObjectSet(Of ejercicioscontables)
    Private _elecciones As ObjectSet(Of elecciones)
    Private _Empresas As ObjectSet(Of Empresas)
    Private _Entidades As ObjectSet(Of Entidades)
    Private _Enumeraciones As ObjectSet(Of Enumeraciones)
    Private _Errores As ObjectSet(Of Errores)
    Private _estadosap As ObjectSet(Of estadosap)
    Private _estadoscolegio As ObjectSet(Of estadoscolegio)
    Private _EstructuraDocumentoBase As ObjectSet(Of EstructuraDocumentoBase)
    Private _estructurasdocumentos As ObjectSet(Of estructurasdocumentos)
    Private _etiquetaspublicacionesweb As ObjectSet(Of etiquetaspublicacionesweb)
    Private _ExcepcionesHorarios As ObjectSet(Of ExcepcionesHorarios)
    Private _excepcioneshorariosdepartamentos As ObjectSet(Of excepcioneshorariosdepartamentos)
    Private _expedientescolegiados As ObjectSet(Of expedientescolegiados)
    Private _extractosbancarios As ObjectSet(Of extractosbancarios)
    Private _facturasemitidas As ObjectSet(Of facturasemitidas)
    Private _FacturasRecibidas As ObjectSet(Of FacturasRecibidas)
    Private _Fases As ObjectSet(Of Fases)
    Private _fasescostesvisado As ObjectSet(Of fasescostesvisado)
    Private _Favoritos As ObjectSet(Of Favoritos)
    Private _Ficheros As ObjectSet(Of Ficheros)
    Private _FicherosColegiados As ObjectSet(Of FicherosColegiados)
    Private _FicherosColegiadosSolicitados As ObjectSet(Of FicherosColegiadosSolicitados)
    Private _FicherosColegio As ObjectSet(Of FicherosColegio)
    Private _FicherosColegioSolicitados As ObjectSet(Of FicherosColegioSolicitados)
    Private _ficherosconfiguracion As ObjectSet(Of ficherosconfiguracion)
    Private _FicherosWeb As ObjectSet(Of FicherosWeb)
    Private _Fiestas As ObjectSet(Of Fiestas)
    Private _Firmantes As ObjectSet(Of Firmantes)
    Private _FirmantesRegistro As ObjectSet(Of FirmantesRegistro)
    Private _gestionescolegiados As ObjectSet(Of gestionescolegiados)
    Private _gestionesdocumentos As ObjectSet(Of gestionesdocumentos)
    Private _gestionesexpediente As ObjectSet(Of gestionesexpediente)
    Private _gestionestramites As ObjectSet(Of gestionestramites)
    Private _gruposcostesvisado As ObjectSet(Of gruposcostesvisado)
    Private _GruposEnumeraciones As ObjectSet(Of GruposEnumeraciones)
    Private _gruposmenus As ObjectSet(Of gruposmenus)
    Private _gruposnotasvisado As ObjectSet(Of gruposnotasvisado)
    Private _GruposTrabajo As ObjectSet(Of GruposTrabajo)
    Private _gruposusuarios As ObjectSet(Of gruposusuarios)
    Private _gruposusuariosaetas As ObjectSet(Of gruposusuariosaetas)
    Private _historicoestadostramites As ObjectSet(Of historicoestadostramites)
    Private _historicosestados As ObjectSet(Of historicosestados)
    Private _HistoricoWeb As ObjectSet(Of HistoricoWeb)
    Private _Horarios As ObjectSet(Of Horarios)
    Private _HorariosPersonas As ObjectSet(Of HorariosPersonas)
    Private _HorasExtras As ObjectSet(Of HorasExtras)
    Private _HorasMes As ObjectSet(Of HorasMes)
    Private _IncidenciasControlHorario As ObjectSet(Of IncidenciasControlHorario)
    Private _informescontables As ObjectSet(Of informescontables)
    Private _inscripcionesperitosyforenses As ObjectSet(Of inscripcionesperitosyforenses)
    Private _InventarioArchivo As ObjectSet(Of InventarioArchivo)
    Private _liquidaciones As ObjectSet(Of liquidaciones)
    Private _LoginWeb As ObjectSet(Of LoginWeb)
    Private _Logs As ObjectSet(Of Logs)
    Private _logsaccesos As ObjectSet(Of logsaccesos)
    Private _logsaplicaciones As ObjectSet(Of logsaplicaciones)
    Private _menus As ObjectSet(Of menus)
    Private _minutas As ObjectSet(Of minutas)
    Private _movimientosbancarios As ObjectSet(Of movimientosbancarios)
    Private _movimientoscaja As ObjectSet(Of movimientoscaja)
    Private _Municipios As ObjectSet(Of Municipios)
    Private _newsletter As ObjectSet(Of newsletter)
    Private _NewsletterPublicacionesWeb As ObjectSet(Of NewsletterPublicacionesWeb)
    Private _notasvisado As ObjectSet(Of notasvisado)
    Private _notificaciones As ObjectSet(Of notificaciones)
    Private _notificacionesaplicaciones As ObjectSet(Of notificacionesaplicaciones)
    Private _otrosprofesionalesasociados As ObjectSet(Of otrosprofesionalesasociados)
    Private _Pagos As ObjectSet(Of Pagos)
    Private _pagosanticipados As ObjectSet(Of pagosanticipados)
    Private _pagostelematicos As ObjectSet(Of pagostelematicos)
    Private _participanteselecciones As ObjectSet(Of participanteselecciones)
    Private _partidosjudiciales As ObjectSet(Of partidosjudiciales)
    Private _permisos As ObjectSet(Of permisos)
    Private _Personas As ObjectSet(Of Personas)
    Private _PersonasDepartamento As ObjectSet(Of PersonasDepartamento)
    Private _peticionesverifactu As ObjectSet(Of peticionesverifactu)
    Private _Picadas As ObjectSet(Of Picadas)
    Private _plantillas As ObjectSet(Of plantillas)
    Private _plantillastiposactuacionestramites As ObjectSet(Of plantillastiposactuacionestramites)
    Private _preciosreferencia As ObjectSet(Of preciosreferencia)
    Private _procesos As ObjectSet(Of procesos)
    Private _Propiedades As ObjectSet(Of Propiedades)
    Private _proveedores As ObjectSet(Of proveedores)
    Private _Provincias As ObjectSet(Of Provincias)
    Private _publicaciones As ObjectSet(Of publicaciones)
    Private _PublicacionesWeb As ObjectSet(Of PublicacionesWeb)
    Private _registroencadenado As ObjectSet(Of registroencadenado)
    Private _RegistroEntrada As ObjectSet(Of RegistroEntrada)
    Private _RegistroSalida As ObjectSet(Of RegistroSalida)
    Private _registrosestadisticoscolegiados As ObjectSet(Of registrosestadisticoscolegiados)
    Private _registrossalidarelacionados As ObjectSet(Of registrossalidarelacionados)
    Private _registrosverifactu As ObjectSet(Of registrosverifactu)
    Private _relacionesentredocumentos As ObjectSet(Of relacionesentredocumentos)
    Private _Relojes As ObjectSet(Of Relojes)
    Private _seriesfacturas As ObjectSet(Of seriesfacturas)
    Private _servicioscoas As ObjectSet(Of servicioscoas)
    Private _SesionControlHorario As ObjectSet(Of SesionControlHorario)
    Private _Sesiones As ObjectSet(Of Sesiones)
    Private _situacionestramites As ObjectSet(Of situacionestramites)
    Private _Sociedades As ObjectSet(Of Sociedades)
    Private _solicitudesvotosporcorreo As ObjectSet(Of solicitudesvotosporcorreo)
    Private _subgrupocostesvisado As ObjectSet(Of subgrupocostesvisado)
    Private _suscripciones As ObjectSet(Of suscripciones)
    Private _tablas As ObjectSet(Of tablas)
    Private _talones As ObjectSet(Of talones)
    Private _Tarjetas As ObjectSet(Of Tarjetas)
    Private _tiposactuacionestramites As ObjectSet(Of tiposactuacionestramites)
    Private _tiposactuacionestramitessiguientes As ObjectSet(Of tiposactuacionestramitessiguientes)
    Private _TiposCategoriasPublicacionesWeb As ObjectSet(Of TiposCategoriasPublicacionesWeb)
    Private _TiposDocL As ObjectSet(Of TiposDocL)
    Private _TiposDocumentos As ObjectSet(Of TiposDocumentos)
    Private _tiposdocumentosSOLDEREL As ObjectSet(Of tiposdocumentosSOLDEREL)
    Private _tiposnotasvisado As ObjectSet(Of tiposnotasvisado)
    Private _TiposRegistroEntrada As ObjectSet(Of TiposRegistroEntrada)
    Private _TiposRegistroSalida As ObjectSet(Of TiposRegistroSalida)
    Private _Trabajos As ObjectSet(Of Trabajos)
    Private _tramitacioneslicencias As ObjectSet(Of tramitacioneslicencias)
    Private _tramites As ObjectSet(Of tramites)
    Private _usosdesglosedocumentos As ObjectSet(Of usosdesglosedocumentos)
    Private _usuarios As ObjectSet(Of usuarios)
    Private _usuariossaetas As ObjectSet(Of usuariossaetas)
    Private _ValidadoresRegistroSalida As ObjectSet(Of ValidadoresRegistroSalida)
    Private _ValidadoresTiposRegistroSalida As ObjectSet(Of ValidadoresTiposRegistroSalida)
    Private _valorestablas As ObjectSet(Of valorestablas)
    ''' <summary>
    ''' _Emplazamientos and the fields after it are declared in the same way as those above. Each is
    ''' typed to its own entity class and stays Nothing until something assigns it.
    ''' </summary>
    Private _Emplazamientos As ObjectSet(Of Emplazamientos)
    Private _estadisticas As ObjectSet(Of estadisticas)
    Private _Servidores As ObjectSet(Of Servidores)
    Private _ColegiadosSERVU As ObjectSet(Of ColegiadosSERVU)
    Private _prueba As ObjectSet(Of prueba)
    Private _prueba1 As ObjectSet(Of prueba1)
    Private _pruebacol As ObjectSet(Of pruebacol)
    Private _pureba3 As ObjectSet(Of pureba3)
    Private _tSEVCEU As ObjectSet(Of tSEVCEU)
    ''' <summary>
    ''' The fields from _v_act_pendientes to the end follow the same pattern: one per set, per
    ''' instance, created lazily. The ObjectSet type alone gives them the same AddObject and
    ''' DeleteObject calls as the others, so whether SaveChanges can write their entities depends on
    ''' the model mapping, not on this class.
    ''' </summary>
    Private _v_act_pendientes As ObjectSet(Of v_act_pendientes)
    Private _v_Arquitectos_Trabajos As ObjectSet(Of v_Arquitectos_Trabajos)
    Private _V_Colegiados_DP As ObjectSet(Of V_Colegiados_DP)
    Private _v_CorreosReducidos As ObjectSet(Of v_CorreosReducidos)
    Private _v_documentos_colegiados As ObjectSet(Of v_documentos_colegiados)
    Private _v_documentos_completos As ObjectSet(Of v_documentos_completos)
    Private _v_documentos_completosn As ObjectSet(Of v_documentos_completosn)
    Private _v_documentos_promotores As ObjectSet(Of v_documentos_promotores)
    Private _v_DocumentosAgrupadosPromotores As ObjectSet(Of v_DocumentosAgrupadosPromotores)
    Private _v_DocumentosPromotores As ObjectSet(Of v_DocumentosPromotores)
    Private _v_FacturasColegiadoEmitidas As ObjectSet(Of v_FacturasColegiadoEmitidas)
    Private _v_ficherosreducidos As ObjectSet(Of v_ficherosreducidos)
    Private _v_hp_asociados As ObjectSet(Of v_hp_asociados)
    Private _v_hp_avisoscolegiados As ObjectSet(Of v_hp_avisoscolegiados)
    Private _v_hp_avisossociedades As ObjectSet(Of v_hp_avisossociedades)
    Private _v_hp_colegiados As ObjectSet(Of v_hp_colegiados)
    Private _v_hp_detallesfacturasemitidas As ObjectSet(Of v_hp_detallesfacturasemitidas)
    Private _v_hp_detallesmovimientoscaja As ObjectSet(Of v_hp_detallesmovimientoscaja)
    Private _v_hp_expedientescolegiados As ObjectSet(Of v_hp_expedientescolegiados)
    Private _v_hp_facturasemitidas As ObjectSet(Of v_hp_facturasemitidas)
    Private _v_hp_movcaja As ObjectSet(Of v_hp_movcaja)
    Private _v_hp_otrainfcol1 As ObjectSet(Of v_hp_otrainfcol1)
    Private _v_hp_otrainfcol2 As ObjectSet(Of v_hp_otrainfcol2)
    Private _v_hp_otrainfcol3 As ObjectSet(Of v_hp_otrainfcol3)
    Private _v_hp_otrainfcol4 As ObjectSet(Of v_hp_otrainfcol4)
    Private _v_hp_otrainfcol5 As ObjectSet(Of v_hp_otrainfcol5)
    Private _v_hp_sociedades As ObjectSet(Of v_hp_sociedades)
    Private _v_hp_sociedades_direccion As ObjectSet(Of v_hp_sociedades_direccion)
    Private _v_hp_sociedades_direccion1 As ObjectSet(Of v_hp_sociedades_direccion1)
    Private _v_hp_sociedades_direccion2 As ObjectSet(Of v_hp_sociedades_direccion2)
    Private _v_hp_sociedades_direccion3 As ObjectSet(Of v_hp_sociedades_direccion3)
    Private _v_hp_sociedades_direccion4 As ObjectSet(Of v_hp_sociedades_direccion4)
    Private _v_hp_sociedades_escriturapublica1 As ObjectSet(Of v_hp_sociedades_escriturapublica1)
    Private _v_hp_sociedades_escriturapublica2 As ObjectSet(Of v_hp_sociedades_escriturapublica2)
    Private _v_hp_sociedades_TranscripcionDelObjetoSocial1 As ObjectSet(Of v_hp_sociedades_TranscripcionDelObjetoSocial1)
    Private _v_hp_sociedades_TranscripcionDelObjetoSocial2 As ObjectSet(Of v_hp_sociedades_TranscripcionDelObjetoSocial2)
    Private _v_hp_tiposdocumentoscoas As ObjectSet(Of v_hp_tiposdocumentoscoas)
    Private _v_propiedades As ObjectSet(Of v_propiedades)
    Private _v_Sociedades_Colegiados_OtrosAsociados As ObjectSet(Of v_Sociedades_Colegiados_OtrosAsociados)
    Private _v_sociedadesextendidas As ObjectSet(Of v_sociedadesextendidas)
    Private _v_TrabajosPromotores As ObjectSet(Of v_TrabajosPromotores)
    Private _v_TrabajosPromotoresArquitectos As ObjectSet(Of v_TrabajosPromotoresArquitectos)
    Private _v_TrabDocArq As ObjectSet(Of v_TrabDocArq)
    Private _v_TrabDocArqPro As ObjectSet(Of v_TrabDocArqPro)
    Private _v_tramitacioneslicencias_cc As ObjectSet(Of v_tramitacioneslicencias_cc)
    ''' <summary>
    ''' This is the last backing field. Adding a set to the model needs a field here and a matching
    ''' getter that passes the set name exactly as the model spells it.
    ''' </summary>
    Private _vf_peticionesverifactureducidas As ObjectSet(Of vf_peticionesverifactureducidas)

#Region "Declaraciones"
    ''' <summary>
    ''' _Ip is a per-instance String that none of the constructors assigns, so it is Nothing on
    ''' every new context. Being Private, it can be reached only from inside this class.
    ''' </summary>
    Private _Ip As String
    ''' <summary>
    ''' These are plain auto-properties that none of the constructors sets, so they are Nothing on a
    ''' new context until a caller assigns them.
    ''' </summary>
    Public Property Aplicacion As tsWPF.tsUserControl
    ''' <summary>
    ''' AW holds one accesoswebcoas entity object. Assigning it is a plain store: it does not add
    ''' the entity to the accesoswebcoas set or attach it to this context. The entity is tracked
    ''' only if it was loaded or attached through a context.
    ''' </summary>
    Public Property AW As accesoswebcoas
    ''' <summary>
    ''' OtrosDatos is a free-form String with no format imposed here. Callers that read it before
    ''' any assignment get Nothing, which String.IsNullOrEmpty treats the same as an empty string.
    ''' </summary>
    Public Property OtrosDatos As String
#End Region

    ''' <summary>
    ''' Shared, so one list exists per process and is common to every context instance, unlike the
    ''' sets and fields above, which belong to a single context. Entities held here stay referenced
    ''' after the context that loaded them is disposed, and the lazy loading rule above then applies
    ''' to their navigation properties.
    ''' </summary>
    Private Shared _ListaTiposDocumentos As List(Of TiposDocumentos)

    ''' <summary>
    ''' Shared in the same way as the list above, and kept as a separate list from it.
    ''' </summary>
    Private Shared _ListaTiposDocumentosSOLDEREL As List(Of tiposdocumentosSOLDEREL)

    ''' <summary>
    ''' Per instance, unlike the two shared lists, so each new context starts with Nothing here.
    ''' </summary>
    Private ListaPoblaciones As List(Of Poblaciones)


#Region "Métodos generados"
    ''' <summary>
    ''' Used when the connection comes from the application configuration. If there is no entry
    ''' named BRISATRAEntities, constructing the context throws, before any query is written.
    ''' </summary>
    Public Sub New()
        ' "name=BRISATRAEntities" makes Entity Framework look up a connection string with that name
        ' in the application configuration file, so that entry must exist and must carry the model
        ' metadata as well as the provider connection. The second argument sets the default
        ' container that every set name passed to CreateObjectSet is resolved against.
        MyBase.New("name=BRISATRAEntities", "BRISATRAEntities")
        ' With lazy loading on, reading a navigation property that is not yet loaded issues a
        ' query through this context. Entities must therefore be used while the context is still
        ' open, because such a read fails once the context is disposed.
        ContextOptions.LazyLoadingEnabled = True
        ' This is a partial method, so another part of the class may give it a body to do extra
        ' setup after each construction; with no body, the call has no effect. All three
        ' constructors set the options first and call it last, so code in the hook already sees
        ' lazy loading enabled.
        OnContextCreated()
    End Sub

    ''' <summary>
    ''' Lets a caller pick another configuration entry, or build the string at run time with
    ''' EntityConnectionStringBuilder, while the container name stays fixed.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        ' connectionString may be either a "name=..." reference to the configuration file or a
        ' full entity connection string with metadata, provider and provider connection string.
        ' The container name stays BRISATRAEntities either way, so the metadata must define a
        ' container with that name.
        MyBase.New(connectionString, "BRISATRAEntities")
        ' Set after the base constructor has run, as in the other two constructors, so every
        ' context starts with lazy loading on however it was built. Callers can still switch it
        ' off afterwards through ContextOptions.
        ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    ''' <summary>
    ''' The context runs on a connection the caller already holds. With this ObjectContext
    ''' constructor the context does not own that connection, so disposing the context does not
    ''' dispose it, and the caller stays responsible for closing and disposing it.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.Entity.Core.EntityClient.EntityConnection)
        ' The metadata of the given EntityConnection must describe the BRISATRAEntities container,
        ' or the set names below will not resolve.
        MyBase.New(connection, "BRISATRAEntities")
        ' Same lazy loading setting as the other constructors. A context built on a caller's
        ' connection still loads navigation properties on demand, sending those queries over that
        ' connection.
        ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Partial Private Sub OnContextCreated()
    End Sub

#Region "Metodos Fuctorias ObjectSet para tooos las tablas modelo"

    ''' <summary>
    ''' Returns the set for accesoswebcoas entities. Queries written against it, such as
    ''' ctx.accesoswebcoas.Where(...), are deferred and run only when enumerated, and the entities
    ''' they return are tracked by this context.
    ''' </summary>
    Public ReadOnly Property accesoswebcoas() As ObjectSet(Of accesoswebcoas)
        Get
            ' The string must match the entity set name in the BRISATRAEntities container exactly,
            ' because it is resolved against the default container name given to the base
            ' constructor. For example, "accesoswebcoas" resolves to
            ' BRISATRAEntities.accesoswebcoas. A misspelt or renamed set is not caught at build
            ' time; it only fails the first time this property is read. Every property below uses
            ' the same pattern with its own set name, so the same rule applies to each.
            If _accesoswebcoas Is Nothing Then _accesoswebcoas = Me.CreateObjectSet(Of accesoswebcoas)("accesoswebcoas")
            ' The same object comes back on every read of one context, so ctx.accesoswebcoas Is
            ' ctx.accesoswebcoas is True. Two different contexts give two different sets.
            Return _accesoswebcoas
        End Get
    End Property

    ''' <summary>
    ''' New rows go in through the set. ctx.acciones.AddObject(a) marks a as Added in this context,
    ''' and nothing reaches the database until SaveChanges is called on that same context.
    ''' </summary>
    Public ReadOnly Property acciones() As ObjectSet(Of acciones)
        Get
            ' On a fresh context _acciones is Nothing, so the first read creates the set. Each
            ' later read fails the test, skips CreateObjectSet and goes straight to the Return.
            If _acciones Is Nothing Then _acciones = Me.CreateObjectSet(Of acciones)("acciones")
            Return _acciones
        End Get
    End Property

    ''' <summary>
    ''' Deletes also go through the set. ctx.actualizacioneshp.DeleteObject(x) needs x to be
    ''' attached to this context, otherwise it throws, and the delete is sent only when SaveChanges
    ''' runs.
    ''' </summary>
    Public ReadOnly Property actualizacioneshp() As ObjectSet(Of actualizacioneshp)
        Get
            If _actualizacioneshp Is Nothing Then _actualizacioneshp = Me.CreateObjectSet(Of actualizacioneshp)("actualizacioneshp")
            Return _actualizacioneshp
        End Get
    End Property

    ''' <summary>
    ''' Query results merge with what the context already tracks. By default, if a row returned
    ''' through ctx.adjuntoscorreos is already in the context, the tracked object comes back
    ''' unchanged rather than refreshed from the database.
    ''' </summary>
    Public ReadOnly Property adjuntoscorreos() As ObjectSet(Of adjuntoscorreos)
        Get
            If _adjuntoscorreos Is Nothing Then _adjuntoscorreos = Me.CreateObjectSet(Of adjuntoscorreos)("adjuntoscorreos")
            Return _adjuntoscorreos
        End Get
    End Property

    ''' <summary>
    ''' Because the set is created once per context, setting ctx.Agrupaciones.MergeOption affects
    ''' every later direct enumeration of ctx.Agrupaciones on this context, and none on other
    ''' contexts.
    ''' </summary>
    Public ReadOnly Property Agrupaciones() As ObjectSet(Of Agrupaciones)
        Get
            ' With two contexts c1 and c2, c1.Agrupaciones and c2.Agrupaciones are separate sets,
            ' because each context fills its own _Agrupaciones field.
            If _Agrupaciones Is Nothing Then _Agrupaciones = Me.CreateObjectSet(Of Agrupaciones)("Agrupaciones")
            Return _Agrupaciones
        End Get
    End Property

    ''' <summary>
    ''' Each getter builds only its own set. Reading aliasurls creates no other set, so a context
    ''' that reads three of these properties makes three CreateObjectSet calls and leaves every
    ''' other field Nothing.
    ''' </summary>
    Public ReadOnly Property aliasurls() As ObjectSet(Of aliasurls)
        Get
            If _aliasurls Is Nothing Then _aliasurls = Me.CreateObjectSet(Of aliasurls)("aliasurls")
            Return _aliasurls
        End Get
    End Property

    ''' <summary>
    ''' Reading the property sends no query to the database. CreateObjectSet only builds the query
    ''' root, and the first round trip comes when a query over it is enumerated or executed.
    ''' </summary>
    Public ReadOnly Property apuntes() As ObjectSet(Of apuntes)
        Get
            If _apuntes Is Nothing Then _apuntes = Me.CreateObjectSet(Of apuntes)("apuntes")
            Return _apuntes
        End Get
    End Property

    ''' <summary>
    ''' If the set name cannot be resolved, CreateObjectSet throws instead of returning Nothing. The
    ''' assignment never happens, so _apuntesmodelo stays Nothing, and the next read tries again and
    ''' throws again.
    ''' </summary>
    Public ReadOnly Property apuntesmodelo() As ObjectSet(Of apuntesmodelo)
        Get
            If _apuntesmodelo Is Nothing Then _apuntesmodelo = Me.CreateObjectSet(Of apuntesmodelo)("apuntesmodelo")
            Return _apuntesmodelo
        End Get
    End Property

    ''' <summary>
    ''' The type argument and the name must agree. CreateObjectSet checks that the named set holds
    ''' archivosadjuntos entities and throws if it holds another type.
    ''' </summary>
    Public ReadOnly Property archivosadjuntos() As ObjectSet(Of archivosadjuntos)
        Get
            If _archivosadjuntos Is Nothing Then _archivosadjuntos = Me.CreateObjectSet(Of archivosadjuntos)("archivosadjuntos")
            Return _archivosadjuntos
        End Get
    End Property

    ''' <summary>
    ''' This is a distinct set with its own entity type and field, not derived from
    ''' archivosadjuntos. Reading one of the two properties leaves the other's field Nothing.
    ''' </summary>
    Public ReadOnly Property archivosadjuntosci() As ObjectSet(Of archivosadjuntosci)
        Get
            If _archivosadjuntosci Is Nothing Then _archivosadjuntosci = Me.CreateObjectSet(Of archivosadjuntosci)("archivosadjuntosci")
            Return _archivosadjuntosci
        End Get
    End Property

    ''' <summary>
    ''' The same holds here. archivosadjuntosre has its own field and type, and it is created
    ''' independently of the two properties above.
    ''' </summary>
    Public ReadOnly Property archivosadjuntosre() As ObjectSet(Of archivosadjuntosre)
        Get
            If _archivosadjuntosre Is Nothing Then _archivosadjuntosre = Me.CreateObjectSet(Of archivosadjuntosre)("archivosadjuntosre")
            Return _archivosadjuntosre
        End Get
    End Property

    ''' <summary>
    ''' Set names keep the model's casing. "ArqInter" starts with a capital while most names here do
    ''' not, and the name lookup against the container is case sensitive.
    ''' </summary>
    Public ReadOnly Property ArqInter() As ObjectSet(Of ArqInter)
        Get
            If _ArqInter Is Nothing Then _ArqInter = Me.CreateObjectSet(Of ArqInter)("ArqInter")
            Return _ArqInter
        End Get
    End Property

    ''' <summary>
    ''' A typical read is a LINQ query such as From a In ctx.asambleas Select a. The query stays
    ''' bound to this context and throws if it is enumerated after the context is disposed.
    ''' </summary>
    Public ReadOnly Property asambleas() As ObjectSet(Of asambleas)
        Get
            If _asambleas Is Nothing Then _asambleas = Me.CreateObjectSet(Of asambleas)("asambleas")
            Return _asambleas
        End Get
    End Property

    ''' <summary>
    ''' Entities loaded through this set can be edited in place. The context detects the changed
    ''' properties, and SaveChanges writes them as updates with no further call on the set.
    ''' </summary>
    Public ReadOnly Property asientos() As ObjectSet(Of asientos)
        Get
            If _asientos Is Nothing Then _asientos = Me.CreateObjectSet(Of asientos)("asientos")
            Return _asientos
        End Get
    End Property

    ''' <summary>
    ''' Attach on this set adds an existing entity as Unchanged rather than Added. SaveChanges
    ''' therefore sends no insert for it and writes only the edits made after attaching.
    ''' </summary>
    Public ReadOnly Property asientosmodelos() As ObjectSet(Of asientosmodelos)
        Get
            If _asientosmodelos Is Nothing Then _asientosmodelos = Me.CreateObjectSet(Of asientosmodelos)("asientosmodelos")
            Return _asientosmodelos
        End Get
    End Property

    ''' <summary>
    ''' Detach through this set removes an entity from tracking. Later edits to that object are not
    ''' saved by SaveChanges on this context.
    ''' </summary>
    Public ReadOnly Property Asistencias() As ObjectSet(Of Asistencias)
        Get
            If _Asistencias Is Nothing Then _Asistencias = Me.CreateObjectSet(Of Asistencias)("Asistencias")
            Return _Asistencias
        End Get
    End Property

    ''' <summary>
    ''' Include on this set returns a new query and leaves the cached set unchanged. A path passed
    ''' to ctx.Asociados.Include does not carry over to later reads of the property.
    ''' </summary>
    Public ReadOnly Property Asociados() As ObjectSet(Of Asociados)
        Get
            If _Asociados Is Nothing Then _Asociados = Me.CreateObjectSet(Of Asociados)("Asociados")
            Return _Asociados
        End Get
    End Property

    ''' <summary>
    ''' As with every property here, the field is checked first. The metadata lookup inside
    ''' CreateObjectSet therefore runs once per context for each set that is actually read.
    ''' </summary>
    Public ReadOnly Property autorizacionesexternas() As ObjectSet(Of autorizacionesexternas)
        Get
            If _autorizacionesexternas Is Nothing Then _autorizacionesexternas = Me.CreateObjectSet(Of autorizacionesexternas)("autorizacionesexternas")
            Return _autorizacionesexternas
        End Get
    End Property

    ''' <summary>
    ''' Reads of this property from different threads on one context can race on the check and
    ''' assignment and create the set twice, which is why a context stays on one thread at a time.
    ''' </summary>
    Public ReadOnly Property autorizacionesgrupos() As ObjectSet(Of autorizacionesgrupos)
        Get
            If _autorizacionesgrupos Is Nothing Then _autorizacionesgrupos = Me.CreateObjectSet(Of autorizacionesgrupos)("autorizacionesgrupos")
            Return _autorizacionesgrupos
        End Get
    End Property

    ''' <summary>
    ''' An entity taken from this set belongs to the context that loaded it. Passing it to a
    ''' different context's set for saving requires detaching it from the first context beforehand.
    ''' </summary>
    Public ReadOnly Property autorizacionesusuarios() As ObjectSet(Of autorizacionesusuarios)
        Get
            If _autorizacionesusuarios Is Nothing Then _autorizacionesusuarios = Me.CreateObjectSet(Of autorizacionesusuarios)("autorizacionesusuarios")
            Return _autorizacionesusuarios
        End Get
    End Property

    ''' <summary>
    ''' Count or Any over ctx.avisos runs as a database query when executed. Entities added with
    ''' AddObject but not yet saved are not included in that result.
    ''' </summary>
    Public ReadOnly Property avisos() As ObjectSet(Of avisos)
        Get
            If _avisos Is Nothing Then _avisos = Me.CreateObjectSet(Of avisos)("avisos")
            Return _avisos
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as avisos, with its own field and set name. The two sets are unrelated objects
    ''' even though their names share a prefix.
    ''' </summary>
    Public ReadOnly Property avisoscolegiados() As ObjectSet(Of avisoscolegiados)
        Get
            If _avisoscolegiados Is Nothing Then _avisoscolegiados = Me.CreateObjectSet(Of avisoscolegiados)("avisoscolegiados")
            Return _avisoscolegiados
        End Get
    End Property

    ''' <summary>
    ''' Like each property above, it is ReadOnly and its field is Private. Callers cannot replace
    ''' the set, and they get a fresh one only by creating a new context.
    ''' </summary>
    Public ReadOnly Property avisossociedades() As ObjectSet(Of avisossociedades)
        Get
            If _avisossociedades Is Nothing Then _avisossociedades = Me.CreateObjectSet(Of avisossociedades)("avisossociedades")
            Return _avisossociedades
        End Get
    End Property

#End Region

#End Region

End Class
