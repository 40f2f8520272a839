Partial Public Class BRISATRAEntities
    Inherits System.Data.Entity.Core.Objects.ObjectContext

#Region "ObjectSet Properties"

    ''' <summary>
    ''' There are no comments for Bloqueos in the schema.
    ''' </summary>
    Public ReadOnly Property Bloqueos() As System.Data.Entity.Core.Objects.ObjectSet(Of Bloqueos)
        Get
            ' The set is created on the first read and kept in the field. Every later read on this
            ' context returns that same ObjectSet instance, so one metadata lookup serves the
            ' whole context lifetime.
            If _Bloqueos Is Nothing Then
                ' "Bloqueos" must be the name of an entity set in the model, spelled exactly, and
                ' its entity type must be Bloqueos. Otherwise CreateObjectSet throws before the
                ' assignment runs, the field stays Nothing, and the next read tries again.
                _Bloqueos = MyBase.CreateObjectSet(Of Bloqueos)("Bloqueos")
            End If
            ' Returning the set sends no query. SQL runs only when the set, or a LINQ query built
            ' on it, is enumerated.
            Return _Bloqueos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for cajas in the schema.
    ''' </summary>
    Public ReadOnly Property cajas() As System.Data.Entity.Core.Objects.ObjectSet(Of cajas)
        Get
            If _cajas Is Nothing Then
                ' The string is the conceptual entity set name. Which store table it reaches is
                ' decided by the model's mapping, not by this literal.
                _cajas = MyBase.CreateObjectSet(Of cajas)("cajas")
            End If
            Return _cajas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for cajasautorizadas in the schema.
    ''' </summary>
    Public ReadOnly Property cajasautorizadas() As System.Data.Entity.Core.Objects.ObjectSet(Of cajasautorizadas)
        Get
            If _cajasautorizadas Is Nothing Then
                ' Entities added through the returned set with AddObject are tracked by this
                ' context. They are inserted only when this context's SaveChanges runs.
                _cajasautorizadas = MyBase.CreateObjectSet(Of cajasautorizadas)("cajasautorizadas")
            End If
            Return _cajasautorizadas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for calculoscostesvisado in the schema.
    ''' </summary>
    Public ReadOnly Property calculoscostesvisado() As System.Data.Entity.Core.Objects.ObjectSet(Of calculoscostesvisado)
        Get
            If _calculoscostesvisado Is Nothing Then
                ' A failed lookup here throws on each read. The Nothing check means only a
                ' successful CreateObjectSet result is cached.
                _calculoscostesvisado = MyBase.CreateObjectSet(Of calculoscostesvisado)("calculoscostesvisado")
            End If
            Return _calculoscostesvisado
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for CategoriaPublicacionesWeb in the schema.
    ''' </summary>
    Public ReadOnly Property CategoriaPublicacionesWeb() As System.Data.Entity.Core.Objects.ObjectSet(Of CategoriaPublicacionesWeb)
        Get
            If _CategoriaPublicacionesWeb Is Nothing Then
                ' The literal must stay equal to the entity set name in the model. Renaming the
                ' property alone does not require changing it.
                _CategoriaPublicacionesWeb = MyBase.CreateObjectSet(Of CategoriaPublicacionesWeb)("CategoriaPublicacionesWeb")
            End If
            Return _CategoriaPublicacionesWeb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for categoriaspublicaciones in the schema.
    ''' </summary>
    Public ReadOnly Property categoriaspublicaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of categoriaspublicaciones)
        Get
            If _categoriaspublicaciones Is Nothing Then
                ' This entity set is separate from CategoriaPublicacionesWeb above; each has its
                ' own field and its own lazily created set.
                _categoriaspublicaciones = MyBase.CreateObjectSet(Of categoriaspublicaciones)("categoriaspublicaciones")
            End If
            Return _categoriaspublicaciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for celdasinformescontables in the schema.
    ''' </summary>
    Public ReadOnly Property celdasinformescontables() As System.Data.Entity.Core.Objects.ObjectSet(Of celdasinformescontables)
        Get
            If _celdasinformescontables Is Nothing Then
                _celdasinformescontables = MyBase.CreateObjectSet(Of celdasinformescontables)("celdasinformescontables")
            End If
            ' The cached instance is returned, so a MergeOption set on it stays in effect for
            ' later reads through this property on the same context.
            Return _celdasinformescontables
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for CertificadosPublicos in the schema.
    ''' </summary>
    Public ReadOnly Property CertificadosPublicos() As System.Data.Entity.Core.Objects.ObjectSet(Of CertificadosPublicos)
        Get
            If _CertificadosPublicos Is Nothing Then
                ' The type argument and the set name must agree. Passing a set whose entity type
                ' differs from CertificadosPublicos makes CreateObjectSet throw.
                _CertificadosPublicos = MyBase.CreateObjectSet(Of CertificadosPublicos)("CertificadosPublicos")
            End If
            Return _CertificadosPublicos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for certificadosrelacionados in the schema.
    ''' </summary>
    Public ReadOnly Property certificadosrelacionados() As System.Data.Entity.Core.Objects.ObjectSet(Of certificadosrelacionados)
        Get
            If _certificadosrelacionados Is Nothing Then
                ' LINQ operators and Include called on the returned set build new queries. The
                ' cached set itself never carries a filter.
                _certificadosrelacionados = MyBase.CreateObjectSet(Of certificadosrelacionados)("certificadosrelacionados")
            End If
            Return _certificadosrelacionados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for citasprevias in the schema.
    ''' </summary>
    Public ReadOnly Property citasprevias() As System.Data.Entity.Core.Objects.ObjectSet(Of citasprevias)
        Get
            If _citasprevias Is Nothing Then
                _citasprevias = MyBase.CreateObjectSet(Of citasprevias)("citasprevias")
            End If
            ' Each read after the first is a field read and a return, with no metadata or database
            ' work.
            Return _citasprevias
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for clavesacceso in the schema.
    ''' </summary>
    Public ReadOnly Property clavesacceso() As System.Data.Entity.Core.Objects.ObjectSet(Of clavesacceso)
        Get
            If _clavesacceso Is Nothing Then
                ' The set name is matched against the model by exact name, so changing its case or
                ' spelling here breaks this property at first read.
                _clavesacceso = MyBase.CreateObjectSet(Of clavesacceso)("clavesacceso")
            End If
            Return _clavesacceso
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for clavescaja in the schema.
    ''' </summary>
    Public ReadOnly Property clavescaja() As System.Data.Entity.Core.Objects.ObjectSet(Of clavescaja)
        Get
            If _clavescaja Is Nothing Then
                _clavescaja = MyBase.CreateObjectSet(Of clavescaja)("clavescaja")
            End If
            ' Objects marked with DeleteObject through this set are removed from the store only on
            ' this context's SaveChanges.
            Return _clavescaja
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for CodigosPostales in the schema.
    ''' </summary>
    Public ReadOnly Property CodigosPostales() As System.Data.Entity.Core.Objects.ObjectSet(Of CodigosPostales)
        Get
            If _CodigosPostales Is Nothing Then
                ' Until this line first succeeds, the context holds no set object for
                ' CodigosPostales.
                _CodigosPostales = MyBase.CreateObjectSet(Of CodigosPostales)("CodigosPostales")
            End If
            Return _CodigosPostales
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Colaboradores in the schema.
    ''' </summary>
    Public ReadOnly Property Colaboradores() As System.Data.Entity.Core.Objects.ObjectSet(Of Colaboradores)
        Get
            If _Colaboradores Is Nothing Then
                _Colaboradores = MyBase.CreateObjectSet(Of Colaboradores)("Colaboradores")
            End If
            ' Queries from this set use the set's MergeOption. By default, rows already tracked by
            ' the context are not overwritten by values re-read from the store.
            Return _Colaboradores
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for ColeccionesFicherosWeb in the schema.
    ''' </summary>
    Public ReadOnly Property ColeccionesFicherosWeb() As System.Data.Entity.Core.Objects.ObjectSet(Of ColeccionesFicherosWeb)
        Get
            If _ColeccionesFicherosWeb Is Nothing Then
                ' The entity set name here must match the model's entity container. This class
                ' passes no container prefix, so the default container is searched.
                _ColeccionesFicherosWeb = MyBase.CreateObjectSet(Of ColeccionesFicherosWeb)("ColeccionesFicherosWeb")
            End If
            Return _ColeccionesFicherosWeb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Colegiados in the schema.
    ''' </summary>
    Public ReadOnly Property Colegiados() As System.Data.Entity.Core.Objects.ObjectSet(Of Colegiados)
        Get
            If _Colegiados Is Nothing Then
                ' Colegiados entities read through this set are attached to this context and
                ' tracked for changes until it is disposed or they are detached.
                _Colegiados = MyBase.CreateObjectSet(Of Colegiados)("Colegiados")
            End If
            Return _Colegiados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for colegiadosrelacionados in the schema.
    ''' </summary>
    Public ReadOnly Property colegiadosrelacionados() As System.Data.Entity.Core.Objects.ObjectSet(Of colegiadosrelacionados)
        Get
            If _colegiadosrelacionados Is Nothing Then
                ' A renamed entity set in the model needs the same rename in this literal.
                ' Otherwise every read of this property throws.
                _colegiadosrelacionados = MyBase.CreateObjectSet(Of colegiadosrelacionados)("colegiadosrelacionados")
            End If
            Return _colegiadosrelacionados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for colegiadosssociados in the schema.
    ''' </summary>
    Public ReadOnly Property colegiadosssociados() As System.Data.Entity.Core.Objects.ObjectSet(Of colegiadosssociados)
        Get
            If _colegiadosssociados Is Nothing Then
                ' The literal matches the property and type name character for character. All
                ' three must change together if the model changes.
                _colegiadosssociados = MyBase.CreateObjectSet(Of colegiadosssociados)("colegiadosssociados")
            End If
            Return _colegiadosssociados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Comarcas in the schema.
    ''' </summary>
    Public ReadOnly Property Comarcas() As System.Data.Entity.Core.Objects.ObjectSet(Of Comarcas)
        Get
            If _Comarcas Is Nothing Then
                _Comarcas = MyBase.CreateObjectSet(Of Comarcas)("Comarcas")
            End If
            ' The same set object comes back on every read, so reference comparisons between two
            ' reads on one context are equal.
            Return _Comarcas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for compulsas in the schema.
    ''' </summary>
    Public ReadOnly Property compulsas() As System.Data.Entity.Core.Objects.ObjectSet(Of compulsas)
        Get
            If _compulsas Is Nothing Then
                ' A misspelled or absent set name only surfaces here, at first read, not when the
                ' context is constructed.
                _compulsas = MyBase.CreateObjectSet(Of compulsas)("compulsas")
            End If
            Return _compulsas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for comunicacionesinternas in the schema.
    ''' </summary>
    Public ReadOnly Property comunicacionesinternas() As System.Data.Entity.Core.Objects.ObjectSet(Of comunicacionesinternas)
        Get
            If _comunicacionesinternas Is Nothing Then
                ' Nothing in this class creates the set early. A context that never reads this
                ' property never builds it.
                _comunicacionesinternas = MyBase.CreateObjectSet(Of comunicacionesinternas)("comunicacionesinternas")
            End If
            Return _comunicacionesinternas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for conceptosapuntes in the schema.
    ''' </summary>
    Public ReadOnly Property conceptosapuntes() As System.Data.Entity.Core.Objects.ObjectSet(Of conceptosapuntes)
        Get
            If _conceptosapuntes Is Nothing Then
                ' The type argument fixes the element type of the returned set. Queries on it
                ' yield conceptosapuntes entities.
                _conceptosapuntes = MyBase.CreateObjectSet(Of conceptosapuntes)("conceptosapuntes")
            End If
            Return _conceptosapuntes
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for conceptosfacturas in the schema.
    ''' </summary>
    Public ReadOnly Property conceptosfacturas() As System.Data.Entity.Core.Objects.ObjectSet(Of conceptosfacturas)
        Get
            If _conceptosfacturas Is Nothing Then
                ' Changes made to entities from this set are written back only on this context's
                ' SaveChanges.
                _conceptosfacturas = MyBase.CreateObjectSet(Of conceptosfacturas)("conceptosfacturas")
            End If
            Return _conceptosfacturas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for conceptosliquidaciones in the schema.
    ''' </summary>
    Public ReadOnly Property conceptosliquidaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of conceptosliquidaciones)
        Get
            If _conceptosliquidaciones Is Nothing Then
                ' As with the other sets, CreateObjectSet is reached only while the field is
                ' Nothing.
                _conceptosliquidaciones = MyBase.CreateObjectSet(Of conceptosliquidaciones)("conceptosliquidaciones")
            End If
            Return _conceptosliquidaciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for conciliacionesbancarias in the schema.
    ''' </summary>
    Public ReadOnly Property conciliacionesbancarias() As System.Data.Entity.Core.Objects.ObjectSet(Of conciliacionesbancarias)
        Get
            If _conciliacionesbancarias Is Nothing Then
                ' The entity set name is resolved against the model's metadata, not the database.
                ' A missing table surfaces only when a query runs.
                _conciliacionesbancarias = MyBase.CreateObjectSet(Of conciliacionesbancarias)("conciliacionesbancarias")
            End If
            Return _conciliacionesbancarias
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Consultas in the schema.
    ''' </summary>
    Public ReadOnly Property Consultas() As System.Data.Entity.Core.Objects.ObjectSet(Of Consultas)
        Get
            If _Consultas Is Nothing Then
                ' Consultas is a separate set from consultasaarchivo and consultasweb below, each
                ' with its own cached instance.
                _Consultas = MyBase.CreateObjectSet(Of Consultas)("Consultas")
            End If
            Return _Consultas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for consultasaarchivo in the schema.
    ''' </summary>
    Public ReadOnly Property consultasaarchivo() As System.Data.Entity.Core.Objects.ObjectSet(Of consultasaarchivo)
        Get
            If _consultasaarchivo Is Nothing Then
                ' The literal must equal the model's entity set name exactly. The property name is
                ' free to differ, though here it does not.
                _consultasaarchivo = MyBase.CreateObjectSet(Of consultasaarchivo)("consultasaarchivo")
            End If
            Return _consultasaarchivo
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for consultasweb in the schema.
    ''' </summary>
    Public ReadOnly Property consultasweb() As System.Data.Entity.Core.Objects.ObjectSet(Of consultasweb)
        Get
            If _consultasweb Is Nothing Then
                ' This set is created independently of the Consultas set; reading one does not
                ' create the other.
                _consultasweb = MyBase.CreateObjectSet(Of consultasweb)("consultasweb")
            End If
            Return _consultasweb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for contactosmunicipios in the schema.
    ''' </summary>
    Public ReadOnly Property contactosmunicipios() As System.Data.Entity.Core.Objects.ObjectSet(Of contactosmunicipios)
        Get
            If _contactosmunicipios Is Nothing Then
                _contactosmunicipios = MyBase.CreateObjectSet(Of contactosmunicipios)("contactosmunicipios")
            End If
            ' After the first read the same instance comes back. Settings applied to it persist on
            ' this context.
            Return _contactosmunicipios
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Correos in the schema.
    ''' </summary>
    Public ReadOnly Property Correos() As System.Data.Entity.Core.Objects.ObjectSet(Of Correos)
        Get
            If _Correos Is Nothing Then
                ' Entities added here are tracked by this context and inserted on its SaveChanges,
                ' not when AddObject is called.
                _Correos = MyBase.CreateObjectSet(Of Correos)("Correos")
            End If
            Return _Correos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for CRL in the schema.
    ''' </summary>
    Public ReadOnly Property CRL() As System.Data.Entity.Core.Objects.ObjectSet(Of CRL)
        Get
            If _CRL Is Nothing Then
                ' The name string and the type argument must both match the model, or the call
                ' throws and leaves the field unset.
                _CRL = MyBase.CreateObjectSet(Of CRL)("CRL")
            End If
            Return _CRL
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for cuentas in the schema.
    ''' </summary>
    Public ReadOnly Property cuentas() As System.Data.Entity.Core.Objects.ObjectSet(Of cuentas)
        Get
            If _cuentas Is Nothing Then
                ' Enumerating the returned set runs a store query. Holding the set reference alone
                ' costs nothing.
                _cuentas = MyBase.CreateObjectSet(Of cuentas)("cuentas")
            End If
            Return _cuentas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for cuentasceldasinformescontables in the schema.
    ''' </summary>
    Public ReadOnly Property cuentasceldasinformescontables() As System.Data.Entity.Core.Objects.ObjectSet(Of cuentasceldasinformescontables)
        Get
            If _cuentasceldasinformescontables Is Nothing Then
                ' The literal is the full entity set name; no container or schema prefix is added.
                _cuentasceldasinformescontables = MyBase.CreateObjectSet(Of cuentasceldasinformescontables)("cuentasceldasinformescontables")
            End If
            Return _cuentasceldasinformescontables
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for cuentascorreo in the schema.
    ''' </summary>
    Public ReadOnly Property cuentascorreo() As System.Data.Entity.Core.Objects.ObjectSet(Of cuentascorreo)
        Get
            If _cuentascorreo Is Nothing Then
                ' A failure here leaves the field Nothing, so a later read retries the lookup
                ' instead of returning a broken set.
                _cuentascorreo = MyBase.CreateObjectSet(Of cuentascorreo)("cuentascorreo")
            End If
            Return _cuentascorreo
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for datosadicionalesdocumentos in the schema.
    ''' </summary>
    Public ReadOnly Property datosadicionalesdocumentos() As System.Data.Entity.Core.Objects.ObjectSet(Of datosadicionalesdocumentos)
        Get
            If _datosadicionalesdocumentos Is Nothing Then
                ' The entity set name must exist in the model's default entity container.
                _datosadicionalesdocumentos = MyBase.CreateObjectSet(Of datosadicionalesdocumentos)("datosadicionalesdocumentos")
            End If
            Return _datosadicionalesdocumentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for datospartidosjudiciales in the schema.
    ''' </summary>
    Public ReadOnly Property datospartidosjudiciales() As System.Data.Entity.Core.Objects.ObjectSet(Of datospartidosjudiciales)
        Get
            If _datospartidosjudiciales Is Nothing Then
                ' Entities read through this set are tracked by this context until it is disposed
                ' or they are detached.
                _datospartidosjudiciales = MyBase.CreateObjectSet(Of datospartidosjudiciales)("datospartidosjudiciales")
            End If
            Return _datospartidosjudiciales
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for datosperitos in the schema.
    ''' </summary>
    Public ReadOnly Property datosperitos() As System.Data.Entity.Core.Objects.ObjectSet(Of datosperitos)
        Get
            If _datosperitos Is Nothing Then
                ' A rename of the datosperitos entity set in the model needs the same rename in
                ' this string.
                _datosperitos = MyBase.CreateObjectSet(Of datosperitos)("datosperitos")
            End If
            Return _datosperitos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for delegacionesvotos in the schema.
    ''' </summary>
    Public ReadOnly Property delegacionesvotos() As System.Data.Entity.Core.Objects.ObjectSet(Of delegacionesvotos)
        Get
            If _delegacionesvotos Is Nothing Then
                ' The set is created once per context; each new context instance builds its own.
                _delegacionesvotos = MyBase.CreateObjectSet(Of delegacionesvotos)("delegacionesvotos")
            End If
            Return _delegacionesvotos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Departamentos in the schema.
    ''' </summary>
    Public ReadOnly Property Departamentos() As System.Data.Entity.Core.Objects.ObjectSet(Of Departamentos)
        Get
            If _Departamentos Is Nothing Then
                ' Queries on this set merge into tracked entities using the set's MergeOption,
                ' AppendOnly unless changed.
                _Departamentos = MyBase.CreateObjectSet(Of Departamentos)("Departamentos")
            End If
            Return _Departamentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for DescargasOrganismos in the schema.
    ''' </summary>
    Public ReadOnly Property DescargasOrganismos() As System.Data.Entity.Core.Objects.ObjectSet(Of DescargasOrganismos)
        Get
            If _DescargasOrganismos Is Nothing Then
                ' The string must name the set as declared in the model, not the underlying table.
                _DescargasOrganismos = MyBase.CreateObjectSet(Of DescargasOrganismos)("DescargasOrganismos")
            End If
            Return _DescargasOrganismos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for desglosecontenidodocumento in the schema.
    ''' </summary>
    Public ReadOnly Property desglosecontenidodocumento() As System.Data.Entity.Core.Objects.ObjectSet(Of desglosecontenidodocumento)
        Get
            If _desglosecontenidodocumento Is Nothing Then
                ' Reading this property never queries the database; only enumeration of a query
                ' does.
                _desglosecontenidodocumento = MyBase.CreateObjectSet(Of desglosecontenidodocumento)("desglosecontenidodocumento")
            End If
            Return _desglosecontenidodocumento
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for desglosedocumentos in the schema.
    ''' </summary>
    Public ReadOnly Property desglosedocumentos() As System.Data.Entity.Core.Objects.ObjectSet(Of desglosedocumentos)
        Get
            If _desglosedocumentos Is Nothing Then
                ' Objects added through this set are inserted on this context's SaveChanges.
                _desglosedocumentos = MyBase.CreateObjectSet(Of desglosedocumentos)("desglosedocumentos")
            End If
            Return _desglosedocumentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for desgloseficherocolegiado in the schema.
    ''' </summary>
    Public ReadOnly Property desgloseficherocolegiado() As System.Data.Entity.Core.Objects.ObjectSet(Of desgloseficherocolegiado)
        Get
            If _desgloseficherocolegiado Is Nothing Then
                ' The type argument must be the entity type of the named set, or CreateObjectSet
                ' throws.
                _desgloseficherocolegiado = MyBase.CreateObjectSet(Of desgloseficherocolegiado)("desgloseficherocolegiado")
            End If
            Return _desgloseficherocolegiado
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for desglosetiposdocumentoscoas in the schema.
    ''' </summary>
    Public ReadOnly Property desglosetiposdocumentoscoas() As System.Data.Entity.Core.Objects.ObjectSet(Of desglosetiposdocumentoscoas)
        Get
            If _desglosetiposdocumentoscoas Is Nothing Then
                ' The literal follows the model's entity set name exactly and must be updated with
                ' it.
                _desglosetiposdocumentoscoas = MyBase.CreateObjectSet(Of desglosetiposdocumentoscoas)("desglosetiposdocumentoscoas")
            End If
            Return _desglosetiposdocumentoscoas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for desgloseusos in the schema.
    ''' </summary>
    Public ReadOnly Property desgloseusos() As System.Data.Entity.Core.Objects.ObjectSet(Of desgloseusos)
        Get
            If _desgloseusos Is Nothing Then
                ' Once created, this set is returned unchanged for the life of the context.
                _desgloseusos = MyBase.CreateObjectSet(Of desgloseusos)("desgloseusos")
            End If
            Return _desgloseusos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for destinatarioscomunicacioninterna in the schema.
    ''' </summary>
    Public ReadOnly Property destinatarioscomunicacioninterna() As System.Data.Entity.Core.Objects.ObjectSet(Of destinatarioscomunicacioninterna)
        Get
            If _destinatarioscomunicacioninterna Is Nothing Then
                ' The string must match an entity set in the default container; case and spelling
                ' both matter.
                _destinatarioscomunicacioninterna = MyBase.CreateObjectSet(Of destinatarioscomunicacioninterna)("destinatarioscomunicacioninterna")
            End If
            Return _destinatarioscomunicacioninterna
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for destinatariosnotificaciones in the schema.
    ''' </summary>
    Public ReadOnly Property destinatariosnotificaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of destinatariosnotificaciones)
        Get
            If _destinatariosnotificaciones Is Nothing Then
                ' Entities read or added through this set belong to this context's change tracker.
                _destinatariosnotificaciones = MyBase.CreateObjectSet(Of destinatariosnotificaciones)("destinatariosnotificaciones")
            End If
            Return _destinatariosnotificaciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for DestinatariosRegEnt in the schema.
    ''' </summary>
    Public ReadOnly Property DestinatariosRegEnt() As System.Data.Entity.Core.Objects.ObjectSet(Of DestinatariosRegEnt)
        Get
            If _DestinatariosRegEnt Is Nothing Then
                ' DestinatariosRegEnt and DestinatariosTipoRegEnt below are separate sets with
                ' separate cached instances.
                _DestinatariosRegEnt = MyBase.CreateObjectSet(Of DestinatariosRegEnt)("DestinatariosRegEnt")
            End If
            Return _DestinatariosRegEnt
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for DestinatariosTipoRegEnt in the schema.
    ''' </summary>
    Public ReadOnly Property DestinatariosTipoRegEnt() As System.Data.Entity.Core.Objects.ObjectSet(Of DestinatariosTipoRegEnt)
        Get
            If _DestinatariosTipoRegEnt Is Nothing Then
                ' A name absent from the model throws here at first read, and every read until it
                ' is corrected.
                _DestinatariosTipoRegEnt = MyBase.CreateObjectSet(Of DestinatariosTipoRegEnt)("DestinatariosTipoRegEnt")
            End If
            Return _DestinatariosTipoRegEnt
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for detalleminutas in the schema.
    ''' </summary>
    Public ReadOnly Property detalleminutas() As System.Data.Entity.Core.Objects.ObjectSet(Of detalleminutas)
        Get
            If _detalleminutas Is Nothing Then
                ' Deleting through this set takes effect in the store only on this context's
                ' SaveChanges.
                _detalleminutas = MyBase.CreateObjectSet(Of detalleminutas)("detalleminutas")
            End If
            Return _detalleminutas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for detallesfacturasemitidas in the schema.
    ''' </summary>
    Public ReadOnly Property detallesfacturasemitidas() As System.Data.Entity.Core.Objects.ObjectSet(Of detallesfacturasemitidas)
        Get
            If _detallesfacturasemitidas Is Nothing Then
                ' The returned set carries no filter; each LINQ query built on it is a new query
                ' object.
                _detallesfacturasemitidas = MyBase.CreateObjectSet(Of detallesfacturasemitidas)("detallesfacturasemitidas")
            End If
            Return _detallesfacturasemitidas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for DetallesFacturasRecibidas in the schema.
    ''' </summary>
    Public ReadOnly Property DetallesFacturasRecibidas() As System.Data.Entity.Core.Objects.ObjectSet(Of DetallesFacturasRecibidas)
        Get
            If _DetallesFacturasRecibidas Is Nothing Then
                ' detallesfacturasemitidas above and this set are independent; reading one does
                ' not create the other.
                _DetallesFacturasRecibidas = MyBase.CreateObjectSet(Of DetallesFacturasRecibidas)("DetallesFacturasRecibidas")
            End If
            Return _DetallesFacturasRecibidas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for detallesliquidaciones in the schema.
    ''' </summary>
    Public ReadOnly Property detallesliquidaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of detallesliquidaciones)
        Get
            If _detallesliquidaciones Is Nothing Then
                ' The literal is resolved against model metadata, so a missing store table fails
                ' only when a query runs.
                _detallesliquidaciones = MyBase.CreateObjectSet(Of detallesliquidaciones)("detallesliquidaciones")
            End If
            Return _detallesliquidaciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for detallesmovimientoscaja in the schema.
    ''' </summary>
    Public ReadOnly Property detallesmovimientoscaja() As System.Data.Entity.Core.Objects.ObjectSet(Of detallesmovimientoscaja)
        Get
            If _detallesmovimientoscaja Is Nothing Then
                ' Creation is deferred until this property is read, so contexts that never touch
                ' it skip the lookup.
                _detallesmovimientoscaja = MyBase.CreateObjectSet(Of detallesmovimientoscaja)("detallesmovimientoscaja")
            End If
            Return _detallesmovimientoscaja
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for direcciones in the schema.
    ''' </summary>
    Public ReadOnly Property direcciones() As System.Data.Entity.Core.Objects.ObjectSet(Of direcciones)
        Get
            If _direcciones Is Nothing Then
                ' After the first successful call, the field keeps the set for the life of the
                ' context.
                _direcciones = MyBase.CreateObjectSet(Of direcciones)("direcciones")
            End If
            Return _direcciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Documentos in the schema.
    ''' </summary>
    Public ReadOnly Property Documentos() As System.Data.Entity.Core.Objects.ObjectSet(Of Documentos)
        Get
            If _Documentos Is Nothing Then
                ' The set name and type must agree with the model's entity set, or CreateObjectSet
                ' throws.
                _Documentos = MyBase.CreateObjectSet(Of Documentos)("Documentos")
            End If
            Return _Documentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for documentosadjuntos in the schema.
    ''' </summary>
    Public ReadOnly Property documentosadjuntos() As System.Data.Entity.Core.Objects.ObjectSet(Of documentosadjuntos)
        Get
            If _documentosadjuntos Is Nothing Then
                ' Entities added through this set are tracked and inserted on SaveChanges of this
                ' context.
                _documentosadjuntos = MyBase.CreateObjectSet(Of documentosadjuntos)("documentosadjuntos")
            End If
            Return _documentosadjuntos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for documentosconsultas in the schema.
    ''' </summary>
    Public ReadOnly Property documentosconsultas() As System.Data.Entity.Core.Objects.ObjectSet(Of documentosconsultas)
        Get
            If _documentosconsultas Is Nothing Then
                ' The literal must match the entity set name exactly as the model declares it.
                _documentosconsultas = MyBase.CreateObjectSet(Of documentosconsultas)("documentosconsultas")
            End If
            Return _documentosconsultas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for duplicidades in the schema.
    ''' </summary>
    Public ReadOnly Property duplicidades() As System.Data.Entity.Core.Objects.ObjectSet(Of duplicidades)
        Get
            If _duplicidades Is Nothing Then
                ' A failed creation does not populate the field, so each read retries until it
                ' succeeds.
                _duplicidades = MyBase.CreateObjectSet(Of duplicidades)("duplicidades")
            End If
            Return _duplicidades
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for ejercicioscontables in the schema.
    ''' </summary>
    Public ReadOnly Property ejercicioscontables() As System.Data.Entity.Core.Objects.ObjectSet(Of ejercicioscontables)
        Get
            If _ejercicioscontables Is Nothing Then
                ' Queries from this set use its MergeOption; already tracked rows are kept unless
                ' that option is changed.
                _ejercicioscontables = MyBase.CreateObjectSet(Of ejercicioscontables)("ejercicioscontables")
            End If
            Return _ejercicioscontables
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for elecciones in the schema.
    ''' </summary>
    Public ReadOnly Property elecciones() As System.Data.Entity.Core.Objects.ObjectSet(Of elecciones)
        Get
            If _elecciones Is Nothing Then
                ' Creating the set needs only model metadata; no connection is opened here.
                _elecciones = MyBase.CreateObjectSet(Of elecciones)("elecciones")
            End If
            Return _elecciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Empresas in the schema.
    ''' </summary>
    Public ReadOnly Property Empresas() As System.Data.Entity.Core.Objects.ObjectSet(Of Empresas)
        Get
            If _Empresas Is Nothing Then
                ' The string names the conceptual set; the store table behind it comes from the
                ' mapping.
                _Empresas = MyBase.CreateObjectSet(Of Empresas)("Empresas")
            End If
            Return _Empresas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Entidades in the schema.
    ''' </summary>
    Public ReadOnly Property Entidades() As System.Data.Entity.Core.Objects.ObjectSet(Of Entidades)
        Get
            If _Entidades Is Nothing Then
                ' The type argument fixes the element type of queries run on this set.
                _Entidades = MyBase.CreateObjectSet(Of Entidades)("Entidades")
            End If
            Return _Entidades
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Enumeraciones in the schema.
    ''' </summary>
    Public ReadOnly Property Enumeraciones() As System.Data.Entity.Core.Objects.ObjectSet(Of Enumeraciones)
        Get
            If _Enumeraciones Is Nothing Then
                ' The same set instance is returned on each read, so options applied to it persist
                ' on this context.
                _Enumeraciones = MyBase.CreateObjectSet(Of Enumeraciones)("Enumeraciones")
            End If
            Return _Enumeraciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Errores in the schema.
    ''' </summary>
    Public ReadOnly Property Errores() As System.Data.Entity.Core.Objects.ObjectSet(Of Errores)
        Get
            If _Errores Is Nothing Then
                ' Errores entities added through this set are inserted on this context's
                ' SaveChanges.
                _Errores = MyBase.CreateObjectSet(Of Errores)("Errores")
            End If
            Return _Errores
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for estadosap in the schema.
    ''' </summary>
    Public ReadOnly Property estadosap() As System.Data.Entity.Core.Objects.ObjectSet(Of estadosap)
        Get
            If _estadosap Is Nothing Then
                ' Renaming the estadosap set in the model requires the same change in this
                ' literal.
                _estadosap = MyBase.CreateObjectSet(Of estadosap)("estadosap")
            End If
            Return _estadosap
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for estadoscolegio in the schema.
    ''' </summary>
    Public ReadOnly Property estadoscolegio() As System.Data.Entity.Core.Objects.ObjectSet(Of estadoscolegio)
        Get
            If _estadoscolegio Is Nothing Then
                ' The entity set name must exist in the default container; a mismatch throws at
                ' first read.
                _estadoscolegio = MyBase.CreateObjectSet(Of estadoscolegio)("estadoscolegio")
            End If
            Return _estadoscolegio
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for EstructuraDocumentoBase in the schema.
    ''' </summary>
    Public ReadOnly Property EstructuraDocumentoBase() As System.Data.Entity.Core.Objects.ObjectSet(Of EstructuraDocumentoBase)
        Get
            If _EstructuraDocumentoBase Is Nothing Then
                ' EstructuraDocumentoBase and estructurasdocumentos below are separate sets with
                ' separate fields.
                _EstructuraDocumentoBase = MyBase.CreateObjectSet(Of EstructuraDocumentoBase)("EstructuraDocumentoBase")
            End If
            Return _EstructuraDocumentoBase
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for estructurasdocumentos in the schema.
    ''' </summary>
    Public ReadOnly Property estructurasdocumentos() As System.Data.Entity.Core.Objects.ObjectSet(Of estructurasdocumentos)
        Get
            If _estructurasdocumentos Is Nothing Then
                ' The literal must be spelled exactly as the model's entity set name.
                _estructurasdocumentos = MyBase.CreateObjectSet(Of estructurasdocumentos)("estructurasdocumentos")
            End If
            Return _estructurasdocumentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for etiquetaspublicacionesweb in the schema.
    ''' </summary>
    Public ReadOnly Property etiquetaspublicacionesweb() As System.Data.Entity.Core.Objects.ObjectSet(Of etiquetaspublicacionesweb)
        Get
            If _etiquetaspublicacionesweb Is Nothing Then
                ' Until this line succeeds once, no set object exists for this property.
                _etiquetaspublicacionesweb = MyBase.CreateObjectSet(Of etiquetaspublicacionesweb)("etiquetaspublicacionesweb")
            End If
            Return _etiquetaspublicacionesweb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for ExcepcionesHorarios in the schema.
    ''' </summary>
    Public ReadOnly Property ExcepcionesHorarios() As System.Data.Entity.Core.Objects.ObjectSet(Of ExcepcionesHorarios)
        Get
            If _ExcepcionesHorarios Is Nothing Then
                ' ExcepcionesHorarios and excepcioneshorariosdepartamentos below are independent
                ' sets.
                _ExcepcionesHorarios = MyBase.CreateObjectSet(Of ExcepcionesHorarios)("ExcepcionesHorarios")
            End If
            Return _ExcepcionesHorarios
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for excepcioneshorariosdepartamentos in the schema.
    ''' </summary>
    Public ReadOnly Property excepcioneshorariosdepartamentos() As System.Data.Entity.Core.Objects.ObjectSet(Of excepcioneshorariosdepartamentos)
        Get
            If _excepcioneshorariosdepartamentos Is Nothing Then
                ' The set is created only when this property is first read on this context.
                _excepcioneshorariosdepartamentos = MyBase.CreateObjectSet(Of excepcioneshorariosdepartamentos)("excepcioneshorariosdepartamentos")
            End If
            Return _excepcioneshorariosdepartamentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for expedientescolegiados in the schema.
    ''' </summary>
    Public ReadOnly Property expedientescolegiados() As System.Data.Entity.Core.Objects.ObjectSet(Of expedientescolegiados)
        Get
            If _expedientescolegiados Is Nothing Then
                ' Entities read through this set stay tracked by this context until it is disposed
                ' or they are detached.
                _expedientescolegiados = MyBase.CreateObjectSet(Of expedientescolegiados)("expedientescolegiados")
            End If
            Return _expedientescolegiados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for extractosbancarios in the schema.
    ''' </summary>
    Public ReadOnly Property extractosbancarios() As System.Data.Entity.Core.Objects.ObjectSet(Of extractosbancarios)
        Get
            If _extractosbancarios Is Nothing Then
                ' Holding the returned set runs no query; enumeration does.
                _extractosbancarios = MyBase.CreateObjectSet(Of extractosbancarios)("extractosbancarios")
            End If
            Return _extractosbancarios
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for facturasemitidas in the schema.
    ''' </summary>
    Public ReadOnly Property facturasemitidas() As System.Data.Entity.Core.Objects.ObjectSet(Of facturasemitidas)
        Get
            If _facturasemitidas Is Nothing Then
                ' facturasemitidas and FacturasRecibidas below are separate sets, each with its
                ' own cached instance.
                _facturasemitidas = MyBase.CreateObjectSet(Of facturasemitidas)("facturasemitidas")
            End If
            Return _facturasemitidas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FacturasRecibidas in the schema.
    ''' </summary>
    Public ReadOnly Property FacturasRecibidas() As System.Data.Entity.Core.Objects.ObjectSet(Of FacturasRecibidas)
        Get
            If _FacturasRecibidas Is Nothing Then
                ' The type argument must be the entity type of this set, or CreateObjectSet
                ' throws.
                _FacturasRecibidas = MyBase.CreateObjectSet(Of FacturasRecibidas)("FacturasRecibidas")
            End If
            Return _FacturasRecibidas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Fases in the schema.
    ''' </summary>
    Public ReadOnly Property Fases() As System.Data.Entity.Core.Objects.ObjectSet(Of Fases)
        Get
            If _Fases Is Nothing Then
                ' Fases and fasescostesvisado below are independent sets created on separate
                ' reads.
                _Fases = MyBase.CreateObjectSet(Of Fases)("Fases")
            End If
            Return _Fases
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for fasescostesvisado in the schema.
    ''' </summary>
    Public ReadOnly Property fasescostesvisado() As System.Data.Entity.Core.Objects.ObjectSet(Of fasescostesvisado)
        Get
            If _fasescostesvisado Is Nothing Then
                ' The literal must follow any rename of this entity set in the model.
                _fasescostesvisado = MyBase.CreateObjectSet(Of fasescostesvisado)("fasescostesvisado")
            End If
            Return _fasescostesvisado
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Favoritos in the schema.
    ''' </summary>
    Public ReadOnly Property Favoritos() As System.Data.Entity.Core.Objects.ObjectSet(Of Favoritos)
        Get
            If _Favoritos Is Nothing Then
                ' Once created, the set is reused on every later read of this property.
                _Favoritos = MyBase.CreateObjectSet(Of Favoritos)("Favoritos")
            End If
            Return _Favoritos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Ficheros in the schema.
    ''' </summary>
    Public ReadOnly Property Ficheros() As System.Data.Entity.Core.Objects.ObjectSet(Of Ficheros)
        Get
            If _Ficheros Is Nothing Then
                ' Entities added through this set are inserted on this context's SaveChanges.
                _Ficheros = MyBase.CreateObjectSet(Of Ficheros)("Ficheros")
            End If
            Return _Ficheros
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FicherosColegiados in the schema.
    ''' </summary>
    Public ReadOnly Property FicherosColegiados() As System.Data.Entity.Core.Objects.ObjectSet(Of FicherosColegiados)
        Get
            If _FicherosColegiados Is Nothing Then
                ' The name must match the model exactly; FicherosColegiados and
                ' FicherosColegiadosSolicitados are different sets.
                _FicherosColegiados = MyBase.CreateObjectSet(Of FicherosColegiados)("FicherosColegiados")
            End If
            Return _FicherosColegiados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FicherosColegiadosSolicitados in the schema.
    ''' </summary>
    Public ReadOnly Property FicherosColegiadosSolicitados() As System.Data.Entity.Core.Objects.ObjectSet(Of FicherosColegiadosSolicitados)
        Get
            If _FicherosColegiadosSolicitados Is Nothing Then
                ' A failed lookup leaves the field Nothing, and the next read repeats the attempt.
                _FicherosColegiadosSolicitados = MyBase.CreateObjectSet(Of FicherosColegiadosSolicitados)("FicherosColegiadosSolicitados")
            End If
            Return _FicherosColegiadosSolicitados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FicherosColegio in the schema.
    ''' </summary>
    Public ReadOnly Property FicherosColegio() As System.Data.Entity.Core.Objects.ObjectSet(Of FicherosColegio)
        Get
            If _FicherosColegio Is Nothing Then
                ' FicherosColegio and FicherosColegioSolicitados below are separate sets with
                ' separate fields.
                _FicherosColegio = MyBase.CreateObjectSet(Of FicherosColegio)("FicherosColegio")
            End If
            Return _FicherosColegio
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FicherosColegioSolicitados in the schema.
    ''' </summary>
    Public ReadOnly Property FicherosColegioSolicitados() As System.Data.Entity.Core.Objects.ObjectSet(Of FicherosColegioSolicitados)
        Get
            If _FicherosColegioSolicitados Is Nothing Then
                ' The string names an entity set in the default container and must match it
                ' exactly.
                _FicherosColegioSolicitados = MyBase.CreateObjectSet(Of FicherosColegioSolicitados)("FicherosColegioSolicitados")
            End If
            Return _FicherosColegioSolicitados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for ficherosconfiguracion in the schema.
    ''' </summary>
    Public ReadOnly Property ficherosconfiguracion() As System.Data.Entity.Core.Objects.ObjectSet(Of ficherosconfiguracion)
        Get
            If _ficherosconfiguracion Is Nothing Then
                ' The set name is resolved against model metadata, not against the database.
                _ficherosconfiguracion = MyBase.CreateObjectSet(Of ficherosconfiguracion)("ficherosconfiguracion")
            End If
            Return _ficherosconfiguracion
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FicherosWeb in the schema.
    ''' </summary>
    Public ReadOnly Property FicherosWeb() As System.Data.Entity.Core.Objects.ObjectSet(Of FicherosWeb)
        Get
            If _FicherosWeb Is Nothing Then
                ' The type argument fixes the element type; queries on the set yield FicherosWeb
                ' entities.
                _FicherosWeb = MyBase.CreateObjectSet(Of FicherosWeb)("FicherosWeb")
            End If
            Return _FicherosWeb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Fiestas in the schema.
    ''' </summary>
    Public ReadOnly Property Fiestas() As System.Data.Entity.Core.Objects.ObjectSet(Of Fiestas)
        Get
            If _Fiestas Is Nothing Then
                ' Creating the set opens no connection; only enumeration of a query does.
                _Fiestas = MyBase.CreateObjectSet(Of Fiestas)("Fiestas")
            End If
            Return _Fiestas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Firmantes in the schema.
    ''' </summary>
    Public ReadOnly Property Firmantes() As System.Data.Entity.Core.Objects.ObjectSet(Of Firmantes)
        Get
            If _Firmantes Is Nothing Then
                ' Firmantes and FirmantesRegistro below are independent sets, each lazily created.
                _Firmantes = MyBase.CreateObjectSet(Of Firmantes)("Firmantes")
            End If
            Return _Firmantes
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for FirmantesRegistro in the schema.
    ''' </summary>
    Public ReadOnly Property FirmantesRegistro() As System.Data.Entity.Core.Objects.ObjectSet(Of FirmantesRegistro)
        Get
            If _FirmantesRegistro Is Nothing Then
                ' The literal must equal the model's entity set name for FirmantesRegistro.
                _FirmantesRegistro = MyBase.CreateObjectSet(Of FirmantesRegistro)("FirmantesRegistro")
            End If
            Return _FirmantesRegistro
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gestionescolegiados in the schema.
    ''' </summary>
    Public ReadOnly Property gestionescolegiados() As System.Data.Entity.Core.Objects.ObjectSet(Of gestionescolegiados)
        Get
            If _gestionescolegiados Is Nothing Then
                ' Entities read through this set are attached to and tracked by this context.
                _gestionescolegiados = MyBase.CreateObjectSet(Of gestionescolegiados)("gestionescolegiados")
            End If
            Return _gestionescolegiados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gestionesdocumentos in the schema.
    ''' </summary>
    Public ReadOnly Property gestionesdocumentos() As System.Data.Entity.Core.Objects.ObjectSet(Of gestionesdocumentos)
        Get
            If _gestionesdocumentos Is Nothing Then
                ' The same set instance is returned on every read after the first.
                _gestionesdocumentos = MyBase.CreateObjectSet(Of gestionesdocumentos)("gestionesdocumentos")
            End If
            Return _gestionesdocumentos
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gestionesexpediente in the schema.
    ''' </summary>
    Public ReadOnly Property gestionesexpediente() As System.Data.Entity.Core.Objects.ObjectSet(Of gestionesexpediente)
        Get
            If _gestionesexpediente Is Nothing Then
                ' A name not found in the model makes CreateObjectSet throw at first read.
                _gestionesexpediente = MyBase.CreateObjectSet(Of gestionesexpediente)("gestionesexpediente")
            End If
            Return _gestionesexpediente
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gestionestramites in the schema.
    ''' </summary>
    Public ReadOnly Property gestionestramites() As System.Data.Entity.Core.Objects.ObjectSet(Of gestionestramites)
        Get
            If _gestionestramites Is Nothing Then
                ' Objects deleted through this set are removed only on this context's SaveChanges.
                _gestionestramites = MyBase.CreateObjectSet(Of gestionestramites)("gestionestramites")
            End If
            Return _gestionestramites
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gruposcostesvisado in the schema.
    ''' </summary>
    Public ReadOnly Property gruposcostesvisado() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposcostesvisado)
        Get
            If _gruposcostesvisado Is Nothing Then
                ' The string names the conceptual set; the store table behind it is chosen by the
                ' mapping.
                _gruposcostesvisado = MyBase.CreateObjectSet(Of gruposcostesvisado)("gruposcostesvisado")
            End If
            Return _gruposcostesvisado
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for GruposEnumeraciones in the schema.
    ''' </summary>
    Public ReadOnly Property GruposEnumeraciones() As System.Data.Entity.Core.Objects.ObjectSet(Of GruposEnumeraciones)
        Get
            If _GruposEnumeraciones Is Nothing Then
                ' The type argument and the set name must refer to the same entity set.
                _GruposEnumeraciones = MyBase.CreateObjectSet(Of GruposEnumeraciones)("GruposEnumeraciones")
            End If
            Return _GruposEnumeraciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gruposmenus in the schema.
    ''' </summary>
    Public ReadOnly Property gruposmenus() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposmenus)
        Get
            If _gruposmenus Is Nothing Then
                ' This set is created only when first read; unused sets are never built.
                _gruposmenus = MyBase.CreateObjectSet(Of gruposmenus)("gruposmenus")
            End If
            Return _gruposmenus
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gruposnotasvisado in the schema.
    ''' </summary>
    Public ReadOnly Property gruposnotasvisado() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposnotasvisado)
        Get
            If _gruposnotasvisado Is Nothing Then
                ' The literal must be changed together with any rename of this set in the model.
                _gruposnotasvisado = MyBase.CreateObjectSet(Of gruposnotasvisado)("gruposnotasvisado")
            End If
            Return _gruposnotasvisado
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for GruposTrabajo in the schema.
    ''' </summary>
    Public ReadOnly Property GruposTrabajo() As System.Data.Entity.Core.Objects.ObjectSet(Of GruposTrabajo)
        Get
            If _GruposTrabajo Is Nothing Then
                ' Queries on this set use its MergeOption, AppendOnly unless changed on the cached
                ' instance.
                _GruposTrabajo = MyBase.CreateObjectSet(Of GruposTrabajo)("GruposTrabajo")
            End If
            Return _GruposTrabajo
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gruposusuarios in the schema.
    ''' </summary>
    Public ReadOnly Property gruposusuarios() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposusuarios)
        Get
            If _gruposusuarios Is Nothing Then
                ' gruposusuarios and gruposusuariosaetas below are separate sets with their own
                ' fields.
                _gruposusuarios = MyBase.CreateObjectSet(Of gruposusuarios)("gruposusuarios")
            End If
            Return _gruposusuarios
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for gruposusuariosaetas in the schema.
    ''' </summary>
    Public ReadOnly Property gruposusuariosaetas() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposusuariosaetas)
        Get
            If _gruposusuariosaetas Is Nothing Then
                ' The entity set name must match the model exactly, or each read throws.
                _gruposusuariosaetas = MyBase.CreateObjectSet(Of gruposusuariosaetas)("gruposusuariosaetas")
            End If
            Return _gruposusuariosaetas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for historicoestadostramites in the schema.
    ''' </summary>
    Public ReadOnly Property historicoestadostramites() As System.Data.Entity.Core.Objects.ObjectSet(Of historicoestadostramites)
        Get
            If _historicoestadostramites Is Nothing Then
                ' historicoestadostramites and historicosestados below are independent sets.
                _historicoestadostramites = MyBase.CreateObjectSet(Of historicoestadostramites)("historicoestadostramites")
            End If
            Return _historicoestadostramites
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for historicosestados in the schema.
    ''' </summary>
    Public ReadOnly Property historicosestados() As System.Data.Entity.Core.Objects.ObjectSet(Of historicosestados)
        Get
            If _historicosestados Is Nothing Then
                ' Entities added here are inserted when this context's SaveChanges runs.
                _historicosestados = MyBase.CreateObjectSet(Of historicosestados)("historicosestados")
            End If
            Return _historicosestados
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for HistoricoWeb in the schema.
    ''' </summary>
    Public ReadOnly Property HistoricoWeb() As System.Data.Entity.Core.Objects.ObjectSet(Of HistoricoWeb)
        Get
            If _HistoricoWeb Is Nothing Then
                ' The returned set carries no filter; LINQ queries built on it are new objects.
                _HistoricoWeb = MyBase.CreateObjectSet(Of HistoricoWeb)("HistoricoWeb")
            End If
            Return _HistoricoWeb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Horarios in the schema.
    ''' </summary>
    Public ReadOnly Property Horarios() As System.Data.Entity.Core.Objects.ObjectSet(Of Horarios)
        Get
            If _Horarios Is Nothing Then
                ' Horarios and HorariosPersonas below are separate sets, each created on its own
                ' first read.
                _Horarios = MyBase.CreateObjectSet(Of Horarios)("Horarios")
            End If
            Return _Horarios
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for HorariosPersonas in the schema.
    ''' </summary>
    Public ReadOnly Property HorariosPersonas() As System.Data.Entity.Core.Objects.ObjectSet(Of HorariosPersonas)
        Get
            If _HorariosPersonas Is Nothing Then
                ' The literal must be spelled exactly as the model's entity set name.
                _HorariosPersonas = MyBase.CreateObjectSet(Of HorariosPersonas)("HorariosPersonas")
            End If
            Return _HorariosPersonas
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for HorasExtras in the schema.
    ''' </summary>
    Public ReadOnly Property HorasExtras() As System.Data.Entity.Core.Objects.ObjectSet(Of HorasExtras)
        Get
            If _HorasExtras Is Nothing Then
                ' The set is cached once per context, and each context instance has its own.
                _HorasExtras = MyBase.CreateObjectSet(Of HorasExtras)("HorasExtras")
            End If
            Return _HorasExtras
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for HorasMes in the schema.
    ''' </summary>
    Public ReadOnly Property HorasMes() As System.Data.Entity.Core.Objects.ObjectSet(Of HorasMes)
        Get
            If _HorasMes Is Nothing Then
                ' Creation uses only model metadata; the database is first reached on enumeration.
                _HorasMes = MyBase.CreateObjectSet(Of HorasMes)("HorasMes")
            End If
            Return _HorasMes
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for IncidenciasControlHorario in the schema.
    ''' </summary>
    Public ReadOnly Property IncidenciasControlHorario() As System.Data.Entity.Core.Objects.ObjectSet(Of IncidenciasControlHorario)
        Get
            If _IncidenciasControlHorario Is Nothing Then
                ' The type argument must match the entity type of this set, or the call throws.
                _IncidenciasControlHorario = MyBase.CreateObjectSet(Of IncidenciasControlHorario)("IncidenciasControlHorario")
            End If
            Return _IncidenciasControlHorario
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for informescontables in the schema.
    ''' </summary>
    Public ReadOnly Property informescontables() As System.Data.Entity.Core.Objects.ObjectSet(Of informescontables)
        Get
            If _informescontables Is Nothing Then
                ' Entities read through this set are tracked by this context until it is disposed
                ' or they are detached.
                _informescontables = MyBase.CreateObjectSet(Of informescontables)("informescontables")
            End If
            Return _informescontables
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for inscripcionesperitosyforenses in the schema.
    ''' </summary>
    Public ReadOnly Property inscripcionesperitosyforenses() As System.Data.Entity.Core.Objects.ObjectSet(Of inscripcionesperitosyforenses)
        Get
            If _inscripcionesperitosyforenses Is Nothing Then
                ' A rename of this entity set in the model must be mirrored in the literal.
                _inscripcionesperitosyforenses = MyBase.CreateObjectSet(Of inscripcionesperitosyforenses)("inscripcionesperitosyforenses")
            End If
            Return _inscripcionesperitosyforenses
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for InventarioArchivo in the schema.
    ''' </summary>
    Public ReadOnly Property InventarioArchivo() As System.Data.Entity.Core.Objects.ObjectSet(Of InventarioArchivo)
        Get
            If _InventarioArchivo Is Nothing Then
                ' After the first success, the field holds the set for the context's lifetime.
                _InventarioArchivo = MyBase.CreateObjectSet(Of InventarioArchivo)("InventarioArchivo")
            End If
            Return _InventarioArchivo
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for liquidaciones in the schema.
    ''' </summary>
    Public ReadOnly Property liquidaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of liquidaciones)
        Get
            If _liquidaciones Is Nothing Then
                ' Objects added through this set are inserted on this context's SaveChanges.
                _liquidaciones = MyBase.CreateObjectSet(Of liquidaciones)("liquidaciones")
            End If
            Return _liquidaciones
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for LoginWeb in the schema.
    ''' </summary>
    Public ReadOnly Property LoginWeb() As System.Data.Entity.Core.Objects.ObjectSet(Of LoginWeb)
        Get
            If _LoginWeb Is Nothing Then
                ' The string must name an entity set in the default container, matched exactly.
                _LoginWeb = MyBase.CreateObjectSet(Of LoginWeb)("LoginWeb")
            End If
            Return _LoginWeb
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for Logs in the schema.
    ''' </summary>
    Public ReadOnly Property Logs() As System.Data.Entity.Core.Objects.ObjectSet(Of Logs)
        Get
            If _Logs Is Nothing Then
                ' Logs and logsaccesos below are separate sets with separate cached instances.
                _Logs = MyBase.CreateObjectSet(Of Logs)("Logs")
            End If
            Return _Logs
        End Get
    End Property

    ''' <summary>
    ''' There are no comments for logsaccesos in the schema.
    ''' </summary>
    Public ReadOnly Property logsaccesos() As System.Data.Entity.Core.Objects.ObjectSet(Of logsaccesos)
        Get
            If _logsaccesos Is Nothing Then
                ' As with every set here, creation happens once, on the first read, and a failure
                ' leaves the field Nothing for a retry.
                _logsaccesos = MyBase.CreateObjectSet(Of logsaccesos)("logsaccesos")
            End If
            Return _logsaccesos
        End Get
    End Property

#End Region

End Class
