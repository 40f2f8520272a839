' Gives the BRISATRAEntities context a parameterless constructor that opens the named connection
' held in the shared ConnectionString and turns lazy loading on.
Option Strict Off
Imports System
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects

Partial Public Class BRISATRAEntities
    Inherits DbContext


    ''' <summary>
    ''' Shared by every context instance and must be set before the first New(), because the
    ''' constructor reads it as a configuration entry name.
    ''' </summary>
    Public Shared Property ConnectionString As String

    Partial Private Shared Sub ModifyContextConstructor(ByRef context As String)

    End Sub

    Public Sub New()
        MyBase.New("Name=" + ConnectionString)
        Me.Configuration.LazyLoadingEnabled = True
    End Sub


End Class
