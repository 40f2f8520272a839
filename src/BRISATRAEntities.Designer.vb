Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

    #Region "ObjectSet Properties"

    Public ReadOnly Property logsaplicaciones() As ObjectSet(Of logsaplicaciones)
        Get
            If _logsaplicaciones Is Nothing Then
                _logsaplicaciones = CreateObjectSet(Of logsaplicaciones)("logsaplicaciones")
            End If
            Return _logsaplicaciones
        End Get
    End Property

    Public ReadOnly Property menus() As ObjectSet(Of menus)
        Get
            If _menus Is Nothing Then
                _menus = CreateObjectSet(Of menus)("menus")
            End If
            Return _menus
        End Get
    End Property

    Public ReadOnly Property minutas() As ObjectSet(Of minutas)
        Get
            If _minutas Is Nothing Then
                _minutas = CreateObjectSet(Of minutas)("minutas")
            End If
            Return _minutas
        End Get
    End Property

    Public ReadOnly Property movimientosbancarios() As ObjectSet(Of movimientosbancarios)
        Get
            If _movimientosbancarios Is Nothing Then
                _movimientosbancarios = CreateObjectSet(Of movimientosbancarios)("movimientosbancarios")
            End If
            Return _movimientosbancarios
        End Get
    End Property

    Public ReadOnly Property movimientoscaja() As ObjectSet(Of movimientoscaja)
        Get
            If _movimientoscaja Is Nothing Then
                _movimientoscaja = CreateObjectSet(Of movimientoscaja)("movimientoscaja")
            End If
            Return _movimientoscaja
        End Get
    End Property

    Public ReadOnly Property Municipios() As ObjectSet(Of Municipios)
        Get
            If _Municipios Is Nothing Then
                _Municipios = CreateObjectSet(Of Municipios)("Municipios")
            End If
            Return _Municipios
        End Get
    End Property

    Public ReadOnly Property newsletter() As ObjectSet(Of newsletter)
        Get
            If _newsletter Is Nothing Then
                _newsletter = CreateObjectSet(Of newsletter)("newsletter")
            End If
            Return _newsletter
        End Get
    End Property

    Public ReadOnly Property NewsletterPublicacionesWeb() As ObjectSet(Of NewsletterPublicacionesWeb)
        Get
            If _NewsletterPublicacionesWeb Is Nothing Then
                _NewsletterPublicacionesWeb = CreateObjectSet(Of NewsletterPublicacionesWeb)("NewsletterPublicacionesWeb")
            End If
            Return _NewsletterPublicacionesWeb
        End Get
    End Property

    Public ReadOnly Property notasvisado() As ObjectSet(Of notasvisado)
        Get
            If _notasvisado Is Nothing Then
                _notasvisado = CreateObjectSet(Of notasvisado)("notasvisado")
            End If
            Return _notasvisado
        End Get
    End Property

    Public ReadOnly Property notificaciones() As ObjectSet(Of notificaciones)
        Get
            If _notificaciones Is Nothing Then
                _notificaciones = CreateObjectSet(Of notificaciones)("notificaciones")
            End If
            Return _notificaciones
        End Get
    End Property

    Public ReadOnly Property notificacionesaplicaciones() As ObjectSet(Of notificacionesaplicaciones)
        Get
            If _notificacionesaplicaciones Is Nothing Then
                _notificacionesaplicaciones = CreateObjectSet(Of notificacionesaplicaciones)("notificacionesaplicaciones")
            End If
            Return _notificacionesaplicaciones
        End Get
    End Property

    Public ReadOnly Property otrosprofesionalesasociados() As ObjectSet(Of otrosprofesionalesasociados)
        Get
            If _otrosprofesionalesasociados Is Nothing Then
                _otrosprofesionalesasociados = CreateObjectSet(Of otrosprofesionalesasociados)("otrosprofesionalesasociados")
            End If
            Return _otrosprofesionalesasociados
        End Get
    End Property

    Public ReadOnly Property Pagos() As ObjectSet(Of Pagos)
        Get
            If _Pagos Is Nothing Then
                _Pagos = CreateObjectSet(Of Pagos)("Pagos")
            End If
            Return _Pagos
        End Get
    End Property

    Public ReadOnly Property pagosanticipados() As ObjectSet(Of pagosanticipados)
        Get
            If _pagosanticipados Is Nothing Then
                _pagosanticipados = CreateObjectSet(Of pagosanticipados)("pagosanticipados")
            End If
            Return _pagosanticipados
        End Get
    End Property

    Public ReadOnly Property pagostelematicos() As ObjectSet(Of pagostelematicos)
        Get
            If _pagostelematicos Is Nothing Then
                _pagostelematicos = CreateObjectSet(Of pagostelematicos)("pagostelematicos")
            End If
            Return _pagostelematicos
        End Get
    End Property

    Public ReadOnly Property participanteselecciones() As ObjectSet(Of participanteselecciones)
        Get
            If _participanteselecciones Is Nothing Then
                _participanteselecciones = CreateObjectSet(Of participanteselecciones)("participanteselecciones")
            End If
            Return _participanteselecciones
        End Get
    End Property

    Public ReadOnly Property partidosjudiciales() As ObjectSet(Of partidosjudiciales)
        Get
            If _partidosjudiciales Is Nothing Then
                _partidosjudiciales = CreateObjectSet(Of partidosjudiciales)("partidosjudiciales")
            End If
            Return _partidosjudiciales
        End Get
    End Property

    Public ReadOnly Property permisos() As ObjectSet(Of permisos)
        Get
            If _permisos Is Nothing Then
                _permisos = CreateObjectSet(Of permisos)("permisos")
            End If
            Return _permisos
        End Get
    End Property

    Public ReadOnly Property Personas() As ObjectSet(Of Personas)
        Get
            If _Personas Is Nothing Then
                _Personas = CreateObjectSet(Of Personas)("Personas")
            End If
            Return _Personas
        End Get
    End Property

    Public ReadOnly Property PersonasDepartamento() As ObjectSet(Of PersonasDepartamento)
        Get
            If _PersonasDepartamento Is Nothing Then
                _PersonasDepartamento = CreateObjectSet(Of PersonasDepartamento)("PersonasDepartamento")
            End If
            Return _PersonasDepartamento
        End Get
    End Property

    Public ReadOnly Property peticionesverifactu() As ObjectSet(Of peticionesverifactu)
        Get
            If _peticionesverifactu Is Nothing Then
                _peticionesverifactu = CreateObjectSet(Of peticionesverifactu)("peticionesverifactu")
            End If
            Return _peticionesverifactu
        End Get
    End Property

    Public ReadOnly Property Picadas() As ObjectSet(Of Picadas)
        Get
            If _Picadas Is Nothing Then
                _Picadas = CreateObjectSet(Of Picadas)("Picadas")
            End If
            Return _Picadas
        End Get
    End Property

    Public ReadOnly Property plantillas() As ObjectSet(Of plantillas)
        Get
            If _plantillas Is Nothing Then
                _plantillas = CreateObjectSet(Of plantillas)("plantillas")
            End If
            Return _plantillas
        End Get
    End Property

    Public ReadOnly Property plantillastiposactuacionestramites() As ObjectSet(Of plantillastiposactuacionestramites)
        Get
            If _plantillastiposactuacionestramites Is Nothing Then
                _plantillastiposactuacionestramites = CreateObjectSet(Of plantillastiposactuacionestramites)("plantillastiposactuacionestramites")
            End If
            Return _plantillastiposactuacionestramites
        End Get
    End Property

    Public ReadOnly Property preciosreferencia() As ObjectSet(Of preciosreferencia)
        Get
            If _preciosreferencia Is Nothing Then
                _preciosreferencia = CreateObjectSet(Of preciosreferencia)("preciosreferencia")
            End If
            Return _preciosreferencia
        End Get
    End Property

    Public ReadOnly Property procesos() As ObjectSet(Of procesos)
        Get
            If _procesos Is Nothing Then
                _procesos = CreateObjectSet(Of procesos)("procesos")
            End If
            Return _procesos
        End Get
    End Property

    Public ReadOnly Property Propiedades() As ObjectSet(Of Propiedades)
        Get
            If _Propiedades Is Nothing Then
                _Propiedades = CreateObjectSet(Of Propiedades)("Propiedades")
            End If
            Return _Propiedades
        End Get
    End Property

    Public ReadOnly Property proveedores() As ObjectSet(Of proveedores)
        Get
            If _proveedores Is Nothing Then
                _proveedores = CreateObjectSet(Of proveedores)("proveedores")
            End If
            Return _proveedores
        End Get
    End Property

    Public ReadOnly Property Provincias() As ObjectSet(Of Provincias)
        Get
            If _Provincias Is Nothing Then
                _Provincias = CreateObjectSet(Of Provincias)("Provincias")
            End If
            Return _Provincias
        End Get
    End Property

    Public ReadOnly Property publicaciones() As ObjectSet(Of publicaciones)
        Get
            If _publicaciones Is Nothing Then
                _publicaciones = CreateObjectSet(Of publicaciones)("publicaciones")
            End If
            Return _publicaciones
        End Get
    End Property

    Public ReadOnly Property PublicacionesWeb() As ObjectSet(Of PublicacionesWeb)
        Get
            If _PublicacionesWeb Is Nothing Then
                _PublicacionesWeb = CreateObjectSet(Of PublicacionesWeb)("PublicacionesWeb")
            End If
            Return _PublicacionesWeb
        End Get
    End Property

    Public ReadOnly Property registroencadenado() As ObjectSet(Of registroencadenado)
        Get
            If _registroencadenado Is Nothing Then
                _registroencadenado = CreateObjectSet(Of registroencadenado)("registroencadenado")
            End If
            Return _registroencadenado
        End Get
    End Property

    Public ReadOnly Property RegistroEntrada() As ObjectSet(Of RegistroEntrada)
        Get
            If _RegistroEntrada Is Nothing Then
                _RegistroEntrada = CreateObjectSet(Of RegistroEntrada)("RegistroEntrada")
            End If
            Return _RegistroEntrada
        End Get
    End Property

    Public ReadOnly Property RegistroSalida() As ObjectSet(Of RegistroSalida)
        Get
            If _RegistroSalida Is Nothing Then
                _RegistroSalida = CreateObjectSet(Of RegistroSalida)("RegistroSalida")
            End If
            Return _RegistroSalida
        End Get
    End Property

    Public ReadOnly Property registrosestadisticoscolegiados() As ObjectSet(Of registrosestadisticoscolegiados)
        Get
            If _registrosestadisticoscolegiados Is Nothing Then
                _registrosestadisticoscolegiados = CreateObjectSet(Of registrosestadisticoscolegiados)("registrosestadisticoscolegiados")
            End If
            Return _registrosestadisticoscolegiados
        End Get
    End Property

    Public ReadOnly Property registrossalidarelacionados() As ObjectSet(Of registrossalidarelacionados)
        Get
            If _registrossalidarelacionados Is Nothing Then
                _registrossalidarelacionados = CreateObjectSet(Of registrossalidarelacionados)("registrossalidarelacionados")
            End If
            Return _registrossalidarelacionados
        End Get
    End Property

    Public ReadOnly Property registrosverifactu() As ObjectSet(Of registrosverifactu)
        Get
            If _registrosverifactu Is Nothing Then
                _registrosverifactu = CreateObjectSet(Of registrosverifactu)("registrosverifactu")
            End If
            Return _registrosverifactu
        End Get
    End Property

    Public ReadOnly Property relacionesentredocumentos() As ObjectSet(Of relacionesentredocumentos)
        Get
            If _relacionesentredocumentos Is Nothing Then
                _relacionesentredocumentos = CreateObjectSet(Of relacionesentredocumentos)("relacionesentredocumentos")
            End If
            Return _relacionesentredocumentos
        End Get
    End Property

    Public ReadOnly Property Relojes() As ObjectSet(Of Relojes)
        Get
            If _Relojes Is Nothing Then
                _Relojes = CreateObjectSet(Of Relojes)("Relojes")
            End If
            Return _Relojes
        End Get
    End Property

    Public ReadOnly Property seriesfacturas() As ObjectSet(Of seriesfacturas)
        Get
            If _seriesfacturas Is Nothing Then
                _seriesfacturas = CreateObjectSet(Of seriesfacturas)("seriesfacturas")
            End If
            Return _seriesfacturas
        End Get
    End Property

    Public ReadOnly Property servicioscoas() As ObjectSet(Of servicioscoas)
        Get
            If _servicioscoas Is Nothing Then
                _servicioscoas = CreateObjectSet(Of servicioscoas)("servicioscoas")
            End If
            Return _servicioscoas
        End Get
    End Property

    Public ReadOnly Property SesionControlHorario() As ObjectSet(Of SesionControlHorario)
        Get
            If _SesionControlHorario Is Nothing Then
                _SesionControlHorario = CreateObjectSet(Of SesionControlHorario)("SesionControlHorario")
            End If
            Return _SesionControlHorario
        End Get
    End Property

    Public ReadOnly Property Sesiones() As ObjectSet(Of Sesiones)
        Get
            If _Sesiones Is Nothing Then
                _Sesiones = CreateObjectSet(Of Sesiones)("Sesiones")
            End If
            Return _Sesiones
        End Get
    End Property

    Public ReadOnly Property situacionestramites() As ObjectSet(Of situacionestramites)
        Get
            If _situacionestramites Is Nothing Then
                _situacionestramites = CreateObjectSet(Of situacionestramites)("situacionestramites")
            End If
            Return _situacionestramites
        End Get
    End Property

    Public ReadOnly Property Sociedades() As ObjectSet(Of Sociedades)
        Get
            If _Sociedades Is Nothing Then
                _Sociedades = CreateObjectSet(Of Sociedades)("Sociedades")
            End If
            Return _Sociedades
        End Get
    End Property

    Public ReadOnly Property solicitudesvotosporcorreo() As ObjectSet(Of solicitudesvotosporcorreo)
        Get
            If _solicitudesvotosporcorreo Is Nothing Then
                _solicitudesvotosporcorreo = CreateObjectSet(Of solicitudesvotosporcorreo)("solicitudesvotosporcorreo")
            End If
            Return _solicitudesvotosporcorreo
        End Get
    End Property

    Public ReadOnly Property subgrupocostesvisado() As ObjectSet(Of subgrupocostesvisado)
        Get
            If _subgrupocostesvisado Is Nothing Then
                _subgrupocostesvisado = CreateObjectSet(Of subgrupocostesvisado)("subgrupocostesvisado")
            End If
            Return _subgrupocostesvisado
        End Get
    End Property

    Public ReadOnly Property suscripciones() As ObjectSet(Of suscripciones)
        Get
            If _suscripciones Is Nothing Then
                _suscripciones = CreateObjectSet(Of suscripciones)("suscripciones")
            End If
            Return _suscripciones
        End Get
    End Property

    Public ReadOnly Property tablas() As ObjectSet(Of tablas)
        Get
            If _tablas Is Nothing Then
                _tablas = CreateObjectSet(Of tablas)("tablas")
            End If
            Return _tablas
        End Get
    End Property

    Public ReadOnly Property talones() As ObjectSet(Of talones)
        Get
            If _talones Is Nothing Then
                _talones = CreateObjectSet(Of talones)("talones")
            End If
            Return _talones
        End Get
    End Property

    Public ReadOnly Property Tarjetas() As ObjectSet(Of Tarjetas)
        Get
            If _Tarjetas Is Nothing Then
                _Tarjetas = CreateObjectSet(Of Tarjetas)("Tarjetas")
            End If
            Return _Tarjetas
        End Get
    End Property

    Public ReadOnly Property tiposactuacionestramites() As ObjectSet(Of tiposactuacionestramites)
        Get
            If _tiposactuacionestramites Is Nothing Then
                _tiposactuacionestramites = CreateObjectSet(Of tiposactuacionestramites)("tiposactuacionestramites")
            End If
            Return _tiposactuacionestramites
        End Get
    End Property

    Public ReadOnly Property tiposactuacionestramitessiguientes() As ObjectSet(Of tiposactuacionestramitessiguientes)
        Get
            If _tiposactuacionestramitessiguientes Is Nothing Then
                _tiposactuacionestramitessiguientes = CreateObjectSet(Of tiposactuacionestramitessiguientes)("tiposactuacionestramitessiguientes")
            End If
            Return _tiposactuacionestramitessiguientes
        End Get
    End Property

    Public ReadOnly Property TiposCategoriasPublicacionesWeb() As ObjectSet(Of TiposCategoriasPublicacionesWeb)
        Get
            If _TiposCategoriasPublicacionesWeb Is Nothing Then
                _TiposCategoriasPublicacionesWeb = CreateObjectSet(Of TiposCategoriasPublicacionesWeb)("TiposCategoriasPublicacionesWeb")
            End If
            Return _TiposCategoriasPublicacionesWeb
        End Get
    End Property

    Public ReadOnly Property TiposDocL() As ObjectSet(Of TiposDocL)
        Get
            If _TiposDocL Is Nothing Then
                _TiposDocL = CreateObjectSet(Of TiposDocL)("TiposDocL")
            End If
            Return _TiposDocL
        End Get
    End Property

    Public ReadOnly Property TiposDocumentos() As ObjectSet(Of TiposDocumentos)
        Get
            If _TiposDocumentos Is Nothing Then
                _TiposDocumentos = CreateObjectSet(Of TiposDocumentos)("TiposDocumentos")
            End If
            Return _TiposDocumentos
        End Get
    End Property

    Public ReadOnly Property tiposdocumentosSOLDEREL() As ObjectSet(Of tiposdocumentosSOLDEREL)
        Get
            If _tiposdocumentosSOLDEREL Is Nothing Then
                _tiposdocumentosSOLDEREL = CreateObjectSet(Of tiposdocumentosSOLDEREL)("tiposdocumentosSOLDEREL")
            End If
            Return _tiposdocumentosSOLDEREL
        End Get
    End Property

    Public ReadOnly Property tiposnotasvisado() As ObjectSet(Of tiposnotasvisado)
        Get
            If _tiposnotasvisado Is Nothing Then
                _tiposnotasvisado = CreateObjectSet(Of tiposnotasvisado)("tiposnotasvisado")
            End If
            Return _tiposnotasvisado
        End Get
    End Property

    Public ReadOnly Property TiposRegistroEntrada() As ObjectSet(Of TiposRegistroEntrada)
        Get
            If _TiposRegistroEntrada Is Nothing Then
                _TiposRegistroEntrada = CreateObjectSet(Of TiposRegistroEntrada)("TiposRegistroEntrada")
            End If
            Return _TiposRegistroEntrada
        End Get
    End Property

    Public ReadOnly Property TiposRegistroSalida() As ObjectSet(Of TiposRegistroSalida)
        Get
            If _TiposRegistroSalida Is Nothing Then
                _TiposRegistroSalida = CreateObjectSet(Of TiposRegistroSalida)("TiposRegistroSalida")
            End If
            Return _TiposRegistroSalida
        End Get
    End Property

    Public ReadOnly Property Trabajos() As ObjectSet(Of Trabajos)
        Get
            If _Trabajos Is Nothing Then
                _Trabajos = CreateObjectSet(Of Trabajos)("Trabajos")
            End If
            Return _Trabajos
        End Get
    End Property

    Public ReadOnly Property tramitacioneslicencias() As ObjectSet(Of tramitacioneslicencias)
        Get
            If _tramitacioneslicencias Is Nothing Then
                _tramitacioneslicencias = CreateObjectSet(Of tramitacioneslicencias)("tramitacioneslicencias")
            End If
            Return _tramitacioneslicencias
        End Get
    End Property

    Public ReadOnly Property tramites() As ObjectSet(Of tramites)
        Get
            If _tramites Is Nothing Then
                _tramites = CreateObjectSet(Of tramites)("tramites")
            End If
            Return _tramites
        End Get
    End Property

    Public ReadOnly Property usosdesglosedocumentos() As ObjectSet(Of usosdesglosedocumentos)
        Get
            If _usosdesglosedocumentos Is Nothing Then
                _usosdesglosedocumentos = CreateObjectSet(Of usosdesglosedocumentos)("usosdesglosedocumentos")
            End If
            Return _usosdesglosedocumentos
        End Get
    End Property

    Public ReadOnly Property usuarios() As ObjectSet(Of usuarios)
        Get
            If _usuarios Is Nothing Then
                _usuarios = CreateObjectSet(Of usuarios)("usuarios")
            End If
            Return _usuarios
        End Get
    End Property

    Public ReadOnly Property usuariossaetas() As ObjectSet(Of usuariossaetas)
        Get
            If _usuariossaetas Is Nothing Then
                _usuariossaetas = CreateObjectSet(Of usuariossaetas)("usuariossaetas")
            End If
            Return _usuariossaetas
        End Get
    End Property

    Public ReadOnly Property ValidadoresRegistroSalida() As ObjectSet(Of ValidadoresRegistroSalida)
        Get
            If _ValidadoresRegistroSalida Is Nothing Then
                _ValidadoresRegistroSalida = CreateObjectSet(Of ValidadoresRegistroSalida)("ValidadoresRegistroSalida")
            End If
            Return _ValidadoresRegistroSalida
        End Get
    End Property

    Public ReadOnly Property ValidadoresTiposRegistroSalida() As ObjectSet(Of ValidadoresTiposRegistroSalida)
        Get
            If _ValidadoresTiposRegistroSalida Is Nothing Then
                _ValidadoresTiposRegistroSalida = CreateObjectSet(Of ValidadoresTiposRegistroSalida)("ValidadoresTiposRegistroSalida")
            End If
            Return _ValidadoresTiposRegistroSalida
        End Get
    End Property

    Public ReadOnly Property valorestablas() As ObjectSet(Of valorestablas)
        Get
            If _valorestablas Is Nothing Then
                _valorestablas = CreateObjectSet(Of valorestablas)("valorestablas")
            End If
            Return _valorestablas
        End Get
    End Property

    Public ReadOnly Property Emplazamientos() As ObjectSet(Of Emplazamientos)
        Get
            If _Emplazamientos Is Nothing Then
                _Emplazamientos = CreateObjectSet(Of Emplazamientos)("Emplazamientos")
            End If
            Return _Emplazamientos
        End Get
    End Property

    Public ReadOnly Property estadisticas() As ObjectSet(Of estadisticas)
        Get
            If _estadisticas Is Nothing Then
                _estadisticas = CreateObjectSet(Of estadisticas)("estadisticas")
            End If
            Return _estadisticas
        End Get
    End Property

    Public ReadOnly Property Servidores() As ObjectSet(Of Servidores)
        Get
            If _Servidores Is Nothing Then
                _Servidores = CreateObjectSet(Of Servidores)("Servidores")
            End If
            Return _Servidores
        End Get
    End Property

    Public ReadOnly Property ColegiadosSERVU() As ObjectSet(Of ColegiadosSERVU)
        Get
            If _ColegiadosSERVU Is Nothing Then
                _ColegiadosSERVU = CreateObjectSet(Of ColegiadosSERVU)("ColegiadosSERVU")
            End If
            Return _ColegiadosSERVU
        End Get
    End Property

    Public ReadOnly Property prueba() As ObjectSet(Of prueba)
        Get
            If _prueba Is Nothing Then
                _prueba = CreateObjectSet(Of prueba)("prueba")
            End If
            Return _prueba
        End Get
    End Property

    Public ReadOnly Property prueba1() As ObjectSet(Of prueba1)
        Get
            If _prueba1 Is Nothing Then
                _prueba1 = CreateObjectSet(Of prueba1)("prueba1")
            End If
            Return _prueba1
        End Get
    End Property

    Public ReadOnly Property pruebacol() As ObjectSet(Of pruebacol)
        Get
            If _pruebacol Is Nothing Then
                _pruebacol = CreateObjectSet(Of pruebacol)("pruebacol")
            End If
            Return _pruebacol
        End Get
    End Property

    Public ReadOnly Property pureba3() As ObjectSet(Of pureba3)
        Get
            If _pureba3 Is Nothing Then
                _pureba3 = CreateObjectSet(Of pureba3)("pureba3")
            End If
            Return _pureba3
        End Get
    End Property

    Public ReadOnly Property tSEVCEU() As ObjectSet(Of tSEVCEU)
        Get
            If _tSEVCEU Is Nothing Then
                _tSEVCEU = CreateObjectSet(Of tSEVCEU)("tSEVCEU")
            End If
            Return _tSEVCEU
        End Get
    End Property

    Public ReadOnly Property v_act_pendientes() As ObjectSet(Of v_act_pendientes)
        Get
            If _v_act_pendientes Is Nothing Then
                _v_act_pendientes = CreateObjectSet(Of v_act_pendientes)("v_act_pendientes")
            End If
            Return _v_act_pendientes
        End Get
    End Property

    Public ReadOnly Property v_Arquitectos_Trabajos() As ObjectSet(Of v_Arquitectos_Trabajos)
        Get
            If _v_Arquitectos_Trabajos Is Nothing Then
                _v_Arquitectos_Trabajos = CreateObjectSet(Of v_Arquitectos_Trabajos)("v_Arquitectos_Trabajos")
            End If
            Return _v_Arquitectos_Trabajos
        End Get
    End Property

    Public ReadOnly Property V_Colegiados_DP() As ObjectSet(Of V_Colegiados_DP)
        Get
            If _V_Colegiados_DP Is Nothing Then
                _V_Colegiados_DP = CreateObjectSet(Of V_Colegiados_DP)("V_Colegiados_DP")
            End If
            Return _V_Colegiados_DP
        End Get
    End Property

    Public ReadOnly Property v_CorreosReducidos() As ObjectSet(Of v_CorreosReducidos)
        Get
            If _v_CorreosReducidos Is Nothing Then
                _v_CorreosReducidos = CreateObjectSet(Of v_CorreosReducidos)("v_CorreosReducidos")
            End If
            Return _v_CorreosReducidos
        End Get
    End Property

    Public ReadOnly Property v_documentos_colegiados() As ObjectSet(Of v_documentos_colegiados)
        Get
            If _v_documentos_colegiados Is Nothing Then
                _v_documentos_colegiados = CreateObjectSet(Of v_documentos_colegiados)("v_documentos_colegiados")
            End If
            Return _v_documentos_colegiados
        End Get
    End Property

    Public ReadOnly Property v_documentos_completos() As ObjectSet(Of v_documentos_completos)
        Get
            If _v_documentos_completos Is Nothing Then
                _v_documentos_completos = CreateObjectSet(Of v_documentos_completos)("v_documentos_completos")
            End If
            Return _v_documentos_completos
        End Get
    End Property

    Public ReadOnly Property v_documentos_completosn() As ObjectSet(Of v_documentos_completosn)
        Get
            If _v_documentos_completosn Is Nothing Then
                _v_documentos_completosn = CreateObjectSet(Of v_documentos_completosn)("v_documentos_completosn")
            End If
            Return _v_documentos_completosn
        End Get
    End Property

    Public ReadOnly Property v_documentos_promotores() As ObjectSet(Of v_documentos_promotores)
        Get
            If _v_documentos_promotores Is Nothing Then
                _v_documentos_promotores = CreateObjectSet(Of v_documentos_promotores)("v_documentos_promotores")
            End If
            Return _v_documentos_promotores
        End Get
    End Property

    Public ReadOnly Property v_DocumentosAgrupadosPromotores() As ObjectSet(Of v_DocumentosAgrupadosPromotores)
        Get
            If _v_DocumentosAgrupadosPromotores Is Nothing Then
                _v_DocumentosAgrupadosPromotores = CreateObjectSet(Of v_DocumentosAgrupadosPromotores)("v_DocumentosAgrupadosPromotores")
            End If
            Return _v_DocumentosAgrupadosPromotores
        End Get
    End Property

    Public ReadOnly Property v_DocumentosPromotores() As ObjectSet(Of v_DocumentosPromotores)
        Get
            If _v_DocumentosPromotores Is Nothing Then
                _v_DocumentosPromotores = CreateObjectSet(Of v_DocumentosPromotores)("v_DocumentosPromotores")
            End If
            Return _v_DocumentosPromotores
        End Get
    End Property

    Public ReadOnly Property v_FacturasColegiadoEmitidas() As ObjectSet(Of v_FacturasColegiadoEmitidas)
        Get
            If _v_FacturasColegiadoEmitidas Is Nothing Then
                _v_FacturasColegiadoEmitidas = CreateObjectSet(Of v_FacturasColegiadoEmitidas)("v_FacturasColegiadoEmitidas")
            End If
            Return _v_FacturasColegiadoEmitidas
        End Get
    End Property

    Public ReadOnly Property v_ficherosreducidos() As ObjectSet(Of v_ficherosreducidos)
        Get
            If _v_ficherosreducidos Is Nothing Then
                _v_ficherosreducidos = CreateObjectSet(Of v_ficherosreducidos)("v_ficherosreducidos")
            End If
            Return _v_ficherosreducidos
        End Get
    End Property

    Public ReadOnly Property v_hp_asociados() As ObjectSet(Of v_hp_asociados)
        Get
            If _v_hp_asociados Is Nothing Then
                _v_hp_asociados = CreateObjectSet(Of v_hp_asociados)("v_hp_asociados")
            End If
            Return _v_hp_asociados
        End Get
    End Property

    Public ReadOnly Property v_hp_avisoscolegiados() As ObjectSet(Of v_hp_avisoscolegiados)
        Get
            If _v_hp_avisoscolegiados Is Nothing Then
                _v_hp_avisoscolegiados = CreateObjectSet(Of v_hp_avisoscolegiados)("v_hp_avisoscolegiados")
            End If
            Return _v_hp_avisoscolegiados
        End Get
    End Property

    Public ReadOnly Property v_hp_avisossociedades() As ObjectSet(Of v_hp_avisossociedades)
        Get
            If _v_hp_avisossociedades Is Nothing Then
                _v_hp_avisossociedades = CreateObjectSet(Of v_hp_avisossociedades)("v_hp_avisossociedades")
            End If
            Return _v_hp_avisossociedades
        End Get
    End Property

    Public ReadOnly Property v_hp_colegiados() As ObjectSet(Of v_hp_colegiados)
        Get
            If _v_hp_colegiados Is Nothing Then
                _v_hp_colegiados = CreateObjectSet(Of v_hp_colegiados)("v_hp_colegiados")
            End If
            Return _v_hp_colegiados
        End Get
    End Property

    Public ReadOnly Property v_hp_detallesfacturasemitidas() As ObjectSet(Of v_hp_detallesfacturasemitidas)
        Get
            If _v_hp_detallesfacturasemitidas Is Nothing Then
                _v_hp_detallesfacturasemitidas = CreateObjectSet(Of v_hp_detallesfacturasemitidas)("v_hp_detallesfacturasemitidas")
            End If
            Return _v_hp_detallesfacturasemitidas
        End Get
    End Property

    Public ReadOnly Property v_hp_detallesmovimientoscaja() As ObjectSet(Of v_hp_detallesmovimientoscaja)
        Get
            If _v_hp_detallesmovimientoscaja Is Nothing Then
                _v_hp_detallesmovimientoscaja = CreateObjectSet(Of v_hp_detallesmovimientoscaja)("v_hp_detallesmovimientoscaja")
            End If
            Return _v_hp_detallesmovimientoscaja
        End Get
    End Property

    Public ReadOnly Property v_hp_expedientescolegiados() As ObjectSet(Of v_hp_expedientescolegiados)
        Get
            If _v_hp_expedientescolegiados Is Nothing Then
                _v_hp_expedientescolegiados = CreateObjectSet(Of v_hp_expedientescolegiados)("v_hp_expedientescolegiados")
            End If
            Return _v_hp_expedientescolegiados
        End Get
    End Property

    Public ReadOnly Property v_hp_facturasemitidas() As ObjectSet(Of v_hp_facturasemitidas)
        Get
            If _v_hp_facturasemitidas Is Nothing Then
                _v_hp_facturasemitidas = CreateObjectSet(Of v_hp_facturasemitidas)("v_hp_facturasemitidas")
            End If
            Return _v_hp_facturasemitidas
        End Get
    End Property

    Public ReadOnly Property v_hp_movcaja() As ObjectSet(Of v_hp_movcaja)
        Get
            If _v_hp_movcaja Is Nothing Then
                _v_hp_movcaja = CreateObjectSet(Of v_hp_movcaja)("v_hp_movcaja")
            End If
            Return _v_hp_movcaja
        End Get
    End Property

    Public ReadOnly Property v_hp_otrainfcol1() As ObjectSet(Of v_hp_otrainfcol1)
        Get
            If _v_hp_otrainfcol1 Is Nothing Then
                _v_hp_otrainfcol1 = CreateObjectSet(Of v_hp_otrainfcol1)("v_hp_otrainfcol1")
            End If
            Return _v_hp_otrainfcol1
        End Get
    End Property

    Public ReadOnly Property v_hp_otrainfcol2() As ObjectSet(Of v_hp_otrainfcol2)
        Get
            If _v_hp_otrainfcol2 Is Nothing Then
                _v_hp_otrainfcol2 = CreateObjectSet(Of v_hp_otrainfcol2)("v_hp_otrainfcol2")
            End If
            Return _v_hp_otrainfcol2
        End Get
    End Property

    Public ReadOnly Property v_hp_otrainfcol3() As ObjectSet(Of v_hp_otrainfcol3)
        Get
            If _v_hp_otrainfcol3 Is Nothing Then
                _v_hp_otrainfcol3 = CreateObjectSet(Of v_hp_otrainfcol3)("v_hp_otrainfcol3")
            End If
            Return _v_hp_otrainfcol3
        End Get
    End Property

    Public ReadOnly Property v_hp_otrainfcol4() As ObjectSet(Of v_hp_otrainfcol4)
        Get
            If _v_hp_otrainfcol4 Is Nothing Then
                _v_hp_otrainfcol4 = CreateObjectSet(Of v_hp_otrainfcol4)("v_hp_otrainfcol4")
            End If
            Return _v_hp_otrainfcol4
        End Get
    End Property

    Public ReadOnly Property v_hp_otrainfcol5() As ObjectSet(Of v_hp_otrainfcol5)
        Get
            If _v_hp_otrainfcol5 Is Nothing Then
                _v_hp_otrainfcol5 = CreateObjectSet(Of v_hp_otrainfcol5)("v_hp_otrainfcol5")
            End If
            Return _v_hp_otrainfcol5
        End Get
    End Property

    Public ReadOnly Property v_hp_sociedades() As ObjectSet(Of v_hp_sociedades)
        Get
            If _v_hp_sociedades Is Nothing Then
                _v_hp_sociedades = CreateObjectSet(Of v_hp_sociedades)("v_hp_sociedades")
            End If
            Return _v_hp_sociedades
        End Get
    End Property

    Public ReadOnly Property v_hp_sociedades_direccion() As ObjectSet(Of v_hp_sociedades_direccion)
        Get
            If _v_hp_sociedades_direccion Is Nothing Then
                _v_hp_sociedades_direccion = CreateObjectSet(Of v_hp_sociedades_direccion)("v_hp_sociedades_direccion")
            End If
            Return _v_hp_sociedades_direccion
        End Get
    End Property

    Public ReadOnly Property v_hp_sociedades_direccion1() As ObjectSet(Of v_hp_sociedades_direccion1)
        Get
            If _v_hp_sociedades_direccion1 Is Nothing Then
                _v_hp_sociedades_direccion1 = CreateObjectSet(Of v_hp_sociedades_direccion1)("v_hp_sociedades_direccion1")
            End If
            Return _v_hp_sociedades_direccion1
        End Get
    End Property

    Public ReadOnly Property v_hp_sociedades_direccion2() As ObjectSet(Of v_hp_sociedades_direccion2)
        Get
            If _v_hp_sociedades_direccion2 Is Nothing Then
                _v_hp_sociedades_direccion2 = CreateObjectSet(Of v_hp_sociedades_direccion2)("v_hp_sociedades_direccion2")
            End If
            Return _v_hp_sociedades_direccion2
        End Get
    End Property

    Public ReadOnly Property v_hp_sociedades_direccion3() As ObjectSet(Of v_hp_sociedades_direccion3)
        Get
            If _v_hp_sociedades_direccion3 Is Nothing Then
                _v_hp_sociedades_direccion3 = CreateObjectSet(Of v_hp_sociedades_direccion3)("v_hp_sociedades_direccion3")
            End If
            Return _v_hp_sociedades_direccion3
        End Get
    End Property

    Public ReadOnly Property v_hp_sociedades_direccion4() As ObjectSet(Of v_hp_sociedades_direccion4)
        Get
            If _v_hp_sociedades_direccion4 Is Nothing Then
                _v_hp_sociedades_direccion4 = CreateObjectSet(Of v_hp_sociedades_direccion4)("v_hp_sociedades_direccion4")
            End If
            Return _v_hp_sociedades_direccion4
        End Get
    End Property

    #End Region

End Class
