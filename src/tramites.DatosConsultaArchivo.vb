' Finds the consultasaarchivo record for a tramites of type CONSULTAS_A_ARCHIVO through its
' RegistroEntrada entries; other types, or no linked record, yield Nothing.
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class tramites
    Inherits EntityObject

    Public Function DatosConsultaArchivo() As consultasaarchivo
        If Me.Tipo = TipoTramiteEnum.CONSULTAS_A_ARCHIVO Then
            Dim registros As EntityCollection(Of RegistroEntrada) = Me.RegistroEntrada
            ' Only the first matching entry counts, and any further records are ignored.
            Dim registro As RegistroEntrada = registros.Where(Function(x) x.consultasaarchivo.Any()).FirstOrDefault()
            If registro IsNot Nothing Then
                Return registro.consultasaarchivo.First()
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
End Class
