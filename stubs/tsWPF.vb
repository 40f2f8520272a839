' Stand-in for tsWPF, the maker's desktop (WPF) library, which no registry serves. Written from
' the calls that norviVan's files make to it: only those members. tsUserControl stands in for the
' desktop host's control as a plain class with the properties the library reads, nothing of WPF.

Namespace tsWPF

    ''' <summary>The host control of a desktop application: the table and record it shows.</summary>
    Public Class tsUserControl
        Public Property NombreTablaBase As String
        ''' <summary>"table.id" of the record being shown.</summary>
        Public Property idRegistroAplicacionActual As String
        Public Property BloqueoActivo As tsl5.tsBloqueo
        Public Property ModoSuperUsuario As Boolean
    End Class

    ''' <summary>What a user may do in one part of an application.</summary>
    Public Class Permisos
        Public Property Consultar As Boolean
        Public Property Eliminar As Boolean
        Public Property Nuevos As Boolean
        Public Property Otros As Boolean
        Public Property Modificar As Boolean
        Public Property Impresion As Boolean
        Public Property Exportar As Boolean
    End Class

    Public Module modExtensiones

        ''' <summary>The context that tracks the entity.</summary>
        Public Function ObtieneContexto(Entidad As EntityObject) As ObjectContext
            Return tsl5.Extensiones.EntityExtensions.ObtieneContexto(Entidad)
        End Function

    End Module

    Namespace CAS.FilesAnexos
        ''' <summary>Kind of a file attached to an entry of the register (archivosadjuntosre.Tipo).</summary>
        Public Enum TipoArchivoAdjuntoRegEnt
            ARCHIVO_ADJUNTO
            ACUSE_RECIBO
        End Enum
    End Namespace

    Namespace Utilidades

        Public NotInheritable Class Varias

            ''' <summary>
            ''' A System.Linq.Dynamic predicate for a free-text search: the text is cut into words,
            ''' and each word must appear (case-insensitively) in at least one of CamposTexto; the
            ''' words' conditions are joined with Conector ("and"/"or"). A word that is an integer
            ''' also matches CamposNumericos by equality, and a word that is a date matches
            ''' CamposFecha on that day. Prefijo goes before every field name (e.g. "x.").
            ''' </summary>
            Public Shared Function GeneraExpresionBusqueda(Texto As String, CamposNumericos As String(), CamposTexto As String(), CamposFecha As String(), Prefijo As String, Conector As String) As String
                Return Genera(Texto, CamposNumericos, CamposTexto, CamposFecha, Prefijo, Conector, False)
            End Function

            ''' <summary>As GeneraExpresionBusqueda, but a text field that is null never matches (no null reference).</summary>
            Public Shared Function GeneraExpresionBusquedaNoNulos(Texto As String, CamposNumericos As String(), CamposTexto As String(), CamposFecha As String(), Prefijo As String, Conector As String) As String
                Return Genera(Texto, CamposNumericos, CamposTexto, CamposFecha, Prefijo, Conector, True)
            End Function

            Private Shared Function Genera(Texto As String, CamposNumericos As String(), CamposTexto As String(), CamposFecha As String(), Prefijo As String, Conector As String, NoNulos As Boolean) As String
                Dim pre = If(Prefijo, "")
                Dim con = If(String.IsNullOrWhiteSpace(Conector), "and", Conector.Trim)
                Dim condiciones As New List(Of String)
                For Each palabra In If(Texto, "").Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim literal = """" & palabra.ToUpper.Replace("\", "\\").Replace("""", "\""") & """"
                    Dim terminos As New List(Of String)
                    For Each c In If(CamposTexto, New String() {})
                        If NoNulos Then
                            terminos.Add(String.Format("({0}{1} != null and {0}{1}.ToUpper().Contains({2}))", pre, c, literal))
                        Else
                            terminos.Add(String.Format("{0}{1}.ToUpper().Contains({2})", pre, c, literal))
                        End If
                    Next
                    Dim numero As Long
                    If Long.TryParse(palabra, numero) Then
                        For Each c In If(CamposNumericos, New String() {})
                            terminos.Add(String.Format("{0}{1} = {2}", pre, c, numero))
                        Next
                    End If
                    Dim fecha As Date
                    If Date.TryParse(palabra, fecha) Then
                        For Each c In If(CamposFecha, New String() {})
                            terminos.Add(String.Format("({0}{1} >= DateTime({2},{3},{4}) and {0}{1} < DateTime({5},{6},{7}))", pre, c,
                                                       fecha.Year, fecha.Month, fecha.Day, fecha.AddDays(1).Year, fecha.AddDays(1).Month, fecha.AddDays(1).Day))
                        Next
                    End If
                    If terminos.Count > 0 Then condiciones.Add("(" & String.Join(" or ", terminos) & ")")
                Next
                If condiciones.Count = 0 Then Return "true"
                Return String.Join(" " & con & " ", condiciones)
            End Function

        End Class

    End Namespace

End Namespace
