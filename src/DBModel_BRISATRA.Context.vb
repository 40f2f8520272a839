' Exposes an Entity Framework 6 context for a model that must come from metadata named in the
' configuration, not from code. Every entity property hands back the context's own set for that
' type, and assignments to it are ignored. Callers query or change data through those sets and
' commit with SaveChanges on the same instance. Lazy loading is switched off in the constructor,
' so related data appears only when a query asks for it. Option Strict Off lets this file use
' implicit narrowing conversions and late binding.
Option Strict Off

Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

Partial Public Class BRISATRAEntities
    Inherits DbContext

    ''' <summary>
    ''' Each instance has its own change tracker and connection handling. Entities read through one
    ''' instance are not tracked by another, and the context should be disposed when the unit of
    ''' work ends.
    ''' </summary>
    Public Sub New()
        ' The "name=" form requires a connection string called BRISATRAEntities in the application
        ' configuration. If it is missing, construction fails instead of falling back to a
        ' database inferred by convention.
        MyBase.New("name=BRISATRAEntities")
        ' With lazy loading off, reading a navigation property does not query the database, so it
        ' stays Nothing or empty. Load related data with Include in the query or with
        ' Entry(...).Reference/Collection(...).Load. Turning this back on would change which data
        ' every caller sees without an explicit load.
        Me.Configuration.LazyLoadingEnabled = False
    End Sub

    ''' <summary>
    ''' Entity Framework calls OnModelCreating only when it builds the model from code. A connection
    ''' string that carries model metadata skips this call entirely.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' If the configured connection string is a plain database connection without model
        ' metadata, Entity Framework tries to build the model from code and ends up here. The
        ' exception stops a schema from being inferred that may not match the database.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' Every set property below follows this pattern, and the shown setters have empty bodies, so
    ''' an assignment such as ctx.AuditoriaDocTramite = other is silently discarded. Overridable
    ''' lets a derived class supply its own implementation.
    ''' </summary>
    Public Overridable Property AuditoriaDocTramite() As DbSet(Of AuditoriaDocTramite)
        Get
            ' DbContext.Set caches one set per entity type, so repeated reads of this property
            ' return the same object. Adds and removes made through it stay pending in this
            ' context until SaveChanges.
            Return Me.Set(Of AuditoriaDocTramite)()
        End Get
        Set(ByVal value As DbSet(Of AuditoriaDocTramite))
        End Set
    End Property

    Public Overridable Property Auditoria_Dtecnica_Cpublicos() As DbSet(Of Auditoria_Dtecnica_Cpublicos)
        Get
            Return Me.Set(Of Auditoria_Dtecnica_Cpublicos)()
        End Get
        Set(ByVal value As DbSet(Of Auditoria_Dtecnica_Cpublicos))
        End Set
    End Property

    Public Overridable Property Auditoria_Permisos() As DbSet(Of Auditoria_Permisos)
        Get
            Return Me.Set(Of Auditoria_Permisos)()
        End Get
        Set(ByVal value As DbSet(Of Auditoria_Permisos))
        End Set
    End Property

    Public Overridable Property Auditoria_Session() As DbSet(Of Auditoria_Session)
        Get
            Return Me.Set(Of Auditoria_Session)()
        End Get
        Set(ByVal value As DbSet(Of Auditoria_Session))
        End Set
    End Property

    Public Overridable Property BasicConfig() As DbSet(Of BasicConfig)
        Get
            Return Me.Set(Of BasicConfig)()
        End Get
        Set(ByVal value As DbSet(Of BasicConfig))
        End Set
    End Property

    Public Overridable Property Certificados() As DbSet(Of Certificados)
        Get
            Return Me.Set(Of Certificados)()
        End Get
        Set(ByVal value As DbSet(Of Certificados))
        End Set
    End Property

    Public Overridable Property FavReports() As DbSet(Of FavReports)
        Get
            Return Me.Set(Of FavReports)()
        End Get
        Set(ByVal value As DbSet(Of FavReports))
        End Set
    End Property

    Public Overridable Property Fotografias() As DbSet(Of Fotografias)
        Get
            Return Me.Set(Of Fotografias)()
        End Get
        Set(ByVal value As DbSet(Of Fotografias))
        End Set
    End Property

    ''' <summary>
    ''' Sets with the vw_ prefix are obtained the same way as the others. How Find and SaveChanges
    ''' behave on them depends on the key and mapping that the model metadata declares for the type.
    ''' </summary>
    Public Overridable Property vw_Grid_Licitadores() As DbSet(Of vw_Grid_Licitadores)
        Get
            Return Me.Set(Of vw_Grid_Licitadores)()
        End Get
        Set(ByVal value As DbSet(Of vw_Grid_Licitadores))
        End Set
    End Property

    Public Overridable Property Grid_Tramite_Objetos() As DbSet(Of Grid_Tramite_Objetos)
        Get
            Return Me.Set(Of Grid_Tramite_Objetos)()
        End Get
        Set(ByVal value As DbSet(Of Grid_Tramite_Objetos))
        End Set
    End Property

    Public Overridable Property Grid_Tramites() As DbSet(Of Grid_Tramites)
        Get
            Return Me.Set(Of Grid_Tramites)()
        End Get
        Set(ByVal value As DbSet(Of Grid_Tramites))
        End Set
    End Property

    Public Overridable Property Licitadores() As DbSet(Of Licitadores)
        Get
            Return Me.Set(Of Licitadores)()
        End Get
        Set(ByVal value As DbSet(Of Licitadores))
        End Set
    End Property

    Public Overridable Property Log_notificaciones() As DbSet(Of Log_notificaciones)
        Get
            Return Me.Set(Of Log_notificaciones)()
        End Get
        Set(ByVal value As DbSet(Of Log_notificaciones))
        End Set
    End Property

    Public Overridable Property Menu() As DbSet(Of Menu)
        Get
            Return Me.Set(Of Menu)()
        End Get
        Set(ByVal value As DbSet(Of Menu))
        End Set
    End Property

    Public Overridable Property ModuleMenu() As DbSet(Of ModuleMenu)
        Get
            Return Me.Set(Of ModuleMenu)()
        End Get
        Set(ByVal value As DbSet(Of ModuleMenu))
        End Set
    End Property

    Public Overridable Property Modules() As DbSet(Of Modules)
        Get
            Return Me.Set(Of Modules)()
        End Get
        Set(ByVal value As DbSet(Of Modules))
        End Set
    End Property

    Public Overridable Property NotificacionCorreo() As DbSet(Of NotificacionCorreo)
        Get
            Return Me.Set(Of NotificacionCorreo)()
        End Get
        Set(ByVal value As DbSet(Of NotificacionCorreo))
        End Set
    End Property

    Public Overridable Property PlantillaCorreos() As DbSet(Of PlantillaCorreos)
        Get
            Return Me.Set(Of PlantillaCorreos)()
        End Get
        Set(ByVal value As DbSet(Of PlantillaCorreos))
        End Set
    End Property

    Public Overridable Property Presentadores() As DbSet(Of Presentadores)
        Get
            Return Me.Set(Of Presentadores)()
        End Get
        Set(ByVal value As DbSet(Of Presentadores))
        End Set
    End Property

    Public Overridable Property Profiles() As DbSet(Of Profiles)
        Get
            Return Me.Set(Of Profiles)()
        End Get
        Set(ByVal value As DbSet(Of Profiles))
        End Set
    End Property

    Public Overridable Property Roles() As DbSet(Of Roles)
        Get
            Return Me.Set(Of Roles)()
        End Get
        Set(ByVal value As DbSet(Of Roles))
        End Set
    End Property

    Public Overridable Property TiposDoc() As DbSet(Of TiposDoc)
        Get
            Return Me.Set(Of TiposDoc)()
        End Get
        Set(ByVal value As DbSet(Of TiposDoc))
        End Set
    End Property
    
    Public Overridable Property Usuarios() As DbSet(Of Usuarios)
        Get
            Return Me.Set(Of Usuarios)()
        End Get
        Set(ByVal value As DbSet(Of Usuarios))
        End Set
    End Property

    Public Overridable Property vw_Grid_Dinamicas() As DbSet(Of vw_Grid_Dinamicas)
        Get
            Return Me.Set(Of vw_Grid_Dinamicas)()
        End Get
        Set(ByVal value As DbSet(Of vw_Grid_Dinamicas))
        End Set
    End Property

    Public Overridable Property vw_Grid_TiposDoc() As DbSet(Of vw_Grid_TiposDoc)
        Get
            Return Me.Set(Of vw_Grid_TiposDoc)()
        End Get
        Set(ByVal value As DbSet(Of vw_Grid_TiposDoc))
        End Set
    End Property

    Public Overridable Property vw_Grid_Usuarios() As DbSet(Of vw_Grid_Usuarios)
        Get
            Return Me.Set(Of vw_Grid_Usuarios)()
        End Get
        Set(ByVal value As DbSet(Of vw_Grid_Usuarios))
        End Set
    End Property

    Public Overridable Property Verificadores() As DbSet(Of Verificadores)
        Get
            Return Me.Set(Of Verificadores)()
        End Get
        Set(ByVal value As DbSet(Of Verificadores))
        End Set
    End Property

    ''' <summary>
    ''' Any new set added here must use a type that the model metadata also maps. Otherwise, the
    ''' first query or add against it throws an InvalidOperationException saying the type is not
    ''' part of the model.
    ''' </summary>
    Public Overridable Property Mesas() As DbSet(Of Mesas)
        Get
            Return Me.Set(Of Mesas)()
        End Get
        Set(ByVal value As DbSet(Of Mesas))
        End Set
    End Property

    ''' <summary>
    ''' This is the last set exposed. The class is Partial, so other parts of BRISATRAEntities can
    ''' add members to the same context without editing this list.
    ''' </summary>
    Public Overridable Property NotaServicios() As DbSet(Of NotaServicios)
        Get
            Return Me.Set(Of NotaServicios)()
        End Get
        Set(ByVal value As DbSet(Of NotaServicios))
        End Set
    End Property


End Class
