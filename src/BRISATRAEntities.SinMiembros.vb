Imports System.Data.Entity
Imports System.Linq.Dynamic.Core

Partial Public Class BRISATRAEntities
End Class
