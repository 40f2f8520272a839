' Resolves a municipality code from a postal code and a place name, and separately calls a remote
' macro over HTTP. ObTieneMunicipio looks the postal code up in CodigosPostales, then retries with
' the last one and then the last two digits set to zero. When a lookup yields several rows it
' defers to ObtieneCodigoMunicipioMasCoincidente, which prefers an exact name match and otherwise
' picks the candidate whose municipality name shares most words with the place name, scored by
' ComparaPalabras. A shared overload repeats that logic on preloaded lists. EjemacHP builds a
' query URL from a macro name and parameters and returns the response text.
Imports norviVan.DTO
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity
Imports System.Web.HttpUtility
Imports System.Linq.Dynamic.Core

Partial Public Class BRISATRAEntities

    Inherits ObjectContext

    ''' <summary>
    ''' Returns Nothing for any code whose length is not 5 and when no lookup succeeds. For "28013"
    ''' with no rows, it tries "28010" and then "28000", and a single match at any step is returned
    ''' directly.
    ''' </summary>
    Public Function ObTieneMunicipio(CodigoPostal As String, Poblacion As String) As String

        Try
            Dim CodigoMunicipio As String = ""
            If CodigoPostal.Length = 5 Then ''si hay codigo postal
                If Me.CodigosPostales.Any(Function(x) x.CodigoPostal = CodigoPostal) Then 'si esta en la tabla limpia la busca y selecciona
                    If Me.CodigosPostales.Where(Function(x) x.CodigoPostal = CodigoPostal).Count = 1 Then  'Solo si es uno significa que no hay mas
                        CodigoMunicipio = Me.CodigosPostales.First(Function(x) x.CodigoPostal = CodigoPostal).CodigoMunicipio
                    Else
                        CodigoMunicipio = ObtieneCodigoMunicipioMasCoincidente(CodigoPostal, Poblacion)
                    End If
                Else ''si no esta en la tabla limpia
                    Dim CodigoPostalAuxiliar = CodigoPostal.Substring(0, 4) + "0"
                    If Me.CodigosPostales.Any(Function(x) x.CodigoPostal = CodigoPostalAuxiliar) Then 'distinto ultimo elemento
                        If Me.CodigosPostales.Where(Function(x) x.CodigoPostal = CodigoPostalAuxiliar).Count = 1 Then  'Solo si es uno significa que no hay mas
                            CodigoMunicipio = Me.CodigosPostales.First(Function(x) x.CodigoPostal = CodigoPostalAuxiliar).CodigoMunicipio
                        Else
                            ' The original code is passed, not the padded one, so the callee finds
                            ' no exact rows and scores all postal codes of the province given by
                            ' the first two digits.
                            CodigoMunicipio = ObtieneCodigoMunicipioMasCoincidente(CodigoPostal, Poblacion)
                        End If
                    Else ''si tampoco esta entonces no hay nada
                        Dim CodigoPostalAuxiliar2 = CodigoPostal.Substring(0, 3) + "00"
                        If Me.CodigosPostales.Any(Function(x) x.CodigoPostal = CodigoPostalAuxiliar2) Then 'distinto penultimo elemento
                            If Me.CodigosPostales.Where(Function(x) x.CodigoPostal = CodigoPostalAuxiliar2).Count = 1 Then  'Solo si es uno significa que no hay mas
                                CodigoMunicipio = Me.CodigosPostales.First(Function(x) x.CodigoPostal = CodigoPostalAuxiliar2).CodigoMunicipio
                            Else
                                CodigoMunicipio = ObtieneCodigoMunicipioMasCoincidente(CodigoPostal, Poblacion)
                            End If
                        End If
                    End If
                End If
            End If
            ' An empty result, including "" from the callee, is turned into Nothing so callers see
            ' one "not found" value.
            If CodigoMunicipio = "" Then
                Return Nothing
            Else
                Return CodigoMunicipio
            End If
        Catch ex As Exception
            ' Rewraps with the same message and keeps the original as InnerException, so the
            ' exception type seen by callers is always Exception.
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

    Public Function ObtieneCodigoMunicipioMasCoincidente(CodigoPostal As String, Poblacion As String) As String

        Try

            Dim lista = Me.CodigosPostales.Where(Function(x) x.CodigoPostal = CodigoPostal).ToList
            ' One row means the postal code is unambiguous, so the place name is ignored.
            If lista.Count = 1 Then
                Return lista(0).CodigoMunicipio
            ElseIf lista.Count = 0 AndAlso CodigoPostal.Length = 5 Then
                ' The first two digits are matched against CodigoProvincia, so "28013" gathers
                ' every postal code of municipalities with province "28".
                Dim CodigoPostalAux = CodigoPostal.Substring(0, 2)
                lista = Me.Municipios.Where(Function(x) x.CodigoProvincia = CodigoPostalAux).SelectMany(Function(x) x.CodigosPostales).ToList
            End If
            ' An exact name match on the original postal code wins before any word scoring.
            If Me.CodigosPostales.Any(Function(x) x.CodigoPostal = CodigoPostal AndAlso x.Municipios.Nombre = Poblacion) Then
                Return Me.CodigosPostales.First(Function(x) x.CodigoPostal = CodigoPostal AndAlso x.Municipios.Nombre = Poblacion).CodigoMunicipio
            End If

            Dim Indice = 0
            Dim Frecuencia = 0
            If lista.Count = 0 Then
                Return ""
            End If
            ' Index 0 is always taken first, and later entries replace it only on a strictly
            ' higher score, so ties keep the earliest. Scores 1, 2, 2 select index 1.
            For i = 0 To lista.Count - 1
                Dim Frecuencia2 = ComparaPalabras(lista(i).Municipios.Nombre, Poblacion)
                If i = 0 OrElse Frecuencia < Frecuencia2 Then
                    Indice = i
                    Frecuencia = Frecuencia2
                End If
            Next
            Return lista(Indice).CodigoMunicipio
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same algorithm over in-memory lists. It reads each row's Municipios.Nombre and each
    ''' municipality's CodigosPostales, so these must be populated on the objects passed in.
    ''' </summary>
    Public Shared Function ObtieneCodigoMunicipioMasCoincidente(CodigosPostales As List(Of norviVan.CodigosPostales), LMunicipios As List(Of norviVan.Municipios), CodigoPostal As String, Poblacion As String) As String

        Try

            Dim lista = CodigosPostales.Where(Function(x) x.CodigoPostal = CodigoPostal).ToList

            If lista.Count = 1 Then
                Return lista(0).CodigoMunicipio
            ElseIf lista.Count = 0 AndAlso CodigoPostal.Length = 5 Then
                Dim CodigoPostalAux = CodigoPostal.Substring(0, 2)
                lista = LMunicipios.Where(Function(x) x.CodigoProvincia = CodigoPostalAux).SelectMany(Function(x) x.CodigosPostales).ToList
            End If

            If CodigosPostales.Any(Function(x) x.CodigoPostal = CodigoPostal AndAlso x.Municipios.Nombre = Poblacion) Then
                Return CodigosPostales.First(Function(x) x.CodigoPostal = CodigoPostal AndAlso x.Municipios.Nombre = Poblacion).CodigoMunicipio
            End If

            Dim Indice = 0
            Dim Frecuencia = 0
            If lista.Count = 0 Then
                Return ""
            End If
            For i = 0 To lista.Count - 1
                Dim Frecuencia2 = ComparaPalabras(lista(i).Municipios.Nombre, Poblacion)
                If i = 0 OrElse Frecuencia < Frecuencia2 Then
                    Indice = i
                    Frecuencia = Frecuencia2
                End If
            Next
            Return lista(Indice).CodigoMunicipio
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Normalises both names by lowercasing, dropping acute accents and quotes, and turning
    ''' parentheses into spaces. It then counts how many words of Cadena2 occur in Cadena1. "San
    ''' Martín (El)" against "san martin" scores 2. Repeated words in Cadena2 count once each, and
    ''' double spaces yield empty words that can match each other.
    ''' </summary>
    Private Shared Function ComparaPalabras(Cadena1 As String, Cadena2 As String) As Double

        Try


            Cadena1 = Cadena1.ToLower.Replace("á", "a").Replace("é", "e").Replace("í", "i").Replace("ó", "o").Replace("ú", "u").Replace("Ñ", "ñ").Replace("(", " ").Replace(")", " ").Replace("""", "").Trim
            Cadena2 = Cadena2.ToLower.Replace("á", "a").Replace("é", "e").Replace("í", "i").Replace("ó", "o").Replace("ú", "u").Replace("Ñ", "ñ").Replace("(", " ").Replace(")", " ").Replace("""", "").Trim


            Dim Palabras2 = Cadena2.Split(" ")
            Dim Palabras = Cadena1.Split(" ")
            Dim Frecuencia = 0
            For Each Palabra In Palabras2
                If Palabras.Contains(Palabra) Then
                    Frecuencia += 1
                End If
            Next
            Return Frecuencia

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

    Public Shared Function EjemacHP(Macro As String, Optional Parametros As String = "") As String

        Try
            ' The appSettings key URLEjemacHP, where set, names another server's macro URL.
            Dim URL = If(System.Configuration.ConfigurationManager.AppSettings("URLEjemacHP"), "http://203.0.113.2:81/cgi-bin/ejemac")
            ' "¡" becomes "?" before URL-encoding, so it reaches the server encoded, giving
            ' "URL?Macro=encoded". The macro name itself is never encoded.
            If Parametros <> "" Then
                Parametros = Parametros.Replace("¡", "?")
                URL = URL + "?" + Macro + "=" + UrlEncode(Parametros)
            Else
                URL = URL + "?" + Macro
            End If

            ' The response of the HTTP call is returned unchanged.
            Dim Resultado = tsl5.http.EjecutaURL(URL, True, 500000, Nothing)

            Return Resultado

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

End Class
