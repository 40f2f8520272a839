' Adds a helper to the Logs entity that writes one audit row and saves it at once through the
' given context.
Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization


Partial Public Class Logs
    ''' <summary>
    ''' Fills a new Logs row from the arguments and the context, adds it to bd and saves, then
    ''' returns the row's idLog as it stands after SaveChanges.
    ''' </summary>
    Public Shared Function GeneraLog(bd As BRISATRAEntities, aplicacion As String, id As Integer, idrelacionado As Integer?,
                                     Tipo As String, LogXML As String, Optional ModoSuperUsuario As Boolean = False) As Integer
        Try
            Dim logs As New Logs
            With logs
                .Aplicacion = aplicacion
                .LogXML = LogXML
                .id = id
                .idRelacionado = idrelacionado
                .ip = bd.ip
                .FechaHora = Utilidades.AhoraSqlServer(bd)
                .Tipo = Tipo
                ' With no current user the name is empty, so superuser mode then stores just "
                ' (SU)"; with user "admin" it stores "admin (SU)".
                .Usuario = If(Utilidades.Usuario Is Nothing, "", Utilidades.Usuario.Usuario)
                If ModoSuperUsuario Then .Usuario += " (SU)"
                ' Uses the local machine clock in ticks, not the database time used for FechaHora.
                .idTimeStamp = Now.Ticks
            End With
            bd.Logs.AddObject(logs)
            ' SaveChanges commits every pending change in bd, not only this log row.
            bd.SaveChanges()
            Return logs.idLog
        Catch ex As Exception
            ' The rethrow replaces the original exception type with a plain Exception, but keeps
            ' the same message and the original as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
End Class
