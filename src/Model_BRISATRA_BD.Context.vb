' Defines the Entity Framework context for the VD_bd database: each instance opens the connection
' described by the configuration entry named VD_bd and exposes one DbSet per mapped entity type.
' The model comes from the mapping metadata referenced by that connection string rather than being
' built in code, so OnModelCreating is made to throw if Code First ever tries to build it. Callers
' create a context, query or change entities through the sets, and persist the changes with
' SaveChanges inherited from DbContext. The class is Partial, so other files can add members to
' it.
Option Strict Off

Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class VD_bd
    Inherits DbContext

    ''' <summary>
    ''' Each new context looks up its connection string by name in the application configuration;
    ''' the name= prefix makes EF fail at once if that entry is missing, instead of treating the
    ''' text as a database name.
    ''' </summary>
    Public Sub New()
        MyBase.New("name=VD_bd")
    End Sub

    ''' <summary>
    ''' EF calls this only when it builds the model by Code First; with a metadata connection string
    ''' the model comes from the mapping files and this never runs, so reaching it means the
    ''' configuration does not match and the exception stops a code-built model from being used.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' DbContext assigns every DbSet property that has a public setter when the context is
    ''' constructed, so these sets are not Nothing on a new instance; Overridable lets a derived
    ''' class or test double replace them.
    ''' </summary>
    Public Overridable Property categoriaexpediente() As DbSet(Of categoriaexpediente)
    Public Overridable Property direccion() As DbSet(Of direccion)
    Public Overridable Property estatuscitas() As DbSet(Of estatuscitas)
    Public Overridable Property nivelexpediente() As DbSet(Of nivelexpediente)
    Public Overridable Property oficialiadepartes() As DbSet(Of oficialiadepartes)
    Public Overridable Property oficio() As DbSet(Of oficio)
    Public Overridable Property padre() As DbSet(Of padre)
    Public Overridable Property parentesco() As DbSet(Of parentesco)
    Public Overridable Property persona() As DbSet(Of persona)
    Public Overridable Property personafoto() As DbSet(Of personafoto)
    Public Overridable Property personajuridica() As DbSet(Of personajuridica)
    Public Overridable Property pregunta() As DbSet(Of pregunta)
    Public Overridable Property prioridad() As DbSet(Of prioridad)
    Public Overridable Property solicitacita() As DbSet(Of solicitacita)
    Public Overridable Property solicitante() As DbSet(Of solicitante)
    Public Overridable Property temacita() As DbSet(Of temacita)
    Public Overridable Property tipodelito() As DbSet(Of tipodelito)
    Public Overridable Property tipovictima() As DbSet(Of tipovictima)
    Public Overridable Property tramites() As DbSet(Of tramites)
    Public Overridable Property trameticita() As DbSet(Of trameticita)
    Public Overridable Property usuarios() As DbSet(Of usuarios)
    Public Overridable Property testigo() As DbSet(Of testigo)
    Public Overridable Property testigodenuncio() As DbSet(Of testigodenuncio)
    Public Overridable Property origentramite() As DbSet(Of origentramite)
    Public Overridable Property tiporelacion() As DbSet(Of tiporelacion)
    Public Overridable Property denunciadelito() As DbSet(Of denunciadelito)
    Public Overridable Property denuncio() As DbSet(Of denuncio)
    Public Overridable Property archivo() As DbSet(Of archivo)
    Public Overridable Property tiporesponsiva() As DbSet(Of tiporesponsiva)
    Public Overridable Property consultafirmaselectronicas() As DbSet(Of consultafirmaselectronicas)
    Public Overridable Property notificacion() As DbSet(Of notificacion)
    Public Overridable Property personahistorial() As DbSet(Of personahistorial)
    Public Overridable Property personamedmorales() As DbSet(Of personamedmorales)
    Public Overridable Property funcionpublico() As DbSet(Of funcionpublico)
    Public Overridable Property circuloatencion() As DbSet(Of circuloatencion)
    Public Overridable Property prioridaddenuncia() As DbSet(Of prioridaddenuncia)
    Public Overridable Property usuariosruvd() As DbSet(Of usuariosruvd)
    Public Overridable Property docdigitalizado() As DbSet(Of docdigitalizado)
    Public Overridable Property cartaasignacion() As DbSet(Of cartaasignacion)
    ''' <summary>
    ''' Usuario and usuarios map different entity types; Visual Basic ignores case in identifiers,
    ''' so any new set must differ from existing names by more than letter case.
    ''' </summary>
    Public Overridable Property Usuario() As DbSet(Of Usuario)
    Public Overridable Property extension() As DbSet(Of extension)
    Public Overridable Property consultasaarchivo() As DbSet(Of consultasaarchivo)
    Public Overridable Property archivos_usaurio() As DbSet(Of archivos_usaurio)
    Public Overridable Property usuarioperfil() As DbSet(Of usuarioperfil)
    Public Overridable Property estado() As DbSet(Of estado)
    Public Overridable Property PersonaIdentificador() As DbSet(Of PersonaIdentificador)
    Public Overridable Property TipoIdentificador() As DbSet(Of TipoIdentificador)
    Public Overridable Property personaNoIdentificada() As DbSet(Of personaNoIdentificada)
    Public Overridable Property ConsultasPersonas() As DbSet(Of ConsultasPersonas)
    Public Overridable Property ReportesCampos() As DbSet(Of ReportesCampos)
    Public Overridable Property ReportesCamposUsuarios() As DbSet(Of ReportesCamposUsuarios)
    Public Overridable Property PersonaDocumento() As DbSet(Of PersonaDocumento)
    Public Overridable Property ConsultasFechaFirma() As DbSet(Of ConsultasFechaFirma)
    Public Overridable Property FechaFirmaConsulta() As DbSet(Of FechaFirmaConsulta)
    Public Overridable Property aduanafronteriza() As DbSet(Of aduanafronteriza)
    Public Overridable Property paisproveniente() As DbSet(Of paisproveniente)
    Public Overridable Property RegistroEntrada() As DbSet(Of RegistroEntrada)
    Public Overridable Property PersonaNoIndentificaRegistroEntrada() As DbSet(Of PersonaNoIndentificaRegistroEntrada)
    ''' <summary>
    ''' ReportesCamposUsuarios1 is an entity type of its own, separate from ReportesCamposUsuarios
    ''' above, so queries must pick the set they mean.
    ''' </summary>
    Public Overridable Property ReportesCamposUsuarios1() As DbSet(Of ReportesCamposUsuarios1)
    Public Overridable Property consultarCausaPenal() As DbSet(Of consultarCausaPenal)
    Public Overridable Property causa_penal() As DbSet(Of causa_penal)
    Public Overridable Property personanoidentificadaxtramite() As DbSet(Of personanoidentificadaxtramite)
    Public Overridable Property aparentesco() As DbSet(Of aparentesco)
    Public Overridable Property calificacionhechos() As DbSet(Of calificacionhechos)
    Public Overridable Property horariocita() As DbSet(Of horariocita)
    Public Overridable Property usuario_archivo_aduana() As DbSet(Of usuario_archivo_aduana)
    Public Overridable Property tanqueta() As DbSet(Of tanqueta)
    Public Overridable Property trameticita_historial() As DbSet(Of trameticita_historial)
    Public Overridable Property medidaproteccion() As DbSet(Of medidaproteccion)
    Public Overridable Property tramitemedidaproteccion() As DbSet(Of tramitemedidaproteccion)
    Public Overridable Property trameticita_cancelacion_notificacion() As DbSet(Of trameticita_cancelacion_notificacion)

End Class
