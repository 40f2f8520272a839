' Entity Framework context that takes its connection from the BRISATRAEntities configuration entry
' and refuses to build a Code First model.
Option Strict Off
Option Explicit On

Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class BRISATRAEntities
    Inherits DbContext

    Public Sub New()
        MyBase.New("name=BRISATRAEntities")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing here makes any attempt to build the model from the classes fail.
        Throw New UnintentionalCodeFirstException()
    End Sub


End Class
