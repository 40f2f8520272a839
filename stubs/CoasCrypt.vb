' Stand-in for CoasCrypt, the maker's cryptography library, which no registry serves. Written from
' the one call that norviVan's files make to it: the download code of a document.

Namespace CoasCrypt

    Public NotInheritable Class Crypt

        ''' <summary>
        ''' A keyed code for Texto: HMAC-SHA256 of its UTF-8 bytes under the UTF-8 bytes of Clave,
        ''' its first 8 bytes as 16 upper-case hexadecimal characters.
        ''' </summary>
        Public Shared Function ObtieneCodigoDescarga(Texto As String, Clave As Char()) As String
            Using hmac As New HMACSHA256(Encoding.UTF8.GetBytes(Clave))
                Dim codigo = hmac.ComputeHash(Encoding.UTF8.GetBytes(Texto))
                Return BitConverter.ToString(codigo, 0, 8).Replace("-", "")
            End Using
        End Function

    End Class

End Namespace
