Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class BRISATRAEntities
    Inherits DbContext

    Public Sub New()
        ' A connection string named BRISATRAEntities must exist in the application config, or
        ' creating the context fails.
        MyBase.New("name=BRISATRAEntities")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing stops Code First from building a model at runtime; the mapping comes from the
        ' model metadata named in the connection string.
        Throw New UnintentionalCodeFirstException()
    End Sub


End Class
