' Adds contact-related read-only data to the Colegiados entity: it picks a publishable postal
' address from four numbered address slots, decodes per-field visibility flags from
' CamposPublicos(0), counts unpaid fee invoices and builds a DatosDomicilio for a requested
' address type. Address types are matched against enumeration rows whose Codigo starts with
' "TDCO.", read either through the entity's own context (ObtieneContexto) or from the
' norviVan.Enumeraciones lists. ObtieneDomicilio reads the numbered slot properties by reflection,
' so their names must keep the pattern name plus slot number. The mobile-phone properties reuse
' the Telefono1/Telefono2 flags rather than the Móvil flag.
Imports tsl5.Extensiones
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects

Partial Public Class Colegiados
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    Enum SexoENUM
        HOMBRE = 0
        MUJER = 1
    End Enum

    Public ReadOnly Property DireccionPrincipalPublica As String
        Get
            Dim ctx As BRISATRAEntities = Me.ObtieneContexto
            ' Each First throws InvalidOperationException if its code is absent from
            ' Enumeraciones, and all three queries run on every read of the property.
            Dim TiposDireccion_Oficina As Integer = (From x In ctx.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion
            Dim TiposDireccion_Gestion As Integer = (From x In ctx.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Dim TiposDireccion_Titulo As Integer = (From x In ctx.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion

            Dim Retorno As String = ""
            'Direcció postal correcta
            If idTipoDireccion1 = idTipoDireccion2 Then
                ' Reached only when slots 1 and 2 hold the same type value; if either is Nothing
                ' the Nullable comparison yields Nothing, which If treats as False, so the slot
                ' search below runs instead.
                Retorno = "No consta"
            Else
                ' Slots are tried in order 1 to 4 and the first one with a non-empty Domicilio and
                ' a type among the three looked-up ids wins; slot 1 takes its description from
                ' Enumeraciones3, slot 2 from Enumeraciones4, and so on.
                If idTipoDireccion1 Is Nothing = False AndAlso Domicilio1.NothingAVacio <> "" AndAlso (idTipoDireccion1 = TiposDireccion_Oficina OrElse idTipoDireccion1 = TiposDireccion_Gestion OrElse idTipoDireccion1 = TiposDireccion_Titulo) Then
                    Retorno = Enumeraciones3.Descripcion & " " & Domicilio1 & " " & Poblacion1
                    ' The province is appended only when it differs from the town, e.g. Poblacion1
                    ' "Girona" with Provincia1 "Girona" adds nothing, while Poblacion1 "Blanes"
                    ' adds " (Girona)".
                    If Poblacion1 <> Provincia1 Then Retorno &= " (" & Provincia1 & ")"
                ElseIf idTipoDireccion2 Is Nothing = False AndAlso Domicilio2.NothingAVacio <> "" AndAlso (idTipoDireccion2 = TiposDireccion_Oficina OrElse idTipoDireccion2 = TiposDireccion_Gestion OrElse idTipoDireccion2 = TiposDireccion_Titulo) Then
                    Retorno = Enumeraciones4.Descripcion & " " & Domicilio2 & " " & Poblacion2
                    If Poblacion2 <> Provincia2 Then Retorno &= " (" & Provincia2 & ")"
                ElseIf idTipoDireccion3 Is Nothing = False AndAlso Domicilio3.NothingAVacio <> "" AndAlso (idTipoDireccion3 = TiposDireccion_Oficina OrElse idTipoDireccion3 = TiposDireccion_Gestion OrElse idTipoDireccion3 = TiposDireccion_Titulo) Then
                    Retorno = Enumeraciones5.Descripcion & " " & Domicilio3 & " " & Poblacion3
                    If Poblacion3 <> Provincia3 Then Retorno &= " (" & Provincia3 & ")"
                ElseIf idTipoDireccion4 Is Nothing = False AndAlso Domicilio4.NothingAVacio <> "" AndAlso (idTipoDireccion4 = TiposDireccion_Oficina OrElse idTipoDireccion4 = TiposDireccion_Gestion OrElse idTipoDireccion4 = TiposDireccion_Titulo) Then
                    Retorno = Enumeraciones6.Descripcion & " " & Domicilio4 & " " & Poblacion4
                    If Poblacion4 <> Provincia4 Then Retorno &= " (" & Provincia4 & ")"
                Else
                    ' No slot has both a qualifying type and a non-empty street.
                    Retorno = "No consta"
                End If
            End If

            Return Retorno

        End Get
    End Property

    Public ReadOnly Property Telefono1_Público As Boolean
        Get
            Try
                ' CamposPublicos(0) is read as a bit mask: 1 Telefono1, 2 Telefono2, 4 Móvil, 8
                ' Fax1, 16 Fax2, 32 Email, 64 Domicilio. For example, 37 (32+4+1) makes Email,
                ' Móvil and Telefono1 public. Any exception while reading it gives False, so a
                ' missing value means "not public".
                Return (CamposPublicos(0) And 1) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Telefono2_Público As Boolean
        Get
            Try
                Return (CamposPublicos(0) And 2) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Fax1_Público As Boolean
        Get
            Try
                Return (CamposPublicos(0) And 8) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Fax2_Público As Boolean
        Get
            Try
                Return (CamposPublicos(0) And 16) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Móvil_Público As Boolean
        Get
            Try
                Return (CamposPublicos(0) And 4) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Email_Público As Boolean
        Get
            Try
                Return (CamposPublicos(0) And 32) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property Domicilio_Público As Boolean
        Get
            Try
                Return (CamposPublicos(0) And 64) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property NumeroCuotasPendientes As Integer
        Get
            Try
                Dim ctx As BRISATRAEntities = Me.ObtieneContexto
                ' Matches invoices by NIF that have no FechaPago and belong to a series of type
                ' CUOTAS_COLEGIALES; the whole list is loaded and then counted.
                Dim Temp As List(Of facturasemitidas) = (From X In ctx.facturasemitidas Where X.NIF = Me.NIF AndAlso X.FechaPago.HasValue = False AndAlso X.seriesfacturas.Tipo = seriesfacturas.TipoFacturaEnum.CUOTAS_COLEGIALES).ToList
                Return Temp.Count
            Catch ex As Exception
                ' A failure is reported as 0, which looks the same as having no pending fees.
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' TipoDireccion is the code suffix after "TDCO.". With TipoExacto True the result is Nothing
    ''' when the code is unknown or no slot uses it; otherwise it falls back to the unnumbered main
    ''' address properties.
    ''' </summary>
    Public Function ObtieneDomicilio(ByVal TipoDireccion As String, Optional TipoExacto As Boolean = False) As DatosDomicilio

        Dim Enu As Enumeraciones = (From x In norviVan.Enumeraciones.ListadoTiposDireccion Where x.Codigo = "TDCO." & TipoDireccion).FirstOrDefault
        Dim Dom As DatosDomicilio = Nothing
        If Enu Is Nothing = False Then
            For N As Integer = 1 To 4
                ' The property name is built from N, e.g. N=3 reads idTipoDireccion3; if no such
                ' property exists GetProperty returns Nothing and the GetValue call throws.
                Dim idTipoDireccionAux As Nullable(Of Integer) = Me.GetType.GetProperty("idTipoDireccion" & N.ToString).GetValue(Me, Nothing)
                If idTipoDireccionAux.HasValue AndAlso idTipoDireccionAux.Value = Enu.idEnumeracion Then
                    Dom = New DatosDomicilio
                    With Dom
                        .idTipoDomicilio = Me.GetType.GetProperty("idTipoDomicilio" & N.ToString).GetValue(Me, Nothing)
                        .idTipoDireccion = Me.GetType.GetProperty("idTipoDireccion" & N.ToString).GetValue(Me, Nothing)
                        Dim EnuTipoDom As Enumeraciones = Nothing
                        If .idTipoDomicilio.HasValue Then EnuTipoDom = (From x In norviVan.Enumeraciones.ListadoTiposDomicilio Where x.idEnumeracion = .idTipoDomicilio.Value).FirstOrDefault
                        ' Keeps the part of Codigo after the first dot, e.g. "A.B" gives "B"; an
                        ' unknown idTipoDomicilio gives "", but a code without a dot would throw.
                        .TipoDomicilio = If(EnuTipoDom Is Nothing, "", EnuTipoDom.Codigo.Split(".")(1))
                        .Domicilio = Me.GetType.GetProperty("Domicilio" & N.ToString).GetValue(Me, Nothing)
                        .CodigoPostal = Me.GetType.GetProperty("CodigoPostal" & N.ToString).GetValue(Me, Nothing)
                        .Provincia = Me.GetType.GetProperty("Provincia" & N.ToString).GetValue(Me, Nothing)
                        .Poblacion = Me.GetType.GetProperty("Poblacion" & N.ToString).GetValue(Me, Nothing)
                        ' Dades de contacte
                        .Telefono1 = Me.GetType.GetProperty("Telefono1" & N.ToString).GetValue(Me, Nothing)
                        .Telefono2 = Me.GetType.GetProperty("Telefono2" & N.ToString).GetValue(Me, Nothing)
                        .Email = Me.GetType.GetProperty("Email" & N.ToString).GetValue(Me, Nothing)
                    End With
                    ' Only the first slot whose type matches is used, even if later slots share
                    ' the same type.
                    Exit For
                End If
            Next
        End If
        If Dom Is Nothing AndAlso TipoExacto = False Then
            ' Fallback record from the main address fields; idTipoDireccion is left unset here.
            Dom = New DatosDomicilio
            With Dom
                .idTipoDomicilio = Me.idTipoDomicilio
                ' Unlike the slot branch, First throws if idTipoDomicilio has no matching entry in
                ' ListadoTiposDomicilio.
                .TipoDomicilio = If(.idTipoDomicilio Is Nothing, "", (From x In norviVan.Enumeraciones.ListadoTiposDomicilio Where x.idEnumeracion = idTipoDomicilio.Value).First.Codigo.Split(".")(1))
                .Domicilio = Me.Domicilio
                .CodigoPostal = Me.CodigoPostal
                .Provincia = Me.Provincia
                .Poblacion = Me.Poblacion
                .Telefono1 = Me.Telefono1
                .Telefono2 = Me.Telefono2
                .Email = Me.Email
            End With
        End If

        Return Dom

    End Function

    Public ReadOnly Property CodigoPaisCSCAE As String
        Get
            If Me.Enumeraciones9 IsNot Nothing Then
                ' Returns ValorAlfabetico3 of the linked country row, or "" when there is no
                ' linked row.
                Return Me.Enumeraciones9.ValorAlfabetico3
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property TelefonoMovil As String
        Get
            ' Telefono1 is checked before Telefono2, and TelefonoMovil_Publico uses the same
            ' order, so both properties always refer to the same number.
            If Me.Telefono1.EsNumeroTelefonoMovilEspañolValido = True Then Return Me.Telefono1
            If Me.Telefono2.EsNumeroTelefonoMovilEspañolValido = True Then Return Me.Telefono2
            Return ""
        End Get
    End Property

    Public ReadOnly Property TelefonoMovil_Publico As Boolean
        Get
            ' Visibility comes from the flag of whichever phone slot holds the mobile (bit 1 or
            ' 2), not from bit 4.
            If Me.Telefono1.EsNumeroTelefonoMovilEspañolValido = True Then Return Me.Telefono1_Público
            If Me.Telefono2.EsNumeroTelefonoMovilEspañolValido = True Then Return Me.Telefono2_Público
            Return False
        End Get
    End Property

    Public ReadOnly Property DocumentosEnCaja4Annos As List(Of Documentos)
        Get
            ' Today has no time part, and the >= comparison below includes documents whose state
            ' date falls exactly four years back.
            Dim Fecha4Annos As Date = Today.AddYears(-4)
            ' Keeps only documents linked through ArqInter whose college state code is "CAJA" and
            ' whose FechaEstado is within the cutoff.
            Return (From x In Me.ArqInter Where x.Documentos.estadoscolegio IsNot Nothing AndAlso x.Documentos.estadoscolegio.Codigo = "CAJA" AndAlso x.Documentos.FechaEstado >= Fecha4Annos).Select(Function(x) x.Documentos).ToList
        End Get
    End Property

    Public ReadOnly Property Rso As String
        Get
            ' A RazonSocial that is not Nothing is returned even when empty; otherwise the result
            ' is "Apellidos, Nombre".
            If Me.RazonSocial IsNot Nothing Then Return Me.RazonSocial
            Return Me.Apellidos & ", " & Me.Nombre
        End Get
    End Property

End Class
