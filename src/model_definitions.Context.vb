Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

Partial Public Class BRISATRAEntities
    Inherits DbContext

    ''' <summary>
    ''' Takes the connection string named BRISATRAEntities from the application config.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=BRISATRAEntities")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing here stops a model being built from these classes, so the model must come from
        ' the embedded mapping.
        Throw New UnintentionalCodeFirstException()
    End Sub

End Class
