' Exposes database stored procedures as methods on an Entity Framework ObjectContext, one method
' per function import. Every method follows the same path: each argument is wrapped in an
' ObjectParameter, and the parameters are passed to ExecuteFunction under the import's name. A
' missing argument is replaced by a parameter that carries only its CLR type, so the procedure
' still receives that parameter. Methods with a declared result type return an ObjectResult of
' materialized rows, and the rest return the Integer that ExecuteFunction reports. No fields are
' kept beyond the context itself, so the methods can be called in any order.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class BRISATRAEntities
    Inherits ObjectContext

    ''' <summary>
    ''' Runs sp_helpdiagramdefinition2 and maps each returned row onto a
    ''' sp_helpdiagramdefinition2_Result. An ObjectResult can be enumerated only once, so a caller
    ''' that needs the rows twice should copy them into a list first.
    ''' </summary>
    Public Function sp_helpdiagramdefinition2(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition2_Result)
        ' A Nothing name does not drop the parameter. It creates one typed String with no value,
        ' which reaches the procedure as NULL. An empty string is not Nothing, so it is sent as an
        ' empty string.
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        ' Worked case: owner_id = Nothing gives HasValue False, so the parameter is typed Integer
        ' with no value. owner_id = 5 is boxed and sent as 5.
        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' The first string must match the function import name in the model. The generic overload
        ' uses the type argument to decide how result columns become object properties.
        Return Me.ExecuteFunction(Of sp_helpdiagramdefinition2_Result)("sp_helpdiagramdefinition2", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Same two parameters as sp_helpdiagramdefinition2, but it targets the sp_helpdiagrams2 import
    ''' and yields sp_helpdiagrams2_Result rows. The two methods are not interchangeable, because
    ''' their result types differ.
    ''' </summary>
    Public Function sp_helpdiagrams2(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams2_Result)
        ' Passing Nothing sends NULL for diagramname instead of a specific name. What the
        ' procedure does with NULL is decided by the procedure, not by this method.
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' Only the import name and result type distinguish this call from the definition lookup
        ' above.
        Return Me.ExecuteFunction(Of sp_helpdiagrams2_Result)("sp_helpdiagrams2", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Calls sp_renamediagram2 with the current name, the owner and the new name. The Integer
    ''' returned is what the non-generic ExecuteFunction reports, so the procedure's own RETURN
    ''' value is not exposed here.
    ''' </summary>
    Public Function sp_renamediagram2(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal new_diagramname As String) As Integer
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' The new name follows the same rule as the old one. Nothing is sent as a String-typed
        ' NULL rather than being rejected in this method.
        Dim new_diagramnameParameter As ObjectParameter = If(new_diagramname IsNot Nothing, New ObjectParameter("new_diagramname", new_diagramname), New ObjectParameter("new_diagramname", GetType(String)))

        ' The three parameters are listed in the same order as the method's arguments.
        Return Me.ExecuteFunction("sp_renamediagram2", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Takes no arguments, so ExecuteFunction receives only the import name and an empty parameter
    ''' list.
    ''' </summary>
    Public Function sp_upgraddiagrams2() As Integer
        Return Me.ExecuteFunction("sp_upgraddiagrams2")
    End Function

    ''' <summary>
    ''' Sends a name, owner, version and raw definition bytes to sp_alterdiagram3. Each of the four
    ''' arguments is null-checked independently.
    ''' </summary>
    Public Function sp_alterdiagram3(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        ' Same owner rule as the other diagram methods: Nothing becomes a typed Integer parameter
        ' with no value.
        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' version = 0 has a value and is sent as 0. Only Nothing becomes NULL, so callers must not
        ' use 0 to mean "no version".
        Dim versionParameter As ObjectParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        ' A Nothing array becomes a parameter typed Byte() with no value. A zero-length array is
        ' not Nothing, so it is sent as an empty binary value rather than NULL.
        Dim definitionParameter As ObjectParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        ' Returns the count from the non-generic ExecuteFunction, not any row data.
        Return Me.ExecuteFunction("sp_alterdiagram3", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' The body matches sp_alterdiagram3 except for the import name. If the two procedures'
    ''' parameter lists change, each method has to be edited separately.
    ''' </summary>
    Public Function sp_creatediagram3(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal version As Nullable(Of Integer), ByVal definition As Byte()) As Integer
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        Dim versionParameter As ObjectParameter = If(version.HasValue, New ObjectParameter("version", version), New ObjectParameter("version", GetType(Integer)))

        ' The definition bytes follow the same rule: Nothing becomes NULL, while an empty array is
        ' sent as empty.
        Dim definitionParameter As ObjectParameter = If(definition IsNot Nothing, New ObjectParameter("definition", definition), New ObjectParameter("definition", GetType(Byte())))

        ' Targets the sp_creatediagram3 import with the same four parameters, in the same order as
        ' the arguments.
        Return Me.ExecuteFunction("sp_creatediagram3", diagramnameParameter, owner_idParameter, versionParameter, definitionParameter)
    End Function

    ''' <summary>
    ''' Needs only the name and owner. Both follow the null rules used throughout: a missing value
    ''' is sent as a typed NULL.
    ''' </summary>
    Public Function sp_dropdiagram3(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As Integer
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' Returns the affected-row count reported by ExecuteFunction for sp_dropdiagram3.
        Return Me.ExecuteFunction("sp_dropdiagram3", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Counterpart of sp_helpdiagramdefinition2 bound to the sp_helpdiagramdefinition3 import. Its
    ''' rows are materialized as sp_helpdiagramdefinition3_Result, a different class from the "2"
    ''' variant.
    ''' </summary>
    Public Function sp_helpdiagramdefinition3(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagramdefinition3_Result)
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' The type argument and the import name must stay paired: each import's result columns map
        ' onto its own result class.
        Return Me.ExecuteFunction(Of sp_helpdiagramdefinition3_Result)("sp_helpdiagramdefinition3", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Counterpart of sp_helpdiagrams2 for the "3" import set, returning sp_helpdiagrams3_Result
    ''' rows that are enumerable once.
    ''' </summary>
    Public Function sp_helpdiagrams3(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer)) As ObjectResult(Of sp_helpdiagrams3_Result)
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' As with the other ObjectResult methods, the caller owns the result and should enumerate
        ' it once.
        Return Me.ExecuteFunction(Of sp_helpdiagrams3_Result)("sp_helpdiagrams3", diagramnameParameter, owner_idParameter)
    End Function

    ''' <summary>
    ''' Same three-argument shape as sp_renamediagram2, but bound to sp_renamediagram3.
    ''' </summary>
    Public Function sp_renamediagram3(ByVal diagramname As String, ByVal owner_id As Nullable(Of Integer), ByVal new_diagramname As String) As Integer
        Dim diagramnameParameter As ObjectParameter = If(diagramname IsNot Nothing, New ObjectParameter("diagramname", diagramname), New ObjectParameter("diagramname", GetType(String)))

        Dim owner_idParameter As ObjectParameter = If(owner_id.HasValue, New ObjectParameter("owner_id", owner_id), New ObjectParameter("owner_id", GetType(Integer)))

        ' Nothing for the new name is sent as a String-typed NULL.
        Dim new_diagramnameParameter As ObjectParameter = If(new_diagramname IsNot Nothing, New ObjectParameter("new_diagramname", new_diagramname), New ObjectParameter("new_diagramname", GetType(String)))

        ' Returns the integer reported by the non-generic ExecuteFunction for this import.
        Return Me.ExecuteFunction("sp_renamediagram3", diagramnameParameter, owner_idParameter, new_diagramnameParameter)
    End Function

    ''' <summary>
    ''' Parameterless call to the sp_upgraddiagrams3 import. It has the same shape as the "2"
    ''' version.
    ''' </summary>
    Public Function sp_upgraddiagrams3() As Integer
        Return Me.ExecuteFunction("sp_upgraddiagrams3")
    End Function

    ''' <summary>
    ''' Sends an account id, a date, two Double amounts and an Integer factor to ActualizaCuenta.
    ''' The parameter name strings (idCta, Fecha, ImporteDebe, ImporteHaber, Factor) are what reach
    ''' the import; the VB argument names use different casing and are not sent.
    ''' </summary>
    Public Function ActualizaCuenta(ByVal idCta As Nullable(Of Integer), ByVal fecha As Nullable(Of Date), ByVal importeDebe As Nullable(Of Double), ByVal importeHaber As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' fecha = Nothing sends a Date-typed NULL. Any supplied Date is passed unchanged, with no
        ' truncation or time-zone adjustment in this method.
        Dim fechaParameter As ObjectParameter = If(fecha.HasValue, New ObjectParameter("Fecha", fecha), New ObjectParameter("Fecha", GetType(Date)))

        ' Worked case: importeDebe = 0.0 has a value and is sent as 0, while importeDebe = Nothing
        ' is sent as NULL. The procedure therefore sees zero and missing as different inputs.
        Dim importeDebeParameter As ObjectParameter = If(importeDebe.HasValue, New ObjectParameter("ImporteDebe", importeDebe), New ObjectParameter("ImporteDebe", GetType(Double)))

        ' ImporteHaber is checked separately from ImporteDebe, so a caller can supply one amount
        ' and leave the other NULL.
        Dim importeHaberParameter As ObjectParameter = If(importeHaber.HasValue, New ObjectParameter("ImporteHaber", importeHaber), New ObjectParameter("ImporteHaber", GetType(Double)))

        ' Factor is passed through as an Integer with no range check here. Negative values and
        ' zero are sent as given.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Returns the integer from the non-generic ExecuteFunction. Nothing about the updated row
        ' is read back into the context.
        Return Me.ExecuteFunction("ActualizaCuenta", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Takes an account id, twelve monthly Double amounts (PresupuestoEnero through
    ''' PresupuestoDiciembre) and a Factor, fourteen parameters in all. Each month is null-checked
    ''' on its own. For example, supplying only presupuestoMarzo = 1500.0 sends PresupuestoMarzo as
    ''' 1500 and the other eleven months as NULL.
    ''' </summary>
    Public Function ActualizaPresupuestoCI_NoUtilizada(ByVal idCta As Nullable(Of Integer), ByVal presupuestoEnero As Nullable(Of Double), ByVal presupuestoFebrero As Nullable(Of Double), ByVal presupuestoMarzo As Nullable(Of Double), ByVal presupuestoAbril As Nullable(Of Double), ByVal presupuestoMayo As Nullable(Of Double), ByVal presupuestoJunio As Nullable(Of Double), ByVal presupuestoJulio As Nullable(Of Double), ByVal presupuestoAgosto As Nullable(Of Double), ByVal presupuestoSeptiembre As Nullable(Of Double), ByVal presupuestoOctubre As Nullable(Of Double), ByVal presupuestoNoviembre As Nullable(Of Double), ByVal presupuestoDiciembre As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        ' Every monthly Dim repeats the same pattern: a value when HasValue is True, otherwise a
        ' Double-typed parameter with no value.
        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        ' Factor uses the Integer form of the null rule, like ActualizaCuenta.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' The parameter array lists idCta, the months in calendar order, then Factor. Adding or
        ' removing a month means changing the signature, the matching Dim and this call together.
        Return Me.ExecuteFunction("ActualizaPresupuestoCI_NoUtilizada", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Same fourteen parameters as ActualizaPresupuestoCI_NoUtilizada, but bound to the
    ''' ActualizaPresupuestoCuenta_NoUtilizada import. The caller chooses the target procedure only
    ''' by which method it calls.
    ''' </summary>
    Public Function ActualizaPresupuestoCuenta_NoUtilizada(ByVal idCta As Nullable(Of Integer), ByVal presupuestoEnero As Nullable(Of Double), ByVal presupuestoFebrero As Nullable(Of Double), ByVal presupuestoMarzo As Nullable(Of Double), ByVal presupuestoAbril As Nullable(Of Double), ByVal presupuestoMayo As Nullable(Of Double), ByVal presupuestoJunio As Nullable(Of Double), ByVal presupuestoJulio As Nullable(Of Double), ByVal presupuestoAgosto As Nullable(Of Double), ByVal presupuestoSeptiembre As Nullable(Of Double), ByVal presupuestoOctubre As Nullable(Of Double), ByVal presupuestoNoviembre As Nullable(Of Double), ByVal presupuestoDiciembre As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        ' Factor follows the same Integer null rule as in the other budget method.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Only the import name distinguishes this call from the one above. The parameter names and
        ' their order are identical.
        Return Me.ExecuteFunction("ActualizaPresupuestoCuenta_NoUtilizada", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Mirrors ActualizaCuenta argument for argument, with the same parameter names and null rules,
    ''' but targets the ActualizaCuenta1 import.
    ''' </summary>
    Public Function ActualizaCuenta1(ByVal idCta As Nullable(Of Integer), ByVal fecha As Nullable(Of Date), ByVal importeDebe As Nullable(Of Double), ByVal importeHaber As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        Dim fechaParameter As ObjectParameter = If(fecha.HasValue, New ObjectParameter("Fecha", fecha), New ObjectParameter("Fecha", GetType(Date)))

        Dim importeDebeParameter As ObjectParameter = If(importeDebe.HasValue, New ObjectParameter("ImporteDebe", importeDebe), New ObjectParameter("ImporteDebe", GetType(Double)))

        Dim importeHaberParameter As ObjectParameter = If(importeHaber.HasValue, New ObjectParameter("ImporteHaber", importeHaber), New ObjectParameter("ImporteHaber", GetType(Double)))

        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' The import name here must stay "ActualizaCuenta1". Pointing it at "ActualizaCuenta"
        ' would silently run the other procedure with identical arguments.
        Return Me.ExecuteFunction("ActualizaCuenta1", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Mirrors ActualizaPresupuestoCI_NoUtilizada exactly, including the fourteen parameters and
    ''' per-month null handling, but binds to the ActualizaPresupuestoCI_NoUtilizada1 import.
    ''' </summary>
    Public Function ActualizaPresupuestoCI_NoUtilizada1(ByVal idCta As Nullable(Of Integer), ByVal presupuestoEnero As Nullable(Of Double), ByVal presupuestoFebrero As Nullable(Of Double), ByVal presupuestoMarzo As Nullable(Of Double), ByVal presupuestoAbril As Nullable(Of Double), ByVal presupuestoMayo As Nullable(Of Double), ByVal presupuestoJunio As Nullable(Of Double), ByVal presupuestoJulio As Nullable(Of Double), ByVal presupuestoAgosto As Nullable(Of Double), ByVal presupuestoSeptiembre As Nullable(Of Double), ByVal presupuestoOctubre As Nullable(Of Double), ByVal presupuestoNoviembre As Nullable(Of Double), ByVal presupuestoDiciembre As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idCtaParameter As ObjectParameter = If(idCta.HasValue, New ObjectParameter("idCta", idCta), New ObjectParameter("idCta", GetType(Integer)))

        Dim presupuestoEneroParameter As ObjectParameter = If(presupuestoEnero.HasValue, New ObjectParameter("PresupuestoEnero", presupuestoEnero), New ObjectParameter("PresupuestoEnero", GetType(Double)))

        Dim presupuestoFebreroParameter As ObjectParameter = If(presupuestoFebrero.HasValue, New ObjectParameter("PresupuestoFebrero", presupuestoFebrero), New ObjectParameter("PresupuestoFebrero", GetType(Double)))

        Dim presupuestoMarzoParameter As ObjectParameter = If(presupuestoMarzo.HasValue, New ObjectParameter("PresupuestoMarzo", presupuestoMarzo), New ObjectParameter("PresupuestoMarzo", GetType(Double)))

        Dim presupuestoAbrilParameter As ObjectParameter = If(presupuestoAbril.HasValue, New ObjectParameter("PresupuestoAbril", presupuestoAbril), New ObjectParameter("PresupuestoAbril", GetType(Double)))

        Dim presupuestoMayoParameter As ObjectParameter = If(presupuestoMayo.HasValue, New ObjectParameter("PresupuestoMayo", presupuestoMayo), New ObjectParameter("PresupuestoMayo", GetType(Double)))

        Dim presupuestoJunioParameter As ObjectParameter = If(presupuestoJunio.HasValue, New ObjectParameter("PresupuestoJunio", presupuestoJunio), New ObjectParameter("PresupuestoJunio", GetType(Double)))

        Dim presupuestoJulioParameter As ObjectParameter = If(presupuestoJulio.HasValue, New ObjectParameter("PresupuestoJulio", presupuestoJulio), New ObjectParameter("PresupuestoJulio", GetType(Double)))

        Dim presupuestoAgostoParameter As ObjectParameter = If(presupuestoAgosto.HasValue, New ObjectParameter("PresupuestoAgosto", presupuestoAgosto), New ObjectParameter("PresupuestoAgosto", GetType(Double)))

        Dim presupuestoSeptiembreParameter As ObjectParameter = If(presupuestoSeptiembre.HasValue, New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre), New ObjectParameter("PresupuestoSeptiembre", GetType(Double)))

        Dim presupuestoOctubreParameter As ObjectParameter = If(presupuestoOctubre.HasValue, New ObjectParameter("PresupuestoOctubre", presupuestoOctubre), New ObjectParameter("PresupuestoOctubre", GetType(Double)))

        Dim presupuestoNoviembreParameter As ObjectParameter = If(presupuestoNoviembre.HasValue, New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre), New ObjectParameter("PresupuestoNoviembre", GetType(Double)))

        Dim presupuestoDiciembreParameter As ObjectParameter = If(presupuestoDiciembre.HasValue, New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre), New ObjectParameter("PresupuestoDiciembre", GetType(Double)))

        ' Factor again becomes an Integer-typed NULL when missing.
        Dim factorParameter As ObjectParameter = If(factor.HasValue, New ObjectParameter("Factor", factor), New ObjectParameter("Factor", GetType(Integer)))

        ' Returns the affected-row count for ActualizaPresupuestoCI_NoUtilizada1. Both budget
        ' variants report through the non-generic ExecuteFunction in the same way.
        Return Me.ExecuteFunction("ActualizaPresupuestoCI_NoUtilizada1", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

End Class
