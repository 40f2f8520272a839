' Gives one Entity Framework ObjectContext typed entry points to its entity sets: the properties
' hand out ObjectSet instances for the v_ and vf_ sets, and the AddTo methods queue new entities
' into the context's change tracker under a named entity set. Nothing here touches the database
' directly. Queries on a returned set run only when enumerated, and added entities are written
' only when SaveChanges is called on this same context instance, because that instance's tracker
' holds them. Every path depends on its string literal matching an entity set name in the model
' the context was built from, which the compiler cannot check. Option Strict Off lets this file
' compile with late binding and implicit narrowing conversions.
Option Strict Off
Imports System.Data.Entity.Core.Objects

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Each property creates its ObjectSet on first read and returns that same instance afterwards.
    ''' All queries made through one context therefore share one set and one change tracker. The
    ''' cached set belongs to this context instance; a new BRISATRAEntities starts with every set
    ''' unassigned.
    ''' </summary>
    Public ReadOnly Property v_hp_sociedades_escriturapublica1() As ObjectSet(Of v_hp_sociedades_escriturapublica1)
        Get
            ' The backing field starts as Nothing in a new context, so only the first read takes
            ' this branch and later reads go straight to the Return.
            If _v_hp_sociedades_escriturapublica1 Is Nothing Then
                ' The string literal is the entity set name in the model's container, not the CLR
                ' type name; here both happen to be spelled the same. If the model has no set by
                ' that name, the failure appears when this line first runs, not at compile time.
                _v_hp_sociedades_escriturapublica1 = Me.CreateObjectSet(Of v_hp_sociedades_escriturapublica1)("v_hp_sociedades_escriturapublica1")
            End If
            Return _v_hp_sociedades_escriturapublica1
        End Get
    End Property

    ''' <summary>
    ''' This is a separate entity type and set from v_hp_sociedades_escriturapublica1 above, with
    ''' its own backing field, so reading one property never creates the other's set.
    ''' </summary>
    Public ReadOnly Property v_hp_sociedades_escriturapublica2() As ObjectSet(Of v_hp_sociedades_escriturapublica2)
        Get
            If _v_hp_sociedades_escriturapublica2 Is Nothing Then
                ' The trailing 2 is part of the set name and must stay in the literal; dropping it
                ' would point CreateObjectSet at the set used by the property above, whose element
                ' type does not match this generic argument.
                _v_hp_sociedades_escriturapublica2 = Me.CreateObjectSet(Of v_hp_sociedades_escriturapublica2)("v_hp_sociedades_escriturapublica2")
            End If
            Return _v_hp_sociedades_escriturapublica2
        End Get
    End Property

    ''' <summary>
    ''' TranscripcionDelObjetoSocial1 and TranscripcionDelObjetoSocial2 follow the same split as the
    ''' escriturapublica pair: two types and two cached sets, each created independently on its own
    ''' first read.
    ''' </summary>
    Public ReadOnly Property v_hp_sociedades_TranscripcionDelObjetoSocial1() As ObjectSet(Of v_hp_sociedades_TranscripcionDelObjetoSocial1)
        Get
            If _v_hp_sociedades_TranscripcionDelObjetoSocial1 Is Nothing Then
                ' The mixed-case spelling in the literal matches the type name character for
                ' character; keep both in step when renaming.
                _v_hp_sociedades_TranscripcionDelObjetoSocial1 = Me.CreateObjectSet(Of v_hp_sociedades_TranscripcionDelObjetoSocial1)("v_hp_sociedades_TranscripcionDelObjetoSocial1")
            End If
            Return _v_hp_sociedades_TranscripcionDelObjetoSocial1
        End Get
    End Property

    ''' <summary>
    ''' Queries that need rows from both the 1 and 2 variants have to read both properties and
    ''' combine the results in LINQ, because each ObjectSet is typed to only one element type.
    ''' </summary>
    Public ReadOnly Property v_hp_sociedades_TranscripcionDelObjetoSocial2() As ObjectSet(Of v_hp_sociedades_TranscripcionDelObjetoSocial2)
        Get
            If _v_hp_sociedades_TranscripcionDelObjetoSocial2 Is Nothing Then
                _v_hp_sociedades_TranscripcionDelObjetoSocial2 = Me.CreateObjectSet(Of v_hp_sociedades_TranscripcionDelObjetoSocial2)("v_hp_sociedades_TranscripcionDelObjetoSocial2")
            End If
            Return _v_hp_sociedades_TranscripcionDelObjetoSocial2
        End Get
    End Property

    ''' <summary>
    ''' Worked trace: the first read of v_hp_tiposdocumentoscoas finds the field Nothing, creates
    ''' the set and returns it; a second read on the same context skips creation and returns that
    ''' object, so comparing the two results with Is gives True.
    ''' </summary>
    Public ReadOnly Property v_hp_tiposdocumentoscoas() As ObjectSet(Of v_hp_tiposdocumentoscoas)
        Get
            If _v_hp_tiposdocumentoscoas Is Nothing Then
                _v_hp_tiposdocumentoscoas = Me.CreateObjectSet(Of v_hp_tiposdocumentoscoas)("v_hp_tiposdocumentoscoas")
            End If
            Return _v_hp_tiposdocumentoscoas
        End Get
    End Property

    ''' <summary>
    ''' v_propiedades is a different entity set from "Propiedades" used by AddToPropiedades further
    ''' down; entities added through that method do not go through this set.
    ''' </summary>
    Public ReadOnly Property v_propiedades() As ObjectSet(Of v_propiedades)
        Get
            If _v_propiedades Is Nothing Then
                ' The set name here is all lowercase with the v_ prefix, unlike the capitalised
                ' Propiedades set, so the two literals must not be swapped.
                _v_propiedades = Me.CreateObjectSet(Of v_propiedades)("v_propiedades")
            End If
            Return _v_propiedades
        End Get
    End Property

    ''' <summary>
    ''' Type name and set name both keep the capitalised words Sociedades, Colegiados and
    ''' OtrosAsociados; the literal must reproduce that exact form.
    ''' </summary>
    Public ReadOnly Property v_Sociedades_Colegiados_OtrosAsociados() As ObjectSet(Of v_Sociedades_Colegiados_OtrosAsociados)
        Get
            If _v_Sociedades_Colegiados_OtrosAsociados Is Nothing Then
                _v_Sociedades_Colegiados_OtrosAsociados = Me.CreateObjectSet(Of v_Sociedades_Colegiados_OtrosAsociados)("v_Sociedades_Colegiados_OtrosAsociados")
            End If
            Return _v_Sociedades_Colegiados_OtrosAsociados
        End Get
    End Property

    ''' <summary>
    ''' Reading this property costs no database round trip. ObjectSet is an IQueryable, so Where or
    ''' Select calls on it only build a query that runs when the result is enumerated.
    ''' </summary>
    Public ReadOnly Property v_sociedadesextendidas() As ObjectSet(Of v_sociedadesextendidas)
        Get
            If _v_sociedadesextendidas Is Nothing Then
                _v_sociedadesextendidas = Me.CreateObjectSet(Of v_sociedadesextendidas)("v_sociedadesextendidas")
            End If
            Return _v_sociedadesextendidas
        End Get
    End Property

    ''' <summary>
    ''' v_TrabajosPromotores and v_TrabajosPromotoresArquitectos, next, are distinct types; a query
    ''' over one never returns rows of the other.
    ''' </summary>
    Public ReadOnly Property v_TrabajosPromotores() As ObjectSet(Of v_TrabajosPromotores)
        Get
            If _v_TrabajosPromotores Is Nothing Then
                _v_TrabajosPromotores = Me.CreateObjectSet(Of v_TrabajosPromotores)("v_TrabajosPromotores")
            End If
            Return _v_TrabajosPromotores
        End Get
    End Property

    ''' <summary>
    ''' Like the other properties, the set is built on the first read only, so a context that never
    ''' reads this property never creates it.
    ''' </summary>
    Public ReadOnly Property v_TrabajosPromotoresArquitectos() As ObjectSet(Of v_TrabajosPromotoresArquitectos)
        Get
            If _v_TrabajosPromotoresArquitectos Is Nothing Then
                _v_TrabajosPromotoresArquitectos = Me.CreateObjectSet(Of v_TrabajosPromotoresArquitectos)("v_TrabajosPromotoresArquitectos")
            End If
            Return _v_TrabajosPromotoresArquitectos
        End Get
    End Property

    ''' <summary>
    ''' v_TrabDocArq and v_TrabDocArqPro, next, are separate cached sets; extending one with a Pro
    ''' suffix in the literal would bind the wrong type.
    ''' </summary>
    Public ReadOnly Property v_TrabDocArq() As ObjectSet(Of v_TrabDocArq)
        Get
            If _v_TrabDocArq Is Nothing Then
                _v_TrabDocArq = Me.CreateObjectSet(Of v_TrabDocArq)("v_TrabDocArq")
            End If
            Return _v_TrabDocArq
        End Get
    End Property

    ''' <summary>
    ''' The Pro variant has its own backing field, so creating this set leaves the v_TrabDocArq
    ''' field untouched and vice versa.
    ''' </summary>
    Public ReadOnly Property v_TrabDocArqPro() As ObjectSet(Of v_TrabDocArqPro)
        Get
            If _v_TrabDocArqPro Is Nothing Then
                _v_TrabDocArqPro = Me.CreateObjectSet(Of v_TrabDocArqPro)("v_TrabDocArqPro")
            End If
            Return _v_TrabDocArqPro
        End Get
    End Property

    ''' <summary>
    ''' Entities read through this set are tracked by this context, because the set was created by
    ''' it; once the context is disposed, those objects keep their values but no longer take part in
    ''' change tracking.
    ''' </summary>
    Public ReadOnly Property v_tramitacioneslicencias_cc() As ObjectSet(Of v_tramitacioneslicencias_cc)
        Get
            If _v_tramitacioneslicencias_cc Is Nothing Then
                _v_tramitacioneslicencias_cc = Me.CreateObjectSet(Of v_tramitacioneslicencias_cc)("v_tramitacioneslicencias_cc")
            End If
            Return _v_tramitacioneslicencias_cc
        End Get
    End Property

    ''' <summary>
    ''' This is the only vf_-prefixed set in this file. It is separate from the peticionesverifactu
    ''' set that AddTopeticionesverifactu writes to further down.
    ''' </summary>
    Public ReadOnly Property vf_peticionesverifactureducidas() As ObjectSet(Of vf_peticionesverifactureducidas)
        Get
            If _vf_peticionesverifactureducidas Is Nothing Then
                ' The generic argument fixes the element type at compile time, while the literal
                ' fixes the entity set at run time; both must name the same set for
                ' CreateObjectSet to return it.
                _vf_peticionesverifactureducidas = Me.CreateObjectSet(Of vf_peticionesverifactureducidas)("vf_peticionesverifactureducidas")
            End If
            Return _vf_peticionesverifactureducidas
        End Get
    End Property


    ''' <summary>
    ''' Each AddTo method forwards to ObjectContext.AddObject with a fixed entity set name. The
    ''' entity enters the Added state in this context's ObjectStateManager and gets a temporary
    ''' EntityKey until SaveChanges inserts it and replaces the key with the stored one.
    ''' </summary>
    Public Sub AddToaccesoswebcoas(accesoswebcoas As accesoswebcoas)
        Me.AddObject("accesoswebcoas", accesoswebcoas)
    End Sub

    ''' <summary>
    ''' AddObject also brings in related objects reachable through the entity's navigation
    ''' properties that the context does not yet track, so adding one parent can queue its new
    ''' children as well.
    ''' </summary>
    Public Sub AddToacciones(acciones As acciones)
        Me.AddObject("acciones", acciones)
    End Sub

    Public Sub AddToactualizacioneshp(actualizacioneshp As actualizacioneshp)
        Me.AddObject("actualizacioneshp", actualizacioneshp)
    End Sub

    Public Sub AddToadjuntoscorreos(adjuntoscorreos As adjuntoscorreos)
        Me.AddObject("adjuntoscorreos", adjuntoscorreos)
    End Sub

    ''' <summary>
    ''' The parameter shares its spelling with the type apart from case; the As clause still
    ''' resolves to the Agrupaciones type, and the literal keeps the capitalised set name.
    ''' </summary>
    Public Sub AddToAgrupaciones(agrupaciones As Agrupaciones)
        Me.AddObject("Agrupaciones", agrupaciones)
    End Sub

    Public Sub AddToaliasurls(aliasurls As aliasurls)
        Me.AddObject("aliasurls", aliasurls)
    End Sub

    ''' <summary>
    ''' apuntes and apuntesmodelo, next, are two different sets; each AddTo method targets exactly
    ''' one and never both.
    ''' </summary>
    Public Sub AddToapuntes(apuntes As apuntes)
        Me.AddObject("apuntes", apuntes)
    End Sub

    Public Sub AddToapuntesmodelo(apuntesmodelo As apuntesmodelo)
        Me.AddObject("apuntesmodelo", apuntesmodelo)
    End Sub

    Public Sub AddToarchivosadjuntos(archivosadjuntos As archivosadjuntos)
        Me.AddObject("archivosadjuntos", archivosadjuntos)
    End Sub

    ''' <summary>
    ''' The ci and re suffixes are part of the set names, so archivosadjuntos, archivosadjuntosci
    ''' and archivosadjuntosre each receive entities only through their own method.
    ''' </summary>
    Public Sub AddToarchivosadjuntosci(archivosadjuntosci As archivosadjuntosci)
        Me.AddObject("archivosadjuntosci", archivosadjuntosci)
    End Sub

    Public Sub AddToarchivosadjuntosre(archivosadjuntosre As archivosadjuntosre)
        Me.AddObject("archivosadjuntosre", archivosadjuntosre)
    End Sub

    Public Sub AddToArqInter(arqInter As ArqInter)
        Me.AddObject("ArqInter", arqInter)
    End Sub

    Public Sub AddToasambleas(asambleas As asambleas)
        Me.AddObject("asambleas", asambleas)
    End Sub

    ''' <summary>
    ''' Related entities such as asientos and their apuntes can be added in any order before
    ''' SaveChanges; Entity Framework orders the inserts from the model's relationships, not from
    ''' the order of these calls.
    ''' </summary>
    Public Sub AddToasientos(asientos As asientos)
        Me.AddObject("asientos", asientos)
    End Sub

    ''' <summary>
    ''' asientosmodelos is a separate set from asientos above; adding to one does not place the
    ''' entity in the other.
    ''' </summary>
    Public Sub AddToasientosmodelos(asientosmodelos As asientosmodelos)
        Me.AddObject("asientosmodelos", asientosmodelos)
    End Sub

    Public Sub AddToAsistencias(asistencias As Asistencias)
        Me.AddObject("Asistencias", asistencias)
    End Sub

    Public Sub AddToAsociados(asociados As Asociados)
        Me.AddObject("Asociados", asociados)
    End Sub

    Public Sub AddToautorizacionesexternas(autorizacionesexternas As autorizacionesexternas)
        Me.AddObject("autorizacionesexternas", autorizacionesexternas)
    End Sub

    ''' <summary>
    ''' autorizacionesgrupos, autorizacionesusuarios and autorizacionesexternas are three sets, each
    ''' with its own method and literal.
    ''' </summary>
    Public Sub AddToautorizacionesgrupos(autorizacionesgrupos As autorizacionesgrupos)
        Me.AddObject("autorizacionesgrupos", autorizacionesgrupos)
    End Sub

    Public Sub AddToautorizacionesusuarios(autorizacionesusuarios As autorizacionesusuarios)
        Me.AddObject("autorizacionesusuarios", autorizacionesusuarios)
    End Sub

    Public Sub AddToavisos(avisos As avisos)
        Me.AddObject("avisos", avisos)
    End Sub

    Public Sub AddToavisoscolegiados(avisoscolegiados As avisoscolegiados)
        Me.AddObject("avisoscolegiados", avisoscolegiados)
    End Sub

    ''' <summary>
    ''' avisos, avisoscolegiados and avisossociedades are separate sets; a notice stored in one of
    ''' the suffixed sets must be added through that suffixed method.
    ''' </summary>
    Public Sub AddToavisossociedades(avisossociedades As avisossociedades)
        Me.AddObject("avisossociedades", avisossociedades)
    End Sub

    Public Sub AddToBloqueos(bloqueos As Bloqueos)
        Me.AddObject("Bloqueos", bloqueos)
    End Sub

    Public Sub AddTocajas(cajas As cajas)
        Me.AddObject("cajas", cajas)
    End Sub

    ''' <summary>
    ''' cajasautorizadas is its own set, separate from cajas above.
    ''' </summary>
    Public Sub AddTocajasautorizadas(cajasautorizadas As cajasautorizadas)
        Me.AddObject("cajasautorizadas", cajasautorizadas)
    End Sub

    Public Sub AddTocalculoscostesvisado(calculoscostesvisado As calculoscostesvisado)
        Me.AddObject("calculoscostesvisado", calculoscostesvisado)
    End Sub

    ''' <summary>
    ''' CategoriaPublicacionesWeb and categoriaspublicaciones, next, are two distinct sets that
    ''' differ by more than case, so each literal must be kept as spelled.
    ''' </summary>
    Public Sub AddToCategoriaPublicacionesWeb(categoriaPublicacionesWeb As CategoriaPublicacionesWeb)
        Me.AddObject("CategoriaPublicacionesWeb", categoriaPublicacionesWeb)
    End Sub

    Public Sub AddTocategoriaspublicaciones(categoriaspublicaciones As categoriaspublicaciones)
        Me.AddObject("categoriaspublicaciones", categoriaspublicaciones)
    End Sub

    Public Sub AddToceldasinformescontables(celdasinformescontables As celdasinformescontables)
        Me.AddObject("celdasinformescontables", celdasinformescontables)
    End Sub

    ''' <summary>
    ''' CertificadosPublicos and certificadosrelacionados, next, are separate sets; the
    ''' capitalisation of each literal follows its own type.
    ''' </summary>
    Public Sub AddToCertificadosPublicos(certificadosPublicos As CertificadosPublicos)
        Me.AddObject("CertificadosPublicos", certificadosPublicos)
    End Sub

    Public Sub AddTocertificadosrelacionados(certificadosrelacionados As certificadosrelacionados)
        Me.AddObject("certificadosrelacionados", certificadosrelacionados)
    End Sub

    Public Sub AddTocitasprevias(citasprevias As citasprevias)
        Me.AddObject("citasprevias", citasprevias)
    End Sub

    Public Sub AddToclavesacceso(clavesacceso As clavesacceso)
        Me.AddObject("clavesacceso", clavesacceso)
    End Sub

    ''' <summary>
    ''' The literal names the clavescaja set; entities of this type go into the tracker under that
    ''' name only.
    ''' </summary>
    Public Sub AddToclavescaja(clavescaja As clavescaja)
        Me.AddObject("clavescaja", clavescaja)
    End Sub

    Public Sub AddToCodigosPostales(codigosPostales As CodigosPostales)
        Me.AddObject("CodigosPostales", codigosPostales)
    End Sub

    Public Sub AddToColaboradores(colaboradores As Colaboradores)
        Me.AddObject("Colaboradores", colaboradores)
    End Sub

    Public Sub AddToColeccionesFicherosWeb(coleccionesFicherosWeb As ColeccionesFicherosWeb)
        Me.AddObject("ColeccionesFicherosWeb", coleccionesFicherosWeb)
    End Sub

    ''' <summary>
    ''' Colegiados, colegiadosrelacionados and colegiadosssociados each add into their own set; the
    ''' triple s in colegiadosssociados is the name as the model has it and must stay.
    ''' </summary>
    Public Sub AddToColegiados(colegiados As Colegiados)
        Me.AddObject("Colegiados", colegiados)
    End Sub

    Public Sub AddTocolegiadosrelacionados(colegiadosrelacionados As colegiadosrelacionados)
        Me.AddObject("colegiadosrelacionados", colegiadosrelacionados)
    End Sub

    Public Sub AddTocolegiadosssociados(colegiadosssociados As colegiadosssociados)
        Me.AddObject("colegiadosssociados", colegiadosssociados)
    End Sub

    Public Sub AddToComarcas(comarcas As Comarcas)
        Me.AddObject("Comarcas", comarcas)
    End Sub

    Public Sub AddTocompulsas(compulsas As compulsas)
        Me.AddObject("compulsas", compulsas)
    End Sub

    Public Sub AddTocomunicacionesinternas(comunicacionesinternas As comunicacionesinternas)
        Me.AddObject("comunicacionesinternas", comunicacionesinternas)
    End Sub

    Public Sub AddToconceptosapuntes(conceptosapuntes As conceptosapuntes)
        Me.AddObject("conceptosapuntes", conceptosapuntes)
    End Sub

    Public Sub AddToconceptosfacturas(conceptosfacturas As conceptosfacturas)
        Me.AddObject("conceptosfacturas", conceptosfacturas)
    End Sub

    Public Sub AddToconceptosliquidaciones(conceptosliquidaciones As conceptosliquidaciones)
        Me.AddObject("conceptosliquidaciones", conceptosliquidaciones)
    End Sub

    ''' <summary>
    ''' Nothing is written when this method returns; the row appears in the database only after
    ''' SaveChanges on this context succeeds.
    ''' </summary>
    Public Sub AddToconciliacionesbancarias(conciliacionesbancarias As conciliacionesbancarias)
        Me.AddObject("conciliacionesbancarias", conciliacionesbancarias)
    End Sub

    Public Sub AddToConsultas(consultas As Consultas)
        Me.AddObject("Consultas", consultas)
    End Sub

    Public Sub AddToconsultasaarchivo(consultasaarchivo As consultasaarchivo)
        Me.AddObject("consultasaarchivo", consultasaarchivo)
    End Sub

    Public Sub AddToconsultasweb(consultasweb As consultasweb)
        Me.AddObject("consultasweb", consultasweb)
    End Sub

    Public Sub AddTocontactosmunicipios(contactosmunicipios As contactosmunicipios)
        Me.AddObject("contactosmunicipios", contactosmunicipios)
    End Sub

    Public Sub AddToCorreos(correos As Correos)
        Me.AddObject("Correos", correos)
    End Sub

    ''' <summary>
    ''' The parameter name cRL is the type name with its first letter lowered; the set name stays
    ''' "CRL".
    ''' </summary>
    Public Sub AddToCRL(cRL As CRL)
        Me.AddObject("CRL", cRL)
    End Sub

    Public Sub AddTocuentas(cuentas As cuentas)
        Me.AddObject("cuentas", cuentas)
    End Sub

    ''' <summary>
    ''' cuentasceldasinformescontables is distinct from cuentas and from celdasinformescontables;
    ''' each of the three has its own method.
    ''' </summary>
    Public Sub AddTocuentasceldasinformescontables(cuentasceldasinformescontables As cuentasceldasinformescontables)
        Me.AddObject("cuentasceldasinformescontables", cuentasceldasinformescontables)
    End Sub

    Public Sub AddTocuentascorreo(cuentascorreo As cuentascorreo)
        Me.AddObject("cuentascorreo", cuentascorreo)
    End Sub

    Public Sub AddTodatosadicionalesdocumentos(datosadicionalesdocumentos As datosadicionalesdocumentos)
        Me.AddObject("datosadicionalesdocumentos", datosadicionalesdocumentos)
    End Sub

    Public Sub AddTodatospartidosjudiciales(datospartidosjudiciales As datospartidosjudiciales)
        Me.AddObject("datospartidosjudiciales", datospartidosjudiciales)
    End Sub

    Public Sub AddTodatosperitos(datosperitos As datosperitos)
        Me.AddObject("datosperitos", datosperitos)
    End Sub

    Public Sub AddTodelegacionesvotos(delegacionesvotos As delegacionesvotos)
        Me.AddObject("delegacionesvotos", delegacionesvotos)
    End Sub

    Public Sub AddToDepartamentos(departamentos As Departamentos)
        Me.AddObject("Departamentos", departamentos)
    End Sub

    Public Sub AddToDescargasOrganismos(descargasOrganismos As DescargasOrganismos)
        Me.AddObject("DescargasOrganismos", descargasOrganismos)
    End Sub

    ''' <summary>
    ''' The five desglose sets in this run are distinct; each method adds only into the set named in
    ''' its literal.
    ''' </summary>
    Public Sub AddTodesglosecontenidodocumento(desglosecontenidodocumento As desglosecontenidodocumento)
        Me.AddObject("desglosecontenidodocumento", desglosecontenidodocumento)
    End Sub

    Public Sub AddTodesglosedocumentos(desglosedocumentos As desglosedocumentos)
        Me.AddObject("desglosedocumentos", desglosedocumentos)
    End Sub

    Public Sub AddTodesgloseficherocolegiado(desgloseficherocolegiado As desgloseficherocolegiado)
        Me.AddObject("desgloseficherocolegiado", desgloseficherocolegiado)
    End Sub

    Public Sub AddTodesglosetiposdocumentoscoas(desglosetiposdocumentoscoas As desglosetiposdocumentoscoas)
        Me.AddObject("desglosetiposdocumentoscoas", desglosetiposdocumentoscoas)
    End Sub

    Public Sub AddTodesgloseusos(desgloseusos As desgloseusos)
        Me.AddObject("desgloseusos", desgloseusos)
    End Sub

    Public Sub AddTodestinatarioscomunicacioninterna(destinatarioscomunicacioninterna As destinatarioscomunicacioninterna)
        Me.AddObject("destinatarioscomunicacioninterna", destinatarioscomunicacioninterna)
    End Sub

    Public Sub AddTodestinatariosnotificaciones(destinatariosnotificaciones As destinatariosnotificaciones)
        Me.AddObject("destinatariosnotificaciones", destinatariosnotificaciones)
    End Sub

    ''' <summary>
    ''' DestinatariosRegEnt and DestinatariosTipoRegEnt, next, are separate sets that differ only by
    ''' Tipo in the name.
    ''' </summary>
    Public Sub AddToDestinatariosRegEnt(destinatariosRegEnt As DestinatariosRegEnt)
        Me.AddObject("DestinatariosRegEnt", destinatariosRegEnt)
    End Sub

    Public Sub AddToDestinatariosTipoRegEnt(destinatariosTipoRegEnt As DestinatariosTipoRegEnt)
        Me.AddObject("DestinatariosTipoRegEnt", destinatariosTipoRegEnt)
    End Sub

    Public Sub AddTodetalleminutas(detalleminutas As detalleminutas)
        Me.AddObject("detalleminutas", detalleminutas)
    End Sub

    ''' <summary>
    ''' detallesfacturasemitidas is lowercase while DetallesFacturasRecibidas, next, is capitalised;
    ''' each literal follows its own type.
    ''' </summary>
    Public Sub AddTodetallesfacturasemitidas(detallesfacturasemitidas As detallesfacturasemitidas)
        Me.AddObject("detallesfacturasemitidas", detallesfacturasemitidas)
    End Sub

    Public Sub AddToDetallesFacturasRecibidas(detallesFacturasRecibidas As DetallesFacturasRecibidas)
        Me.AddObject("DetallesFacturasRecibidas", detallesFacturasRecibidas)
    End Sub

    Public Sub AddTodetallesliquidaciones(detallesliquidaciones As detallesliquidaciones)
        Me.AddObject("detallesliquidaciones", detallesliquidaciones)
    End Sub

    Public Sub AddTodetallesmovimientoscaja(detallesmovimientoscaja As detallesmovimientoscaja)
        Me.AddObject("detallesmovimientoscaja", detallesmovimientoscaja)
    End Sub

    Public Sub AddTodirecciones(direcciones As direcciones)
        Me.AddObject("direcciones", direcciones)
    End Sub

    Public Sub AddToDocumentos(documentos As Documentos)
        Me.AddObject("Documentos", documentos)
    End Sub

    Public Sub AddTodocumentosadjuntos(documentosadjuntos As documentosadjuntos)
        Me.AddObject("documentosadjuntos", documentosadjuntos)
    End Sub

    Public Sub AddTodocumentosconsultas(documentosconsultas As documentosconsultas)
        Me.AddObject("documentosconsultas", documentosconsultas)
    End Sub

    Public Sub AddToduplicidades(duplicidades As duplicidades)
        Me.AddObject("duplicidades", duplicidades)
    End Sub

    ''' <summary>
    ''' If SaveChanges fails, the default save options leave the added entity in the Added state, so
    ''' a later SaveChanges on the same context tries the insert again.
    ''' </summary>
    Public Sub AddToejercicioscontables(ejercicioscontables As ejercicioscontables)
        Me.AddObject("ejercicioscontables", ejercicioscontables)
    End Sub

    Public Sub AddToelecciones(elecciones As elecciones)
        Me.AddObject("elecciones", elecciones)
    End Sub

    Public Sub AddToEmpresas(empresas As Empresas)
        Me.AddObject("Empresas", empresas)
    End Sub

    Public Sub AddToEntidades(entidades As Entidades)
        Me.AddObject("Entidades", entidades)
    End Sub

    Public Sub AddToEnumeraciones(enumeraciones As Enumeraciones)
        Me.AddObject("Enumeraciones", enumeraciones)
    End Sub

    Public Sub AddToErrores(errores As Errores)
        Me.AddObject("Errores", errores)
    End Sub

    Public Sub AddToestadosap(estadosap As estadosap)
        Me.AddObject("estadosap", estadosap)
    End Sub

    Public Sub AddToestadoscolegio(estadoscolegio As estadoscolegio)
        Me.AddObject("estadoscolegio", estadoscolegio)
    End Sub

    ''' <summary>
    ''' EstructuraDocumentoBase and estructurasdocumentos, next, are different sets and not singular
    ''' and plural forms of one set.
    ''' </summary>
    Public Sub AddToEstructuraDocumentoBase(estructuraDocumentoBase As EstructuraDocumentoBase)
        Me.AddObject("EstructuraDocumentoBase", estructuraDocumentoBase)
    End Sub

    Public Sub AddToestructurasdocumentos(estructurasdocumentos As estructurasdocumentos)
        Me.AddObject("estructurasdocumentos", estructurasdocumentos)
    End Sub

    Public Sub AddToetiquetaspublicacionesweb(etiquetaspublicacionesweb As etiquetaspublicacionesweb)
        Me.AddObject("etiquetaspublicacionesweb", etiquetaspublicacionesweb)
    End Sub

    Public Sub AddToExcepcionesHorarios(excepcionesHorarios As ExcepcionesHorarios)
        Me.AddObject("ExcepcionesHorarios", excepcionesHorarios)
    End Sub

    ''' <summary>
    ''' excepcioneshorariosdepartamentos is separate from ExcepcionesHorarios above, and its literal
    ''' is lowercase.
    ''' </summary>
    Public Sub AddToexcepcioneshorariosdepartamentos(excepcioneshorariosdepartamentos As excepcioneshorariosdepartamentos)
        Me.AddObject("excepcioneshorariosdepartamentos", excepcioneshorariosdepartamentos)
    End Sub

    Public Sub AddToexpedientescolegiados(expedientescolegiados As expedientescolegiados)
        Me.AddObject("expedientescolegiados", expedientescolegiados)
    End Sub

    Public Sub AddToextractosbancarios(extractosbancarios As extractosbancarios)
        Me.AddObject("extractosbancarios", extractosbancarios)
    End Sub

    ''' <summary>
    ''' facturasemitidas is lowercase and FacturasRecibidas, next, is capitalised; both literals
    ''' follow their own type names.
    ''' </summary>
    Public Sub AddTofacturasemitidas(facturasemitidas As facturasemitidas)
        Me.AddObject("facturasemitidas", facturasemitidas)
    End Sub

    Public Sub AddToFacturasRecibidas(facturasRecibidas As FacturasRecibidas)
        Me.AddObject("FacturasRecibidas", facturasRecibidas)
    End Sub

    Public Sub AddToFases(fases As Fases)
        Me.AddObject("Fases", fases)
    End Sub

    Public Sub AddTofasescostesvisado(fasescostesvisado As fasescostesvisado)
        Me.AddObject("fasescostesvisado", fasescostesvisado)
    End Sub

    Public Sub AddToFavoritos(favoritos As Favoritos)
        Me.AddObject("Favoritos", favoritos)
    End Sub

    Public Sub AddToFicheros(ficheros As Ficheros)
        Me.AddObject("Ficheros", ficheros)
    End Sub

    ''' <summary>
    ''' The four FicherosColegiados and FicherosColegio methods from here on each target their own
    ''' set; the Solicitados variants are separate sets, not states of the base ones.
    ''' </summary>
    Public Sub AddToFicherosColegiados(ficherosColegiados As FicherosColegiados)
        Me.AddObject("FicherosColegiados", ficherosColegiados)
    End Sub

    Public Sub AddToFicherosColegiadosSolicitados(ficherosColegiadosSolicitados As FicherosColegiadosSolicitados)
        Me.AddObject("FicherosColegiadosSolicitados", ficherosColegiadosSolicitados)
    End Sub

    Public Sub AddToFicherosColegio(ficherosColegio As FicherosColegio)
        Me.AddObject("FicherosColegio", ficherosColegio)
    End Sub

    Public Sub AddToFicherosColegioSolicitados(ficherosColegioSolicitados As FicherosColegioSolicitados)
        Me.AddObject("FicherosColegioSolicitados", ficherosColegioSolicitados)
    End Sub

    Public Sub AddToficherosconfiguracion(ficherosconfiguracion As ficherosconfiguracion)
        Me.AddObject("ficherosconfiguracion", ficherosconfiguracion)
    End Sub

    ''' <summary>
    ''' FicherosWeb here and ColeccionesFicherosWeb above are separate sets, each with its own
    ''' method.
    ''' </summary>
    Public Sub AddToFicherosWeb(ficherosWeb As FicherosWeb)
        Me.AddObject("FicherosWeb", ficherosWeb)
    End Sub

    Public Sub AddToFiestas(fiestas As Fiestas)
        Me.AddObject("Fiestas", fiestas)
    End Sub

    Public Sub AddToFirmantes(firmantes As Firmantes)
        Me.AddObject("Firmantes", firmantes)
    End Sub

    Public Sub AddToFirmantesRegistro(firmantesRegistro As FirmantesRegistro)
        Me.AddObject("FirmantesRegistro", firmantesRegistro)
    End Sub

    Public Sub AddTogestionescolegiados(gestionescolegiados As gestionescolegiados)
        Me.AddObject("gestionescolegiados", gestionescolegiados)
    End Sub

    Public Sub AddTogestionesdocumentos(gestionesdocumentos As gestionesdocumentos)
        Me.AddObject("gestionesdocumentos", gestionesdocumentos)
    End Sub

    ''' <summary>
    ''' gestionescolegiados, gestionesdocumentos, gestionesexpediente and gestionestramites each add
    ''' into one set; gestionesexpediente is singular in its literal while the others are plural.
    ''' </summary>
    Public Sub AddTogestionesexpediente(gestionesexpediente As gestionesexpediente)
        Me.AddObject("gestionesexpediente", gestionesexpediente)
    End Sub

    Public Sub AddTogestionestramites(gestionestramites As gestionestramites)
        Me.AddObject("gestionestramites", gestionestramites)
    End Sub

    Public Sub AddTogruposcostesvisado(gruposcostesvisado As gruposcostesvisado)
        Me.AddObject("gruposcostesvisado", gruposcostesvisado)
    End Sub

    Public Sub AddToGruposEnumeraciones(gruposEnumeraciones As GruposEnumeraciones)
        Me.AddObject("GruposEnumeraciones", gruposEnumeraciones)
    End Sub

    Public Sub AddTogruposmenus(gruposmenus As gruposmenus)
        Me.AddObject("gruposmenus", gruposmenus)
    End Sub

    Public Sub AddTogruposnotasvisado(gruposnotasvisado As gruposnotasvisado)
        Me.AddObject("gruposnotasvisado", gruposnotasvisado)
    End Sub

    Public Sub AddToGruposTrabajo(gruposTrabajo As GruposTrabajo)
        Me.AddObject("GruposTrabajo", gruposTrabajo)
    End Sub

    Public Sub AddTogruposusuarios(gruposusuarios As gruposusuarios)
        Me.AddObject("gruposusuarios", gruposusuarios)
    End Sub

    ''' <summary>
    ''' gruposusuariosaetas is a set of its own, separate from gruposusuarios above.
    ''' </summary>
    Public Sub AddTogruposusuariosaetas(gruposusuariosaetas As gruposusuariosaetas)
        Me.AddObject("gruposusuariosaetas", gruposusuariosaetas)
    End Sub

    ''' <summary>
    ''' historicoestadostramites and historicosestados, next, are two sets whose names differ in the
    ''' plural s as well as the suffix.
    ''' </summary>
    Public Sub AddTohistoricoestadostramites(historicoestadostramites As historicoestadostramites)
        Me.AddObject("historicoestadostramites", historicoestadostramites)
    End Sub

    Public Sub AddTohistoricosestados(historicosestados As historicosestados)
        Me.AddObject("historicosestados", historicosestados)
    End Sub

    Public Sub AddToHistoricoWeb(historicoWeb As HistoricoWeb)
        Me.AddObject("HistoricoWeb", historicoWeb)
    End Sub

    Public Sub AddToHorarios(horarios As Horarios)
        Me.AddObject("Horarios", horarios)
    End Sub

    ''' <summary>
    ''' HorariosPersonas is a separate set from Horarios above; one schedule entity is not added to
    ''' both by either call.
    ''' </summary>
    Public Sub AddToHorariosPersonas(horariosPersonas As HorariosPersonas)
        Me.AddObject("HorariosPersonas", horariosPersonas)
    End Sub

    Public Sub AddToHorasExtras(horasExtras As HorasExtras)
        Me.AddObject("HorasExtras", horasExtras)
    End Sub

    Public Sub AddToHorasMes(horasMes As HorasMes)
        Me.AddObject("HorasMes", horasMes)
    End Sub

    Public Sub AddToIncidenciasControlHorario(incidenciasControlHorario As IncidenciasControlHorario)
        Me.AddObject("IncidenciasControlHorario", incidenciasControlHorario)
    End Sub

    Public Sub AddToinformescontables(informescontables As informescontables)
        Me.AddObject("informescontables", informescontables)
    End Sub

    Public Sub AddToinscripcionesperitosyforenses(inscripcionesperitosyforenses As inscripcionesperitosyforenses)
        Me.AddObject("inscripcionesperitosyforenses", inscripcionesperitosyforenses)
    End Sub

    Public Sub AddToInventarioArchivo(inventarioArchivo As InventarioArchivo)
        Me.AddObject("InventarioArchivo", inventarioArchivo)
    End Sub

    Public Sub AddToliquidaciones(liquidaciones As liquidaciones)
        Me.AddObject("liquidaciones", liquidaciones)
    End Sub

    Public Sub AddToLoginWeb(loginWeb As LoginWeb)
        Me.AddObject("LoginWeb", loginWeb)
    End Sub

    ''' <summary>
    ''' Logs, logsaccesos and logsaplicaciones are three sets; each method adds only to the one
    ''' named in its literal.
    ''' </summary>
    Public Sub AddToLogs(logs As Logs)
        Me.AddObject("Logs", logs)
    End Sub

    Public Sub AddTologsaccesos(logsaccesos As logsaccesos)
        Me.AddObject("logsaccesos", logsaccesos)
    End Sub

    Public Sub AddTologsaplicaciones(logsaplicaciones As logsaplicaciones)
        Me.AddObject("logsaplicaciones", logsaplicaciones)
    End Sub

    Public Sub AddTomenus(menus As menus)
        Me.AddObject("menus", menus)
    End Sub

    Public Sub AddTominutas(minutas As minutas)
        Me.AddObject("minutas", minutas)
    End Sub

    ''' <summary>
    ''' movimientosbancarios and movimientoscaja, next, are separate sets, and
    ''' detallesmovimientoscaja above is a third.
    ''' </summary>
    Public Sub AddTomovimientosbancarios(movimientosbancarios As movimientosbancarios)
        Me.AddObject("movimientosbancarios", movimientosbancarios)
    End Sub

    Public Sub AddTomovimientoscaja(movimientoscaja As movimientoscaja)
        Me.AddObject("movimientoscaja", movimientoscaja)
    End Sub

    Public Sub AddToMunicipios(municipios As Municipios)
        Me.AddObject("Municipios", municipios)
    End Sub

    Public Sub AddTonewsletter(newsletter As newsletter)
        Me.AddObject("newsletter", newsletter)
    End Sub

    ''' <summary>
    ''' NewsletterPublicacionesWeb is capitalised while newsletter above is lowercase; both literals
    ''' must keep their exact case.
    ''' </summary>
    Public Sub AddToNewsletterPublicacionesWeb(newsletterPublicacionesWeb As NewsletterPublicacionesWeb)
        Me.AddObject("NewsletterPublicacionesWeb", newsletterPublicacionesWeb)
    End Sub

    Public Sub AddTonotasvisado(notasvisado As notasvisado)
        Me.AddObject("notasvisado", notasvisado)
    End Sub

    Public Sub AddTonotificaciones(notificaciones As notificaciones)
        Me.AddObject("notificaciones", notificaciones)
    End Sub

    Public Sub AddTonotificacionesaplicaciones(notificacionesaplicaciones As notificacionesaplicaciones)
        Me.AddObject("notificacionesaplicaciones", notificacionesaplicaciones)
    End Sub

    Public Sub AddTootrosprofesionalesasociados(otrosprofesionalesasociados As otrosprofesionalesasociados)
        Me.AddObject("otrosprofesionalesasociados", otrosprofesionalesasociados)
    End Sub

    Public Sub AddToPagos(pagos As Pagos)
        Me.AddObject("Pagos", pagos)
    End Sub

    ''' <summary>
    ''' Pagos, pagosanticipados and pagostelematicos are distinct sets; a payment entity goes only
    ''' into the set of its own type.
    ''' </summary>
    Public Sub AddTopagosanticipados(pagosanticipados As pagosanticipados)
        Me.AddObject("pagosanticipados", pagosanticipados)
    End Sub

    Public Sub AddTopagostelematicos(pagostelematicos As pagostelematicos)
        Me.AddObject("pagostelematicos", pagostelematicos)
    End Sub

    Public Sub AddToparticipanteselecciones(participanteselecciones As participanteselecciones)
        Me.AddObject("participanteselecciones", participanteselecciones)
    End Sub

    Public Sub AddTopartidosjudiciales(partidosjudiciales As partidosjudiciales)
        Me.AddObject("partidosjudiciales", partidosjudiciales)
    End Sub

    Public Sub AddTopermisos(permisos As permisos)
        Me.AddObject("permisos", permisos)
    End Sub

    Public Sub AddToPersonas(personas As Personas)
        Me.AddObject("Personas", personas)
    End Sub

    Public Sub AddToPersonasDepartamento(personasDepartamento As PersonasDepartamento)
        Me.AddObject("PersonasDepartamento", personasDepartamento)
    End Sub

    ''' <summary>
    ''' peticionesverifactu receives new entities here, while vf_peticionesverifactureducidas near
    ''' the top is only exposed as an ObjectSet and has no AddTo method in this file.
    ''' </summary>
    Public Sub AddTopeticionesverifactu(peticionesverifactu As peticionesverifactu)
        Me.AddObject("peticionesverifactu", peticionesverifactu)
    End Sub

    Public Sub AddToPicadas(picadas As Picadas)
        Me.AddObject("Picadas", picadas)
    End Sub

    Public Sub AddToplantillas(plantillas As plantillas)
        Me.AddObject("plantillas", plantillas)
    End Sub

    Public Sub AddToplantillastiposactuacionestramites(plantillastiposactuacionestramites As plantillastiposactuacionestramites)
        Me.AddObject("plantillastiposactuacionestramites", plantillastiposactuacionestramites)
    End Sub

    Public Sub AddTopreciosreferencia(preciosreferencia As preciosreferencia)
        Me.AddObject("preciosreferencia", preciosreferencia)
    End Sub

    Public Sub AddToprocesos(procesos As procesos)
        Me.AddObject("procesos", procesos)
    End Sub

    ''' <summary>
    ''' Entities added here go to "Propiedades", not to the v_propiedades set exposed near the top.
    ''' </summary>
    Public Sub AddToPropiedades(propiedades As Propiedades)
        Me.AddObject("Propiedades", propiedades)
    End Sub

    Public Sub AddToproveedores(proveedores As proveedores)
        Me.AddObject("proveedores", proveedores)
    End Sub

    Public Sub AddToProvincias(provincias As Provincias)
        Me.AddObject("Provincias", provincias)
    End Sub

    Public Sub AddTopublicaciones(publicaciones As publicaciones)
        Me.AddObject("publicaciones", publicaciones)
    End Sub

    Public Sub AddToPublicacionesWeb(publicacionesWeb As PublicacionesWeb)
        Me.AddObject("PublicacionesWeb", publicacionesWeb)
    End Sub

    ''' <summary>
    ''' The literal names the registroencadenado set; the entity is tracked under that set until
    ''' SaveChanges inserts it.
    ''' </summary>
    Public Sub AddToregistroencadenado(registroencadenado As registroencadenado)
        Me.AddObject("registroencadenado", registroencadenado)
    End Sub

    Public Sub AddToRegistroEntrada(registroEntrada As RegistroEntrada)
        Me.AddObject("RegistroEntrada", registroEntrada)
    End Sub

    Public Sub AddToRegistroSalida(registroSalida As RegistroSalida)
        Me.AddObject("RegistroSalida", registroSalida)
    End Sub

    ''' <summary>
    ''' registrosestadisticoscolegiados and registrossalidarelacionados, next, are each separate
    ''' from RegistroEntrada and RegistroSalida above.
    ''' </summary>
    Public Sub AddToregistrosestadisticoscolegiados(registrosestadisticoscolegiados As registrosestadisticoscolegiados)
        Me.AddObject("registrosestadisticoscolegiados", registrosestadisticoscolegiados)
    End Sub

    Public Sub AddToregistrossalidarelacionados(registrossalidarelacionados As registrossalidarelacionados)
        Me.AddObject("registrossalidarelacionados", registrossalidarelacionados)
    End Sub

    ''' <summary>
    ''' registrosverifactu is separate from peticionesverifactu; adding one does not create the
    ''' other.
    ''' </summary>
    Public Sub AddToregistrosverifactu(registrosverifactu As registrosverifactu)
        Me.AddObject("registrosverifactu", registrosverifactu)
    End Sub

    ''' <summary>
    ''' Like every AddTo method here, this one passes its argument straight to AddObject without
    ''' checks, so any validation is left to the model and to SaveChanges.
    ''' </summary>
    Public Sub AddTorelacionesentredocumentos(relacionesentredocumentos As relacionesentredocumentos)
        Me.AddObject("relacionesentredocumentos", relacionesentredocumentos)
    End Sub

End Class
