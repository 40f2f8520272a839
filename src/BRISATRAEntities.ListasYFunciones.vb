' Extends the entity context with cached lookup lists, a flattened municipality-and-province list
' for autocomplete boxes, and typed wrappers around store procedures and functions. The two
' document-type lists are shared by every caller: each is loaded from a fresh connection on its
' first request and then returned as is. Every wrapper turns each argument into an
' ObjectParameter, sending a typed NULL when the argument is missing. Procedures then go through
' ExecuteFunction and composable functions through CreateQuery. ObtieneIPCliente asks the database
' server for the client address of the current connection.
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports tsWPF

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

#Region "Campos y propiedades"

    ''' <summary>
    ''' Plain storage in _Ip for an address supplied by callers; ObtieneIPCliente in this file does
    ''' not write to it.
    ''' </summary>
    Public Property ip As String
        Get
            Return _Ip
        End Get
        Set(ByVal value As String)
            _Ip = value
        End Set
    End Property




    ''' <summary>
    ''' Lazy shared cache: the first call loads the whole TiposDocumentos table and later calls
    ''' return that same list instance without querying. Rows added or changed afterwards are not
    ''' seen while the field keeps its value, and every caller receives the same mutable list.
    ''' </summary>
    Public Shared Function ListaTiposDocumentos() As List(Of TiposDocumentos)
        If _ListaTiposDocumentos Is Nothing Then
            Dim dc As BRISATRAEntities
            ' The method is Shared, so it has no instance context of its own and asks
            ' Utilidades.NuevaConexion for one.
            dc = Utilidades.NuevaConexion(False, False, Nothing)
            ' ToList runs the query at once, so the cached list is fully in memory and does not
            ' need dc afterwards.
            _ListaTiposDocumentos = dc.TiposDocumentos.ToList
        End If
        Return _ListaTiposDocumentos
    End Function

    ''' <summary>
    ''' Same lazy pattern as ListaTiposDocumentos, with its own shared cache field, so loading one
    ''' list does not load the other.
    ''' </summary>
    Public Shared Function ListaTiposDocumentosSOLDEREL() As List(Of tiposdocumentosSOLDEREL)
        If _ListaTiposDocumentosSOLDEREL Is Nothing Then
            Dim dc As BRISATRAEntities
            dc = Utilidades.NuevaConexion(False, False, Nothing)
            _ListaTiposDocumentosSOLDEREL = dc.tiposdocumentosSOLDEREL.ToList
        End If
        Return _ListaTiposDocumentosSOLDEREL
    End Function

#End Region

#Region "Métodos generales"

    ''' <summary>
    ''' Built on the first call and reused while ListaPoblaciones is set, so later calls return the
    ''' same list without querying Municipios again.
    ''' </summary>
    Public Function ObtieneMunicipios() As List(Of Poblaciones)
        'Devuelve un junta municipios y provincias para poder utilizarlos en cuadros de autocompletar

        If ListaPoblaciones Is Nothing Then
            ' The first ToList runs one query that brings each municipality together with its
            ' province name through the Provincias navigation. The second Select runs in memory
            ' and copies those values into plain Poblaciones objects. For example, a municipality
            ' row plus its province name becomes one Poblaciones with CodigoMunicipio, Nombre and
            ' Provincia filled in.
            ListaPoblaciones = ( _
                       From m In Municipios _
                       Select m, provincia = m.Provincias.Nombre _
                       ).ToList _
                            .Select(Function(d) New Poblaciones With {.CodigoMunicipio = d.m.CodigoMunicipio, _
                                                                        .Nombre = d.m.Nombre, _
                                                                        .Provincia = d.provincia}).ToList
        End If

        Return ListaPoblaciones
    End Function
    ''' <summary>
    ''' Flat, non-entity holder so autocomplete controls can show the province next to the
    ''' municipality name without following navigation properties.
    ''' </summary>
    Class Poblaciones
        Public Property CodigoMunicipio As String
        Public Property Nombre As String
        Public Property Provincia As String
    End Class

#End Region

    ''' <summary>
    ''' Wraps the store procedure of the same name. Each argument becomes a named parameter: a value
    ''' when one is given, otherwise a parameter that carries only its type. The names passed here,
    ''' such as "PresupuestoEnero", must match the procedure's parameter names exactly.
    ''' </summary>
    Public Overloads Function ActualizaPresupuestoCuenta_NoUtilizada1(ByVal idCta As Global.System.Nullable(Of Integer), ByVal presupuestoEnero As Global.System.Nullable(Of Double), ByVal presupuestoFebrero As Global.System.Nullable(Of Double), ByVal presupuestoMarzo As Global.System.Nullable(Of Double), ByVal presupuestoAbril As Global.System.Nullable(Of Double), ByVal presupuestoMayo As Global.System.Nullable(Of Double), ByVal presupuestoJunio As Global.System.Nullable(Of Double), ByVal presupuestoJulio As Global.System.Nullable(Of Double), ByVal presupuestoAgosto As Global.System.Nullable(Of Double), ByVal presupuestoSeptiembre As Global.System.Nullable(Of Double), ByVal presupuestoOctubre As Global.System.Nullable(Of Double), ByVal presupuestoNoviembre As Global.System.Nullable(Of Double), ByVal presupuestoDiciembre As Global.System.Nullable(Of Double), ByVal factor As Global.System.Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            ' With only a type given, the ObjectParameter has no value and the procedure receives
            ' NULL of type int for idCta.
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If
        Dim presupuestoEneroParameter As ObjectParameter
        If presupuestoEnero.HasValue Then
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If
        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If
        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If
        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If
        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If
        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If
        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If
        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If
        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If
        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If
        ' The non-generic ExecuteFunction returns the number of rows affected as reported by the
        ' store, not a value computed by the procedure.
        Return MyBase.ExecuteFunction("ActualizaPresupuestoCuenta_NoUtilizada1", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Wraps the sp_alterdiagram4 procedure. The Nothing checks on the reference-type string and
    ''' Byte() arguments play the same role as HasValue does for the nullable integers.
    ''' </summary>
    Public Overloads Function sp_alterdiagram4(ByVal diagramname As String, ByVal owner_id As Global.System.Nullable(Of Integer), ByVal version As Global.System.Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If (diagramname IsNot Nothing) Then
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
        If (definition IsNot Nothing) Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            ' GetType(Byte()) keeps the NULL typed as binary so the store parameter type still
            ' matches when no definition is passed.
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If
        Return MyBase.ExecuteFunction("sp_alterdiagram4", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Same parameter set as sp_alterdiagram4, forwarded to the sp_creatediagram4 procedure; the
    ''' result is the affected-row count.
    ''' </summary>
    Public Overloads Function sp_creatediagram4(ByVal diagramname As String, ByVal owner_id As Global.System.Nullable(Of Integer), ByVal version As Global.System.Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter
        If (diagramname IsNot Nothing) Then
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
        If (definition IsNot Nothing) Then
            definitionParameter = New ObjectParameter("definition", definition)
        Else
            definitionParameter = New ObjectParameter("definition", GetType(Byte()))
        End If
        Return MyBase.ExecuteFunction("sp_creatediagram4", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Needs only the diagram name and owner id; either may be missing, and then NULL is sent for
    ''' it.
    ''' </summary>
    Public Overloads Function sp_dropdiagram4(ByVal diagramname As String, ByVal owner_id As Global.System.Nullable(Of Integer)) As Integer
        Dim diagramnameParameter As ObjectParameter
        If (diagramname IsNot Nothing) Then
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
        Return MyBase.ExecuteFunction("sp_dropdiagram4", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Returns rows shaped as sp_helpdiagramdefinition4_Result. Like any ObjectResult, the returned
    ''' value can be enumerated only once, so callers that need it twice should copy it with ToList
    ''' first.
    ''' </summary>
    Public Overloads Function sp_helpdiagramdefinition4(ByVal diagramname As String, ByVal owner_id As Global.System.Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition4_Result)
        Dim diagramnameParameter As ObjectParameter
        If (diagramname IsNot Nothing) Then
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
        Return MyBase.ExecuteFunction(Of sp_helpdiagramdefinition4_Result)("sp_helpdiagramdefinition4", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Same parameter handling as sp_helpdiagramdefinition4. Results come back as
    ''' sp_helpdiagrams4_Result rows and can be read only once.
    ''' </summary>
    Public Overloads Function sp_helpdiagrams4(ByVal diagramname As String, ByVal owner_id As Global.System.Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams4_Result)
        Dim diagramnameParameter As ObjectParameter
        If (diagramname IsNot Nothing) Then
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
        Return MyBase.ExecuteFunction(Of sp_helpdiagrams4_Result)("sp_helpdiagrams4", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Takes both the current and the new name. Each is sent as NULL when Nothing, so the procedure
    ''' decides how to handle a missing name.
    ''' </summary>
    Public Overloads Function sp_renamediagram4(ByVal diagramname As String, ByVal owner_id As Global.System.Nullable(Of Integer), ByVal new_diagramname As String) As Integer
        Dim diagramnameParameter As ObjectParameter
        If (diagramname IsNot Nothing) Then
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
        If (new_diagramname IsNot Nothing) Then
            new_diagramnameParameter = New ObjectParameter("new_diagramname", new_diagramname)
        Else
            new_diagramnameParameter = New ObjectParameter("new_diagramname", GetType(String))
        End If
        Return MyBase.ExecuteFunction("sp_renamediagram4", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Takes no arguments, so it builds no parameters and passes only the function import name.
    ''' </summary>
    Public Function sp_upgraddiagrams4() As Integer
        Return MyBase.ExecuteFunction("sp_upgraddiagrams4")
    End Function

    ''' <summary>
    ''' The EdmFunction attribute maps this method to the composable store function, so it can also
    ''' be used inside LINQ to Entities queries rather than only being called directly.
    ''' </summary>
    <EdmFunction("BRISATRAEntities", "FacturasColegiadoEntreFechas")> _
    Public Overloads Function FacturasColegiadoEntreFechas(ByVal fechaIni As Global.System.Nullable(Of Date), ByVal fechaFin As Global.System.Nullable(Of Date), ByVal nIF As String) As IQueryable(Of FacturasColegiadoEntreFechas_Result)
        Dim fechaIniParameter As ObjectParameter
        If fechaIni.HasValue Then
            fechaIniParameter = New ObjectParameter("fechaIni", fechaIni)
        Else
            fechaIniParameter = New ObjectParameter("fechaIni", GetType(Date))
        End If
        Dim fechaFinParameter As ObjectParameter
        If fechaFin.HasValue Then
            fechaFinParameter = New ObjectParameter("fechaFin", fechaFin)
        Else
            fechaFinParameter = New ObjectParameter("fechaFin", GetType(Date))
        End If
        Dim nIFParameter As ObjectParameter
        If (nIF IsNot Nothing) Then
            nIFParameter = New ObjectParameter("NIF", nIF)
        Else
            nIFParameter = New ObjectParameter("NIF", GetType(String))
        End If
        ' CreateQuery does not run anything yet; the function is called when the IQueryable is
        ' enumerated, so callers can add filters or ordering that become part of the same query.
        ' The @ names in the Entity SQL text must match the ObjectParameter names.
        Return MyBase.CreateQuery(Of FacturasColegiadoEntreFechas_Result)("[BRISATRAEntities].[FacturasColegiadoEntreFechas](@fechaIni, @fechaFin, @NIF)", fechaIniParameter, fechaFinParameter, nIFParameter)
    End Function

    ''' <summary>
    ''' Composable function with one optional flag. When pendienteCOAS is missing, a typed NULL of
    ''' type Boolean is passed instead of False.
    ''' </summary>
    <EdmFunction("BRISATRAEntities", "f_documentos_completos")> _
    Public Overloads Function f_documentos_completos(ByVal pendienteCOAS As Global.System.Nullable(Of Boolean)) As IQueryable(Of f_documentos_completos_Result)
        Dim pendienteCOASParameter As ObjectParameter
        If pendienteCOAS.HasValue Then
            pendienteCOASParameter = New ObjectParameter("PendienteCOAS", pendienteCOAS)
        Else
            pendienteCOASParameter = New ObjectParameter("PendienteCOAS", GetType(Boolean))
        End If
        ' Returned as a deferred IQueryable, so the database call happens only when the result is
        ' enumerated.
        Return MyBase.CreateQuery(Of f_documentos_completos_Result)("[BRISATRAEntities].[f_documentos_completos](@PendienteCOAS)", pendienteCOASParameter)
    End Function

    ''' <summary>
    ''' Forwards a database name and a log file name to the TruncarReducirLog procedure. Either one
    ''' is sent as NULL when Nothing, and the result is the affected-row count.
    ''' </summary>
    Public Overloads Function TruncarReducirLog(ByVal nombreBD As String, ByVal nombreArchivoLog As String) As Integer
        Dim nombreBDParameter As ObjectParameter
        If (nombreBD IsNot Nothing) Then
            nombreBDParameter = New ObjectParameter("NombreBD", nombreBD)
        Else
            nombreBDParameter = New ObjectParameter("NombreBD", GetType(String))
        End If
        Dim nombreArchivoLogParameter As ObjectParameter
        If (nombreArchivoLog IsNot Nothing) Then
            nombreArchivoLogParameter = New ObjectParameter("NombreArchivoLog", nombreArchivoLog)
        Else
            nombreArchivoLogParameter = New ObjectParameter("NombreArchivoLog", GetType(String))
        End If
        Return MyBase.ExecuteFunction("TruncarReducirLog", nombreBDParameter, nombreArchivoLogParameter)
    End Function
    ''' <summary>
    ''' Gives the network address from which the database server sees this connection, which can
    ''' differ from the value held in the ip property.
    ''' </summary>
    Friend Function ObtieneIPCliente() As String
        Try
            ' ExecuteStoreQuery sends raw SQL on this context's connection;
            ' CONNECTIONPROPERTY('client_net_address') is a SQL Server function that reports the
            ' client address for the current session. First takes the single row returned.
            Return Me.ExecuteStoreQuery(Of String)("select CONNECTIONPROPERTY('client_net_address') AS client_net_address").First
        Catch ex As Exception
            ' Any failure, such as a connection error or an empty result from First, is turned
            ' into this marker string, so callers get text back and no exception.
            Return "**DESCONOCIDA**"
        End Try
    End Function

End Class
