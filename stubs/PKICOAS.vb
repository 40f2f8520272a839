' Stand-in for PKICOAS, the maker's library, which no registry serves. Written from the calls that
' norviVan's files make to it: TSException, an exception carrying a code, and its code matching.

Namespace PKICOAS

    ''' <summary>An exception with a code such as "PERMISO_DENEGADO.CLAVE_ACCESO_INCORRECTA".</summary>
    Public Class TSException
        Inherits Exception

        Public Enum ModoBusquedaEnum
            ''' <summary>The code equals the pattern; a pattern ending in ".*" also takes every code under it.</summary>
            Normal
            ''' <summary>"*" stands for any text and "?" for any one character.</summary>
            Comodines
            ''' <summary>The pattern is a regular expression that the whole code must match.</summary>
            ExpresionRegular
        End Enum

        Public ReadOnly Property Codigo As String

        Public Sub New(Mensaje As String, Codigo As String, Optional ExcepcionInterna As Exception = Nothing)
            MyBase.New(Mensaje, ExcepcionInterna)
            Me.Codigo = Codigo
        End Sub

        ''' <summary>
        ''' True when ex, or one of its inner exceptions, is a TSException whose code matches
        ''' Patron in the given mode (case-insensitive).
        ''' </summary>
        Public Shared Function Es(ex As Exception, Patron As String, Optional Modo As ModoBusquedaEnum = ModoBusquedaEnum.Normal) As Boolean
            Dim actual = ex
            While actual IsNot Nothing
                Dim tse = TryCast(actual, TSException)
                If tse IsNot Nothing AndAlso tse.Codigo IsNot Nothing AndAlso Coincide(tse.Codigo, Patron, Modo) Then Return True
                actual = actual.InnerException
            End While
            Return False
        End Function

        Private Shared Function Coincide(Codigo As String, Patron As String, Modo As ModoBusquedaEnum) As Boolean
            If Patron Is Nothing Then Return False
            Select Case Modo
                Case ModoBusquedaEnum.Comodines
                    Dim expresion = "^" & Regex.Escape(Patron).Replace("\*", ".*").Replace("\?", ".") & "$"
                    Return Regex.IsMatch(Codigo, expresion, RegexOptions.IgnoreCase)
                Case ModoBusquedaEnum.ExpresionRegular
                    Return Regex.IsMatch(Codigo, "^(?:" & Patron & ")$", RegexOptions.IgnoreCase)
                Case Else
                    If String.Equals(Codigo, Patron, StringComparison.OrdinalIgnoreCase) Then Return True
                    If Patron.EndsWith(".*") Then
                        Dim raiz = Patron.Substring(0, Patron.Length - 2)
                        Return String.Equals(Codigo, raiz, StringComparison.OrdinalIgnoreCase) OrElse
                               Codigo.StartsWith(raiz & ".", StringComparison.OrdinalIgnoreCase)
                    End If
                    Return False
            End Select
        End Function

    End Class

End Namespace
