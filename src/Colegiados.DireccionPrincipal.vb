' Maps the colegiado's public-fields byte to and from a list of bit codes, writes audit logs for
' modified colegiados, and builds a detail query string and principal address texts.
' EstableceCamposPublicosTMP and EstableceCamposPublicos convert in opposite directions through
' the shared CamposPublicosTMP list. GuardandoCambios reads the change tracker of one context but
' loads and logs each record through a second connection. The two address properties use the same
' slot-selection rule, and DireccionPrincipal also appends town and province.
Imports PKICOAS
Imports tsl5
Imports tsl5.Extensiones
Imports System.Data.Entity.Core.Objects.DataClasses
Partial Public Class Colegiados
    Inherits EntityObject


    ''' <summary>
    ''' Propiedad temporal para trabajar con los campos públicos
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CamposPublicosTMP As List(Of Integer)

    ''' <summary>
    ''' Only the first byte of CamposPublicos is read, and each of bits 1 to 64 found set adds its
    ''' code. For example, 13 (1+4+8) gives the list [1, 8, 4], because 8 is tested before 4. Bit
    ''' 128 is never recovered.
    ''' </summary>
    Sub EstableceCamposPublicosTMP()
        Dim nLista As New List(Of Integer)
        If CamposPublicos IsNot Nothing Then
            Dim nValor = CamposPublicos(0)
            If nValor And 1 Then nLista.Add(1)
            If nValor And 2 Then nLista.Add(2)
            If nValor And 8 Then nLista.Add(8)
            If nValor And 16 Then nLista.Add(16)
            If nValor And 4 Then nLista.Add(4)
            If nValor And 32 Then nLista.Add(32)
            If nValor And 64 Then nLista.Add(64)
        End If
        ' When CamposPublicos is Nothing the list is left empty, so callers always get a list.
        CamposPublicosTMP = nLista
    End Sub

    ''' <summary>
    ''' Expects CamposPublicosTMP to hold a list, since For Each over Nothing throws. Reversing the
    ''' earlier example, [1, 8, 4] gives 13, and an empty list gives 0.
    ''' </summary>
    Sub EstableceCamposPublicos()
        Dim nValor(0) As Byte
        For Each nCodigo In CamposPublicosTMP
            ' OR makes repeated codes harmless, so [4, 4] still gives 4.
            nValor(0) = nValor(0) Or nCodigo
        Next
        ' The stored value is always a new one-byte array.
        CamposPublicos = nValor
    End Sub

    Friend Shared Sub GuardandoCambios(ByVal bd As BRISATRAEntities)
        Dim nModificados As IEnumerable(Of System.Data.Entity.Core.Objects.ObjectStateEntry) = Nothing
        ' The filter runs lazily, so the Count check and the loop each enumerate it. The set name
        ' is compared in lowercase, so any casing of "colegiados" matches.
        nModificados = bd.ObjectStateManager.GetObjectStateEntries(System.Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "colegiados")

        Try
            If nModificados.Count > 0 Then
                ' A separate connection is used, so each record is read as the database holds it,
                ' not with the pending values tracked in bd.
                Using nbd As BRISATRAEntities = Utilidades.NuevaConexion(False, False, Nothing)
                    For Each nReg In nModificados
                        'hacemos primero el log del registro principal y nos apuntamos el ID 
                        'para poderlo usar en la tabla de combosa "datos especificos"
                        Dim nColegMod = CType(nReg.Entity, Colegiados)
                        ' First throws if the modified id is missing from the database. The Catch
                        ' below then handles that.
                        Dim nColeg = (From x In nbd.Colegiados Where x.idColegiado = nColegMod.idColegiado).First
                        ' The id returned here becomes the parent of the two collection logs, so
                        ' this call must come first.
                        Dim nIdLog = Logs.GeneraLog(nbd, "COLEGIADOS", nColeg.idColegiado, Nothing, "REGISTRO_COMPLETO", nColeg.Serializar, bd.Aplicacion.ModoSuperUsuario)

                        Dim nComboEtar = nColeg.expedientescolegiados.ToList
                        Logs.GeneraLog(nbd, "EXPEDIENTESCOLEGIADOS", nColeg.idColegiado, nIdLog, "REGISTRO_COMPLETO", nComboEtar.Serializar, bd.Aplicacion.ModoSuperUsuario)
                        Dim nComboAviso = nColeg.avisoscolegiados.ToList
                        Logs.GeneraLog(nbd, "AVISOSCOLEGIADOS", nColeg.idColegiado, nIdLog, "REGISTRO_COMPLETO", nComboAviso.Serializar, bd.Aplicacion.ModoSuperUsuario)
                    Next
                End Using

            End If

        Catch ex As Exception
            ' Errors matching ERROR_GENERICO.* are dropped silently, and other errors are
            ' reported. Neither kind is rethrown, so the caller's save continues.
            If Not PKICOAS.TSException.Es(ex, "ERROR_GENERICO.*", Nothing) Then
                Utilidades.ErrorNoControlado("Colegiados.GuardandoCambios", ex, Nothing)
            End If
        End Try

    End Sub

    Public ReadOnly Property linkDetalles As String
        Get
            ' The hash is taken over a fixed prefix joined to NumeroColegiado.
            Dim nCL As String = tsl5.crypt.SHA1("SALT_PLACEHOLDER." & NumeroColegiado)
            ' For example, number 123 yields "id=123&cl=" followed by the hash of the prefix plus
            ' "123".
            Return "id=" & NumeroColegiado & "&cl=" & nCL
        End Get
    End Property

    Public ReadOnly Property DireccionPrincipal() As String
        Get

            ' Needs the entity to be attached to a context. The three lookups run on every read,
            ' and First throws if any code is absent.
            Dim nbd = CType(Me.ObtieneContexto, BRISATRAEntities)
            Dim nIdDomicilio = (From x In nbd.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion
            Dim nIdEst1 = (From x In nbd.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Dim nIdEst2 = (From x In nbd.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion


            Dim nDir As String = "No consta"
            ' Slots 1 to 4 are tried in order. The first slot that has a type among the three
            ' looked-up ids and a non-empty Domicilio wins. Slots 1 to 4 use Enumeraciones3 to 6
            ' for the type text.
            If idTipoDireccion1 IsNot Nothing AndAlso Domicilio1.NothingAVacio <> "" AndAlso (idTipoDireccion1 = nIdDomicilio OrElse idTipoDireccion1 = nIdEst1 OrElse idTipoDireccion1 = nIdEst2) Then
                nDir = Enumeraciones3.Descripcion & " " & Domicilio1 & " " & Poblacion1
                ' The province is appended only when it differs from the town. For example,
                ' "Vigo"/"Pontevedra" becomes "... Vigo (Pontevedra)", while "Madrid"/"Madrid" is
                ' not repeated.
                If Poblacion1 <> Provincia1 Then
                    nDir = nDir & " (" & Provincia1 & ")"
                End If
            ElseIf idTipoDireccion2 IsNot Nothing AndAlso Domicilio2.NothingAVacio <> "" AndAlso (idTipoDireccion2 = nIdDomicilio OrElse idTipoDireccion2 = nIdEst1 OrElse idTipoDireccion2 = nIdEst2) Then
                nDir = Enumeraciones4.Descripcion & " " & Domicilio2 & " " & Poblacion2
                If Poblacion2 <> Provincia2 Then
                    nDir = nDir & " (" & Provincia2 & ")"
                End If
            ElseIf idTipoDireccion3 IsNot Nothing AndAlso Domicilio3.NothingAVacio <> "" AndAlso (idTipoDireccion3 = nIdDomicilio OrElse idTipoDireccion3 = nIdEst1 OrElse idTipoDireccion3 = nIdEst2) Then
                nDir = Enumeraciones5.Descripcion & " " & Domicilio3 & " " & Poblacion3
                If Poblacion3 <> Provincia3 Then
                    nDir = nDir & " (" & Provincia3 & ")"
                End If
            ElseIf idTipoDireccion4 IsNot Nothing AndAlso Domicilio4.NothingAVacio <> "" AndAlso (idTipoDireccion4 = nIdDomicilio OrElse idTipoDireccion4 = nIdEst1 OrElse idTipoDireccion4 = nIdEst2) Then
                nDir = Enumeraciones6.Descripcion & " " & Domicilio4 & " " & Poblacion4
                If Poblacion4 <> Provincia4 Then
                    nDir = nDir & " (" & Provincia4 & ")"
                End If
            Else
                ' The base address is used with no eligibility check. Because this Else always
                ' assigns, the "No consta" default is never returned.
                nDir = Enumeraciones2.Descripcion & " " & Domicilio & " " & Poblacion
                If Poblacion <> Provincia Then
                    nDir = nDir & " (" & Provincia & ")"
                End If
            End If

            Return nDir

        End Get
    End Property

    ''' <summary>
    ''' Uses the same slot order and conditions as DireccionPrincipal but returns only type and
    ''' street, so both properties must be changed together.
    ''' </summary>
    Public ReadOnly Property DireccionPrincipal_Domicilio() As String
        Get

            Dim nbd = CType(Me.ObtieneContexto, BRISATRAEntities)
            Dim nIdDomicilio = (From x In nbd.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion
            Dim nIdEst1 = (From x In nbd.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Dim nIdEst2 = (From x In nbd.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion

            Dim nDir As String = "No consta"
            If idTipoDireccion1 IsNot Nothing AndAlso Domicilio1.NothingAVacio <> "" AndAlso (idTipoDireccion1 = nIdDomicilio OrElse idTipoDireccion1 = nIdEst1 OrElse idTipoDireccion1 = nIdEst2) Then
                nDir = Enumeraciones3.Descripcion & " " & Domicilio1
            ElseIf idTipoDireccion2 IsNot Nothing AndAlso Domicilio2.NothingAVacio <> "" AndAlso (idTipoDireccion2 = nIdDomicilio OrElse idTipoDireccion2 = nIdEst1 OrElse idTipoDireccion2 = nIdEst2) Then
                nDir = Enumeraciones4.Descripcion & " " & Domicilio2
            ElseIf idTipoDireccion3 IsNot Nothing AndAlso Domicilio3.NothingAVacio <> "" AndAlso (idTipoDireccion3 = nIdDomicilio OrElse idTipoDireccion3 = nIdEst1 OrElse idTipoDireccion3 = nIdEst2) Then
                nDir = Enumeraciones5.Descripcion & " " & Domicilio3
            ElseIf idTipoDireccion4 IsNot Nothing AndAlso Domicilio4.NothingAVacio <> "" AndAlso (idTipoDireccion4 = nIdDomicilio OrElse idTipoDireccion4 = nIdEst1 OrElse idTipoDireccion4 = nIdEst2) Then
                nDir = Enumeraciones6.Descripcion & " " & Domicilio4
            Else
                nDir = Enumeraciones2.Descripcion & " " & Domicilio
            End If

            Return nDir

        End Get
    End Property

End Class
