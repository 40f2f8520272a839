' Registers new objects with an Entity Framework object context and calls function imports of the
' model through typed wrappers. Each AddTo method passes its argument to ObjectContext.AddObject
' under a hard-coded entity set name. That only marks the object as Added; the insert is issued
' later, when SaveChanges runs on the same context. Each sp_ wrapper turns its arguments into
' ObjectParameter objects, using a typed parameter with no value whenever an argument is Nothing,
' and passes them to ExecuteFunction under a function import name. Wrappers returning Integer get
' the affected-row count that ExecuteFunction reports, while the others return an ObjectResult
' that is read lazily.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Tracks relojes as a new object in the set named by the literal. The literal must match an
    ''' entity set declared in the model's container; a name the model does not define makes
    ''' AddObject throw instead of adding anything. Related objects reachable from relojes that the
    ''' context does not yet track are added along with it.
    ''' </summary>
    Public Sub AddToRelojes(ByVal relojes As Relojes)
        MyBase.AddObject("Relojes", relojes)
    End Sub

    ''' <summary>
    ''' Passing Nothing makes AddObject throw, so callers must construct the object first. No
    ''' database round trip happens in this call: the row is written by the next SaveChanges, and if
    ''' that save fails the object stays in the Added state.
    ''' </summary>
    Public Sub AddToseriesfacturas(ByVal seriesfacturas As seriesfacturas)
        MyBase.AddObject("seriesfacturas", seriesfacturas)
    End Sub

    Public Sub AddToservicioscoas(ByVal servicioscoas As servicioscoas)
        MyBase.AddObject("servicioscoas", servicioscoas)
    End Sub

    ''' <summary>
    ''' After this call the object carries a temporary EntityKey. Store-generated key values replace
    ''' it only once SaveChanges has inserted the row, so code that reads the key must wait until
    ''' after the save.
    ''' </summary>
    Public Sub AddToSesionControlHorario(ByVal sesionControlHorario As SesionControlHorario)
        MyBase.AddObject("SesionControlHorario", sesionControlHorario)
    End Sub

    ''' <summary>
    ''' Until SaveChanges runs, the new object is visible in the context's ObjectStateManager as
    ''' Added. Queries sent to the database do not see it, because they read only stored rows.
    ''' </summary>
    Public Sub AddToSesiones(ByVal sesiones As Sesiones)
        MyBase.AddObject("Sesiones", sesiones)
    End Sub

    Public Sub AddTosituacionestramites(ByVal situacionestramites As situacionestramites)
        MyBase.AddObject("situacionestramites", situacionestramites)
    End Sub

    ''' <summary>
    ''' The string literal selects the entity set, not the parameter's type. Changing the literal
    ''' alone redirects the object to another set, and AddObject rejects it if that set's element
    ''' type does not accept a Sociedades object.
    ''' </summary>
    Public Sub AddToSociedades(ByVal sociedades As Sociedades)
        MyBase.AddObject("Sociedades", sociedades)
    End Sub

    Public Sub AddTosolicitudesvotosporcorreo(ByVal solicitudesvotosporcorreo As solicitudesvotosporcorreo)
        MyBase.AddObject("solicitudesvotosporcorreo", solicitudesvotosporcorreo)
    End Sub

    Public Sub AddTosubgrupocostesvisado(ByVal subgrupocostesvisado As subgrupocostesvisado)
        MyBase.AddObject("subgrupocostesvisado", subgrupocostesvisado)
    End Sub

    Public Sub AddTosuscripciones(ByVal suscripciones As suscripciones)
        MyBase.AddObject("suscripciones", suscripciones)
    End Sub

    ''' <summary>
    ''' The pending insert exists only in this context's change tracker. Disposing the context, or
    ''' detaching the object before SaveChanges, discards it.
    ''' </summary>
    Public Sub AddTotablas(ByVal tablas As tablas)
        MyBase.AddObject("tablas", tablas)
    End Sub

    Public Sub AddTotalones(ByVal talones As talones)
        MyBase.AddObject("talones", talones)
    End Sub

    Public Sub AddToTarjetas(ByVal tarjetas As Tarjetas)
        MyBase.AddObject("Tarjetas", tarjetas)
    End Sub

    Public Sub AddTotiposactuacionestramites(ByVal tiposactuacionestramites As tiposactuacionestramites)
        MyBase.AddObject("tiposactuacionestramites", tiposactuacionestramites)
    End Sub

    ''' <summary>
    ''' Like the other AddTo methods, this one returns nothing and reports no outcome. Success or
    ''' failure of the insert surfaces only as the result or exception of the later SaveChanges
    ''' call.
    ''' </summary>
    Public Sub AddTotiposactuacionestramitessiguientes(ByVal tiposactuacionestramitessiguientes As tiposactuacionestramitessiguientes)
        MyBase.AddObject("tiposactuacionestramitessiguientes", tiposactuacionestramitessiguientes)
    End Sub

    Public Sub AddToTiposCategoriasPublicacionesWeb(ByVal tiposCategoriasPublicacionesWeb As TiposCategoriasPublicacionesWeb)
        MyBase.AddObject("TiposCategoriasPublicacionesWeb", tiposCategoriasPublicacionesWeb)
    End Sub

    Public Sub AddToTiposDocL(ByVal tiposDocL As TiposDocL)
        MyBase.AddObject("TiposDocL", tiposDocL)
    End Sub

    ''' <summary>
    ''' Objects added through different AddTo methods in one unit of work are saved together by a
    ''' single SaveChanges call. That call orders the inserts to satisfy the relationships the model
    ''' maps between them, not the order of the AddTo calls.
    ''' </summary>
    Public Sub AddToTiposDocumentos(ByVal tiposDocumentos As TiposDocumentos)
        MyBase.AddObject("TiposDocumentos", tiposDocumentos)
    End Sub

    Public Sub AddTotiposdocumentosSOLDEREL(ByVal tiposdocumentosSOLDEREL As tiposdocumentosSOLDEREL)
        MyBase.AddObject("tiposdocumentosSOLDEREL", tiposdocumentosSOLDEREL)
    End Sub

    Public Sub AddTotiposnotasvisado(ByVal tiposnotasvisado As tiposnotasvisado)
        MyBase.AddObject("tiposnotasvisado", tiposnotasvisado)
    End Sub

    Public Sub AddToTiposRegistroEntrada(ByVal tiposRegistroEntrada As TiposRegistroEntrada)
        MyBase.AddObject("TiposRegistroEntrada", tiposRegistroEntrada)
    End Sub

    Public Sub AddToTiposRegistroSalida(ByVal tiposRegistroSalida As TiposRegistroSalida)
        MyBase.AddObject("TiposRegistroSalida", tiposRegistroSalida)
    End Sub

    Public Sub AddToTrabajos(ByVal trabajos As Trabajos)
        MyBase.AddObject("Trabajos", trabajos)
    End Sub

    Public Sub AddTotramitacioneslicencias(ByVal tramitacioneslicencias As tramitacioneslicencias)
        MyBase.AddObject("tramitacioneslicencias", tramitacioneslicencias)
    End Sub

    Public Sub AddTotramites(ByVal tramites As tramites)
        MyBase.AddObject("tramites", tramites)
    End Sub

    Public Sub AddTousosdesglosedocumentos(ByVal usosdesglosedocumentos As usosdesglosedocumentos)
        MyBase.AddObject("usosdesglosedocumentos", usosdesglosedocumentos)
    End Sub

    Public Sub AddTousuarios(ByVal usuarios As usuarios)
        MyBase.AddObject("usuarios", usuarios)
    End Sub

    Public Sub AddTousuariossaetas(ByVal usuariossaetas As usuariossaetas)
        MyBase.AddObject("usuariossaetas", usuariossaetas)
    End Sub

    Public Sub AddToValidadoresRegistroSalida(ByVal validadoresRegistroSalida As ValidadoresRegistroSalida)
        MyBase.AddObject("ValidadoresRegistroSalida", validadoresRegistroSalida)
    End Sub

    Public Sub AddToValidadoresTiposRegistroSalida(ByVal validadoresTiposRegistroSalida As ValidadoresTiposRegistroSalida)
        MyBase.AddObject("ValidadoresTiposRegistroSalida", validadoresTiposRegistroSalida)
    End Sub

    Public Sub AddTovalorestablas(ByVal valorestablas As valorestablas)
        MyBase.AddObject("valorestablas", valorestablas)
    End Sub

    Public Sub AddToEmplazamientos(ByVal emplazamientos As Emplazamientos)
        MyBase.AddObject("Emplazamientos", emplazamientos)
    End Sub

    Public Sub AddToestadisticas(ByVal estadisticas As estadisticas)
        MyBase.AddObject("estadisticas", estadisticas)
    End Sub

    Public Sub AddToServidores(ByVal servidores As Servidores)
        MyBase.AddObject("Servidores", servidores)
    End Sub

    Public Sub AddToColegiadosSERVU(ByVal colegiadosSERVU As ColegiadosSERVU)
        MyBase.AddObject("ColegiadosSERVU", colegiadosSERVU)
    End Sub

    ''' <summary>
    ''' Entity set names keep their exact spelling and casing from the model, as in prueba, prueba1
    ''' and pureba3. Each literal has to stay identical to its declaration for the set lookup to
    ''' succeed.
    ''' </summary>
    Public Sub AddToprueba(ByVal prueba As prueba)
        MyBase.AddObject("prueba", prueba)
    End Sub

    Public Sub AddToprueba1(ByVal prueba1 As prueba1)
        MyBase.AddObject("prueba1", prueba1)
    End Sub

    Public Sub AddTopruebacol(ByVal pruebacol As pruebacol)
        MyBase.AddObject("pruebacol", pruebacol)
    End Sub

    Public Sub AddTopureba3(ByVal pureba3 As pureba3)
        MyBase.AddObject("pureba3", pureba3)
    End Sub

    Public Sub AddTotSEVCEU(ByVal tSEVCEU As tSEVCEU)
        MyBase.AddObject("tSEVCEU", tSEVCEU)
    End Sub

    ''' <summary>
    ''' AddObject only checks that the named set exists and accepts the type. Whether the later
    ''' SaveChanges can write this object depends on the storage mapping the model defines for the
    ''' set.
    ''' </summary>
    Public Sub AddTov_act_pendientes(ByVal v_act_pendientes As v_act_pendientes)
        MyBase.AddObject("v_act_pendientes", v_act_pendientes)
    End Sub

    Public Sub AddTov_Arquitectos_Trabajos(ByVal v_Arquitectos_Trabajos As v_Arquitectos_Trabajos)
        MyBase.AddObject("v_Arquitectos_Trabajos", v_Arquitectos_Trabajos)
    End Sub

    Public Sub AddToV_Colegiados_DP(ByVal v_Colegiados_DP As V_Colegiados_DP)
        MyBase.AddObject("V_Colegiados_DP", v_Colegiados_DP)
    End Sub

    Public Sub AddTov_CorreosReducidos(ByVal v_CorreosReducidos As v_CorreosReducidos)
        MyBase.AddObject("v_CorreosReducidos", v_CorreosReducidos)
    End Sub

    Public Sub AddTov_documentos_colegiados(ByVal v_documentos_colegiados As v_documentos_colegiados)
        MyBase.AddObject("v_documentos_colegiados", v_documentos_colegiados)
    End Sub

    Public Sub AddTov_documentos_completos(ByVal v_documentos_completos As v_documentos_completos)
        MyBase.AddObject("v_documentos_completos", v_documentos_completos)
    End Sub

    Public Sub AddTov_documentos_completosn(ByVal v_documentos_completosn As v_documentos_completosn)
        MyBase.AddObject("v_documentos_completosn", v_documentos_completosn)
    End Sub

    Public Sub AddTov_documentos_promotores(ByVal v_documentos_promotores As v_documentos_promotores)
        MyBase.AddObject("v_documentos_promotores", v_documentos_promotores)
    End Sub

    Public Sub AddTov_DocumentosAgrupadosPromotores(ByVal v_DocumentosAgrupadosPromotores As v_DocumentosAgrupadosPromotores)
        MyBase.AddObject("v_DocumentosAgrupadosPromotores", v_DocumentosAgrupadosPromotores)
    End Sub

    Public Sub AddTov_DocumentosPromotores(ByVal v_DocumentosPromotores As v_DocumentosPromotores)
        MyBase.AddObject("v_DocumentosPromotores", v_DocumentosPromotores)
    End Sub

    Public Sub AddTov_FacturasColegiadoEmitidas(ByVal v_FacturasColegiadoEmitidas As v_FacturasColegiadoEmitidas)
        MyBase.AddObject("v_FacturasColegiadoEmitidas", v_FacturasColegiadoEmitidas)
    End Sub

    Public Sub AddTov_ficherosreducidos(ByVal v_ficherosreducidos As v_ficherosreducidos)
        MyBase.AddObject("v_ficherosreducidos", v_ficherosreducidos)
    End Sub

    Public Sub AddTov_hp_asociados(ByVal v_hp_asociados As v_hp_asociados)
        MyBase.AddObject("v_hp_asociados", v_hp_asociados)
    End Sub

    Public Sub AddTov_hp_avisoscolegiados(ByVal v_hp_avisoscolegiados As v_hp_avisoscolegiados)
        MyBase.AddObject("v_hp_avisoscolegiados", v_hp_avisoscolegiados)
    End Sub

    Public Sub AddTov_hp_avisossociedades(ByVal v_hp_avisossociedades As v_hp_avisossociedades)
        MyBase.AddObject("v_hp_avisossociedades", v_hp_avisossociedades)
    End Sub

    Public Sub AddTov_hp_colegiados(ByVal v_hp_colegiados As v_hp_colegiados)
        MyBase.AddObject("v_hp_colegiados", v_hp_colegiados)
    End Sub

    Public Sub AddTov_hp_detallesfacturasemitidas(ByVal v_hp_detallesfacturasemitidas As v_hp_detallesfacturasemitidas)
        MyBase.AddObject("v_hp_detallesfacturasemitidas", v_hp_detallesfacturasemitidas)
    End Sub

    Public Sub AddTov_hp_detallesmovimientoscaja(ByVal v_hp_detallesmovimientoscaja As v_hp_detallesmovimientoscaja)
        MyBase.AddObject("v_hp_detallesmovimientoscaja", v_hp_detallesmovimientoscaja)
    End Sub

    Public Sub AddTov_hp_expedientescolegiados(ByVal v_hp_expedientescolegiados As v_hp_expedientescolegiados)
        MyBase.AddObject("v_hp_expedientescolegiados", v_hp_expedientescolegiados)
    End Sub

    Public Sub AddTov_hp_facturasemitidas(ByVal v_hp_facturasemitidas As v_hp_facturasemitidas)
        MyBase.AddObject("v_hp_facturasemitidas", v_hp_facturasemitidas)
    End Sub

    Public Sub AddTov_hp_movcaja(ByVal v_hp_movcaja As v_hp_movcaja)
        MyBase.AddObject("v_hp_movcaja", v_hp_movcaja)
    End Sub

    ''' <summary>
    ''' The numbered v_hp_otrainfcol methods each target their own set. Because each method accepts
    ''' only its own type, an object of one numbered type cannot be routed into another numbered set
    ''' through these methods.
    ''' </summary>
    Public Sub AddTov_hp_otrainfcol1(ByVal v_hp_otrainfcol1 As v_hp_otrainfcol1)
        MyBase.AddObject("v_hp_otrainfcol1", v_hp_otrainfcol1)
    End Sub

    Public Sub AddTov_hp_otrainfcol2(ByVal v_hp_otrainfcol2 As v_hp_otrainfcol2)
        MyBase.AddObject("v_hp_otrainfcol2", v_hp_otrainfcol2)
    End Sub

    Public Sub AddTov_hp_otrainfcol3(ByVal v_hp_otrainfcol3 As v_hp_otrainfcol3)
        MyBase.AddObject("v_hp_otrainfcol3", v_hp_otrainfcol3)
    End Sub

    Public Sub AddTov_hp_otrainfcol4(ByVal v_hp_otrainfcol4 As v_hp_otrainfcol4)
        MyBase.AddObject("v_hp_otrainfcol4", v_hp_otrainfcol4)
    End Sub

    Public Sub AddTov_hp_otrainfcol5(ByVal v_hp_otrainfcol5 As v_hp_otrainfcol5)
        MyBase.AddObject("v_hp_otrainfcol5", v_hp_otrainfcol5)
    End Sub

    Public Sub AddTov_hp_sociedades(ByVal v_hp_sociedades As v_hp_sociedades)
        MyBase.AddObject("v_hp_sociedades", v_hp_sociedades)
    End Sub

    Public Sub AddTov_hp_sociedades_direccion(ByVal v_hp_sociedades_direccion As v_hp_sociedades_direccion)
        MyBase.AddObject("v_hp_sociedades_direccion", v_hp_sociedades_direccion)
    End Sub

    Public Sub AddTov_hp_sociedades_direccion1(ByVal v_hp_sociedades_direccion1 As v_hp_sociedades_direccion1)
        MyBase.AddObject("v_hp_sociedades_direccion1", v_hp_sociedades_direccion1)
    End Sub

    Public Sub AddTov_hp_sociedades_direccion2(ByVal v_hp_sociedades_direccion2 As v_hp_sociedades_direccion2)
        MyBase.AddObject("v_hp_sociedades_direccion2", v_hp_sociedades_direccion2)
    End Sub

    Public Sub AddTov_hp_sociedades_direccion3(ByVal v_hp_sociedades_direccion3 As v_hp_sociedades_direccion3)
        MyBase.AddObject("v_hp_sociedades_direccion3", v_hp_sociedades_direccion3)
    End Sub

    Public Sub AddTov_hp_sociedades_direccion4(ByVal v_hp_sociedades_direccion4 As v_hp_sociedades_direccion4)
        MyBase.AddObject("v_hp_sociedades_direccion4", v_hp_sociedades_direccion4)
    End Sub

    Public Sub AddTov_hp_sociedades_escriturapublica1(ByVal v_hp_sociedades_escriturapublica1 As v_hp_sociedades_escriturapublica1)
        MyBase.AddObject("v_hp_sociedades_escriturapublica1", v_hp_sociedades_escriturapublica1)
    End Sub

    Public Sub AddTov_hp_sociedades_escriturapublica2(ByVal v_hp_sociedades_escriturapublica2 As v_hp_sociedades_escriturapublica2)
        MyBase.AddObject("v_hp_sociedades_escriturapublica2", v_hp_sociedades_escriturapublica2)
    End Sub

    Public Sub AddTov_hp_sociedades_TranscripcionDelObjetoSocial1(ByVal v_hp_sociedades_TranscripcionDelObjetoSocial1 As v_hp_sociedades_TranscripcionDelObjetoSocial1)
        MyBase.AddObject("v_hp_sociedades_TranscripcionDelObjetoSocial1", v_hp_sociedades_TranscripcionDelObjetoSocial1)
    End Sub

    Public Sub AddTov_hp_sociedades_TranscripcionDelObjetoSocial2(ByVal v_hp_sociedades_TranscripcionDelObjetoSocial2 As v_hp_sociedades_TranscripcionDelObjetoSocial2)
        MyBase.AddObject("v_hp_sociedades_TranscripcionDelObjetoSocial2", v_hp_sociedades_TranscripcionDelObjetoSocial2)
    End Sub

    Public Sub AddTov_hp_tiposdocumentoscoas(ByVal v_hp_tiposdocumentoscoas As v_hp_tiposdocumentoscoas)
        MyBase.AddObject("v_hp_tiposdocumentoscoas", v_hp_tiposdocumentoscoas)
    End Sub

    Public Sub AddTov_propiedades(ByVal v_propiedades As v_propiedades)
        MyBase.AddObject("v_propiedades", v_propiedades)
    End Sub

    Public Sub AddTov_Sociedades_Colegiados_OtrosAsociados(ByVal v_Sociedades_Colegiados_OtrosAsociados As v_Sociedades_Colegiados_OtrosAsociados)
        MyBase.AddObject("v_Sociedades_Colegiados_OtrosAsociados", v_Sociedades_Colegiados_OtrosAsociados)
    End Sub

    Public Sub AddTov_sociedadesextendidas(ByVal v_sociedadesextendidas As v_sociedadesextendidas)
        MyBase.AddObject("v_sociedadesextendidas", v_sociedadesextendidas)
    End Sub

    Public Sub AddTov_TrabajosPromotores(ByVal v_TrabajosPromotores As v_TrabajosPromotores)
        MyBase.AddObject("v_TrabajosPromotores", v_TrabajosPromotores)
    End Sub

    Public Sub AddTov_TrabajosPromotoresArquitectos(ByVal v_TrabajosPromotoresArquitectos As v_TrabajosPromotoresArquitectos)
        MyBase.AddObject("v_TrabajosPromotoresArquitectos", v_TrabajosPromotoresArquitectos)
    End Sub

    Public Sub AddTov_TrabDocArq(ByVal v_TrabDocArq As v_TrabDocArq)
        MyBase.AddObject("v_TrabDocArq", v_TrabDocArq)
    End Sub

    Public Sub AddTov_TrabDocArqPro(ByVal v_TrabDocArqPro As v_TrabDocArqPro)
        MyBase.AddObject("v_TrabDocArqPro", v_TrabDocArqPro)
    End Sub

    Public Sub AddTov_tramitacioneslicencias_cc(ByVal v_tramitacioneslicencias_cc As v_tramitacioneslicencias_cc)
        MyBase.AddObject("v_tramitacioneslicencias_cc", v_tramitacioneslicencias_cc)
    End Sub

    ''' <summary>
    ''' This is the last AddTo method; each of them is the same single AddObject statement.
    ''' Supporting another set means pairing its type with its exact set name in the same shape.
    ''' </summary>
    Public Sub AddTovf_peticionesverifactureducidas(ByVal vf_peticionesverifactureducidas As vf_peticionesverifactureducidas)
        MyBase.AddObject("vf_peticionesverifactureducidas", vf_peticionesverifactureducidas)
    End Sub

    ''' <summary>
    ''' Calls the sp_alterdiagram function import with four named parameters and returns the count
    ''' that ExecuteFunction reports. The function name is unqualified, so the context's
    ''' DefaultContainerName must be set for ExecuteFunction to resolve it.
    ''' </summary>
    Public Function sp_alterdiagram(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        ' Only Nothing takes the else branch. Any other string uses the value constructor, which
        ' infers the parameter type from the runtime type of the value, here String.
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            ' The type-only constructor leaves Value as Nothing but still fixes the parameter
            ' type. The import therefore receives a null of String type rather than an untyped
            ' value.
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            ' owner_id has a value on this path, and boxing a Nullable(Of Integer) that has a
            ' value yields a boxed Integer. Both branches therefore give the parameter the same
            ' Integer type; for example, owner_id = 5 produces an Integer parameter with value 5.
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If

        Dim definitionParameter As ObjectParameter
        ' A Nothing array takes the typed-null path with Byte() as the type. The definition can
        ' then be sent as null while the name, owner and version still carry values.
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If

        ' The parameters are matched to the function import by the names given above, so each
        ' string must equal the import's parameter name. Renaming one here without the model makes
        ' ExecuteFunction fail at run time.
        Return MyBase.ExecuteFunction("sp_alterdiagram", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Builds the same four parameters as sp_alterdiagram but calls the sp_creatediagram import.
    ''' The arguments ("d1", 1, 0, bytes) send diagramname d1, owner_id 1, version 0 and the array,
    ''' then return the row count the import reports.
    ''' </summary>
    Public Function sp_creatediagram(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If

        Dim definitionParameter As ObjectParameter
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If

        ' The Integer is the value ExecuteFunction returns for an import without a result type.
        ' Callers should treat it as a row count from the database, not as an identifier of what
        ' was created.
        Return MyBase.ExecuteFunction("sp_creatediagram", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Takes only a name and an owner. Passing Nothing for owner_id sends an Integer-typed null, so
    ''' the import receives owner_id as null and applies its own handling for that case.
    ''' </summary>
    Public Function sp_dropdiagram(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction("sp_dropdiagram", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Returns an ObjectResult that reads rows as it is enumerated and can be enumerated only once.
    ''' Callers that need the rows more than once must copy them first, for example with ToList.
    ''' </summary>
    Public Function sp_helpdiagramdefinition(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition_Result)
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        ' The generic ExecuteFunction materializes each row into sp_helpdiagramdefinition_Result.
        ' That type has to agree with the result mapping the model declares for this import.
        Return MyBase.ExecuteFunction(Of sp_helpdiagramdefinition_Result)("sp_helpdiagramdefinition", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' With both arguments Nothing, two typed nulls are sent and the rows are whatever the import
    ''' yields for those nulls. The command runs during this call, and the underlying reader stays
    ''' open until the result is fully enumerated or disposed.
    ''' </summary>
    Public Function sp_helpdiagrams(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams_Result)
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction(Of sp_helpdiagrams_Result)("sp_helpdiagrams", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Sends the current name and owner to identify the item, plus new_diagramname as a third
    ''' parameter. For example, ("a", 2, "b") produces three parameters with values a, 2 and b.
    ''' </summary>
    Public Function sp_renamediagram(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal new_diagramname As String) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        ' new_diagramname gets the same null handling as diagramname, so either name can be sent
        ' as a typed null independently of the other.
        Dim new_diagramnameParameter As ObjectParameter
        If new_diagramname IsNot Nothing Then
            new_diagramnameParameter = New ObjectParameter("new_diagramname", new_diagramname)
        Else
            new_diagramnameParameter = New ObjectParameter("new_diagramname", GetType(String))
        End If

        Return MyBase.ExecuteFunction("sp_renamediagram", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Takes no arguments, so ExecuteFunction is called with an empty parameter array. The return
    ''' value is again the count ExecuteFunction reports.
    ''' </summary>
    Public Function sp_upgraddiagrams() As Integer
        Return MyBase.ExecuteFunction("sp_upgraddiagrams")
    End Function

    ''' <summary>
    ''' Constructs parameters exactly as sp_alterdiagram does, but the import name carries the
    ''' suffix 1, so a separate import in the model is called. The lookup uses the literal below,
    ''' not the wrapper's own name, so the literal must match a declared import.
    ''' </summary>
    Public Function sp_alterdiagram1(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If

        Dim definitionParameter As ObjectParameter
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If

        Return MyBase.ExecuteFunction("sp_alterdiagram1", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Calls the sp_creatediagram1 import. Each Nullable argument without a value becomes an
    ''' Integer-typed null; for example, owner_id 3 with version Nothing sends owner_id 3 and a null
    ''' version.
    ''' </summary>
    Public Function sp_creatediagram1(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If

        Dim definitionParameter As ObjectParameter
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If

        Return MyBase.ExecuteFunction("sp_creatediagram1", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Two-parameter form like sp_dropdiagram, aimed at the sp_dropdiagram1 import. Its Integer
    ''' result comes from that import alone.
    ''' </summary>
    Public Function sp_dropdiagram1(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction("sp_dropdiagram1", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Rows are materialized into sp_helpdiagramdefinition1_Result, not
    ''' sp_helpdiagramdefinition_Result. Results of the suffixed and unsuffixed imports are
    ''' therefore distinct types and cannot be mixed in one typed list.
    ''' </summary>
    Public Function sp_helpdiagramdefinition1(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition1_Result)
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction(Of sp_helpdiagramdefinition1_Result)("sp_helpdiagramdefinition1", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Returns rows typed as sp_helpdiagrams1_Result from the sp_helpdiagrams1 import. The command
    ''' executes when ExecuteFunction is called, while the rows are read only as the ObjectResult is
    ''' enumerated.
    ''' </summary>
    Public Function sp_helpdiagrams1(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams1_Result)
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction(Of sp_helpdiagrams1_Result)("sp_helpdiagrams1", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Three-parameter form against the sp_renamediagram1 import. The two name arguments are
    ''' checked against Nothing separately, so a null current name with a non-null new name is
    ''' passed through as given.
    ''' </summary>
    Public Function sp_renamediagram1(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal new_diagramname As String) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim new_diagramnameParameter As ObjectParameter
        If new_diagramname IsNot Nothing Then
            new_diagramnameParameter = New ObjectParameter("new_diagramname", new_diagramname)
        Else
            new_diagramnameParameter = New ObjectParameter("new_diagramname", GetType(String))
        End If

        Return MyBase.ExecuteFunction("sp_renamediagram1", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Parameterless call to the sp_upgraddiagrams1 import; its result depends on no argument of
    ''' this wrapper.
    ''' </summary>
    Public Function sp_upgraddiagrams1() As Integer
        Return MyBase.ExecuteFunction("sp_upgraddiagrams1")
    End Function

    ''' <summary>
    ''' Begins the group with suffix 2, which uses the same four arguments and null handling and
    ''' sends them to the sp_alterdiagram2 import.
    ''' </summary>
    Public Function sp_alterdiagram2(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If

        Dim definitionParameter As ObjectParameter
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If

        Return MyBase.ExecuteFunction("sp_alterdiagram2", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Sends the four values to sp_creatediagram2. An all-Nothing call still invokes the import,
    ''' with four typed nulls of types String, Integer, Integer and Byte().
    ''' </summary>
    Public Function sp_creatediagram2(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Dim versionParameter As ObjectParameter
        If version.HasValue Then
            versionParameter = New ObjectParameter("version", version)
        Else
            versionParameter = New ObjectParameter("version", GetType(Integer))
        End If

        Dim definitionParameter As ObjectParameter
        If definition IsNot Nothing Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If

        Return MyBase.ExecuteFunction("sp_creatediagram2", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Final wrapper, for the sp_dropdiagram2 import. As with the other Integer wrappers, an error
    ''' raised by the import surfaces as an exception from ExecuteFunction rather than as a special
    ''' return value.
    ''' </summary>
    Public Function sp_dropdiagram2(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter As ObjectParameter
        If diagramname IsNot Nothing Then
            diagramnameParameter = New ObjectParameter("diagramname", diagramname)
        Else
            diagramnameParameter = New ObjectParameter("diagramname", GetType(String))
        End If

        Dim owner_idParameter As ObjectParameter
        If owner_id.HasValue Then
            owner_idParameter = New ObjectParameter("owner_id", owner_id)
        Else
            owner_idParameter = New ObjectParameter("owner_id", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction("sp_dropdiagram2", diagramnameParameter, owner_idParameter)
    End Function

End Class
