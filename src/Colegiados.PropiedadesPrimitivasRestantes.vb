' Declares a long run of Entity Framework scalar properties on the Colegiados EntityObject. They
' cover contact slots, dates, integer identifiers, flags, amounts, account strings, a byte array
' and a password hash string. Every setter follows the same three steps: ReportPropertyChanging
' with the property's name, assignment of the backing field through
' StructuralObject.SetValidValue, then ReportPropertyChanged with the same name, which is how the
' object context learns of edits and later writes them in SaveChanges. Getters return the backing
' field directly, except the byte-array getter, which goes through StructuralObject.GetValidValue.
' The backing fields are state shared with the rest of the partial class, and each name literal
' must match its conceptual-model property name.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

Partial Public Class Colegiados
    Inherits EntityObject

#Region "Propiedades primitivas"
    ''' <summary>
    ''' EdmScalarPropertyAttribute binds this CLR property to the conceptual-model scalar property
    ''' of the same name, so the property name itself is part of the mapping. EntityKeyProperty
    ''' False keeps it out of the entity key, so editing it never changes the entity's identity.
    ''' IsNullable True declares that the column may hold NULL. DataMemberAttribute adds the
    ''' property to data-contract serialization.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono13() As String
        Get
            ' Returns the backing field with no database round trip; the value is whatever query
            ' materialization or the last setter call left there.
            Return _Telefono13
        End Get
        Set(value As String)
            ' Must run before the field changes: it raises PropertyChanging and lets the change
            ' tracker capture the still-current value as the original, so moving it after the
            ' assignment would record the new value as the original. The literal has to be the
            ' exact mapped property name, or the tracker cannot match it to a member.
            ReportPropertyChanging("Telefono13")
            ' Passing True as the isNullable argument makes SetValidValue accept Nothing, which is
            ' stored and later written as NULL; with False, a Nothing value would raise an
            ' exception instead of reaching the field.
            _Telefono13 = StructuralObject.SetValidValue(value, True, "Telefono13")
            ' Runs after the assignment so listeners see the new value; it raises PropertyChanged
            ' and, for an attached entity, marks the property modified so that SaveChanges
            ' includes it in the UPDATE.
            ReportPropertyChanged("Telefono13")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono23() As String
        Get
            Return _Telefono23
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono23")
            ' All three calls in a setter carry the same name literal. When copying one of these
            ' blocks for a new column, leaving one literal unchanged would report the change
            ' against a different property, for example Telefono13 instead of Telefono23.
            _Telefono23 = StructuralObject.SetValidValue(value, True, "Telefono23")
            ReportPropertyChanged("Telefono23")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email3() As String
        Get
            Return _Email3
        End Get
        Set(value As String)
            ReportPropertyChanging("Email3")
            _Email3 = StructuralObject.SetValidValue(value, True, "Email3")
            ReportPropertyChanged("Email3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDireccion3() As Nullable(Of Integer)
        Get
            ' Hands back the Nullable(Of Integer) as is: reading .Value on it throws
            ' InvalidOperationException when HasValue is False, while GetValueOrDefault yields 0
            ' for an empty column.
            Return _idTipoDireccion3
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccion3")
            ' The Nullable(Of Integer) overload of SetValidValue takes no isNullable flag: Nothing
            ' passes straight through as NULL, and no range is checked, so any Integer, including
            ' 0 or a negative, is accepted.
            _idTipoDireccion3 = StructuralObject.SetValidValue(value, "idTipoDireccion3")
            ReportPropertyChanged("idTipoDireccion3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDomicilio4() As Nullable(Of Integer)
        Get
            Return _idTipoDomicilio4
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDomicilio4")
            _idTipoDomicilio4 = StructuralObject.SetValidValue(value, "idTipoDomicilio4")
            ReportPropertyChanged("idTipoDomicilio4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Domicilio4() As String
        Get
            Return _Domicilio4
        End Get
        Set(value As String)
            ReportPropertyChanging("Domicilio4")
            ' Setting this property changes only its own column; the other properties ending in 4
            ' are neither cleared nor filled alongside it.
            _Domicilio4 = StructuralObject.SetValidValue(value, True, "Domicilio4")
            ReportPropertyChanged("Domicilio4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal4() As String
        Get
            Return _CodigoPostal4
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal4")
            ' Kept as a String, so leading zeros survive: a value such as "08001" stays five
            ' characters, where an Integer column would have stored 8001.
            _CodigoPostal4 = StructuralObject.SetValidValue(value, True, "CodigoPostal4")
            ReportPropertyChanged("CodigoPostal4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia4() As String
        Get
            Return _Provincia4
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia4")
            _Provincia4 = StructuralObject.SetValidValue(value, True, "Provincia4")
            ReportPropertyChanged("Provincia4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion4() As String
        Get
            Return _Poblacion4
        End Get
        Set(value As String)
            ReportPropertyChanging("Poblacion4")
            _Poblacion4 = StructuralObject.SetValidValue(value, True, "Poblacion4")
            ReportPropertyChanged("Poblacion4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nacion4() As String
        Get
            Return _Nacion4
        End Get
        Set(value As String)
            ReportPropertyChanging("Nacion4")
            _Nacion4 = StructuralObject.SetValidValue(value, True, "Nacion4")
            ReportPropertyChanged("Nacion4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono14() As String
        Get
            Return _Telefono14
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono14")
            ' Phone numbers are stored verbatim, with no format check or trimming in the setter,
            ' so spaces and prefixes are saved as typed.
            _Telefono14 = StructuralObject.SetValidValue(value, True, "Telefono14")
            ReportPropertyChanged("Telefono14")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono24() As String
        Get
            Return _Telefono24
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono24")
            _Telefono24 = StructuralObject.SetValidValue(value, True, "Telefono24")
            ReportPropertyChanged("Telefono24")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email4() As String
        Get
            Return _Email4
        End Get
        Set(value As String)
            ReportPropertyChanging("Email4")
            _Email4 = StructuralObject.SetValidValue(value, True, "Email4")
            ReportPropertyChanged("Email4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoDireccion4() As Nullable(Of Integer)
        Get
            Return _idTipoDireccion4
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoDireccion4")
            _idTipoDireccion4 = StructuralObject.SetValidValue(value, "idTipoDireccion4")
            ReportPropertyChanged("idTipoDireccion4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaUltimaConexionVD2() As Nullable(Of Date)
        Get
            ' Nullable(Of Date) values are stored exactly as given, including their time part; the
            ' setter does no time-zone conversion or truncation to a whole day.
            Return _FechaUltimaConexionVD2
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaUltimaConexionVD2")
            ' No other setter here touches this field; IntentosConexion below changes only when
            ' assigned itself.
            _FechaUltimaConexionVD2 = StructuralObject.SetValidValue(value, "FechaUltimaConexionVD2")
            ReportPropertyChanged("FechaUltimaConexionVD2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IntentosConexion() As Nullable(Of Integer)
        Get
            ' Returned without a default, so arithmetic on it follows Visual Basic's nullable
            ' rules: Nothing + 1 evaluates to Nothing and leaves the count empty, a stored 2 plus
            ' 1 gives 3, and GetValueOrDefault() + 1 turns an empty count into 1.
            Return _IntentosConexion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("IntentosConexion")
            _IntentosConexion = StructuralObject.SetValidValue(value, "IntentosConexion")
            ReportPropertyChanged("IntentosConexion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoColegiado() As Nullable(Of Integer)
        Get
            Return _idTipoColegiado
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoColegiado")
            _idTipoColegiado = StructuralObject.SetValidValue(value, "idTipoColegiado")
            ReportPropertyChanged("idTipoColegiado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProvinciaResidencia() As String
        Get
            Return _ProvinciaResidencia
        End Get
        Set(value As String)
            ReportPropertyChanging("ProvinciaResidencia")
            ' No link to CodigoProvinciaResidencia is kept: setting one leaves the other as it
            ' was.
            _ProvinciaResidencia = StructuralObject.SetValidValue(value, True, "ProvinciaResidencia")
            ReportPropertyChanged("ProvinciaResidencia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaProvisional() As Nullable(Of Date)
        Get
            Return _FechaAltaProvisional
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAltaProvisional")
            ' No order between FechaAltaProvisional, FechaAltaDefinitiva and FechaSolicitudBaja is
            ' checked here; each setter accepts any date regardless of the others.
            _FechaAltaProvisional = StructuralObject.SetValidValue(value, "FechaAltaProvisional")
            ReportPropertyChanged("FechaAltaProvisional")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaDefinitiva() As Nullable(Of Date)
        Get
            Return _FechaAltaDefinitiva
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAltaDefinitiva")
            _FechaAltaDefinitiva = StructuralObject.SetValidValue(value, "FechaAltaDefinitiva")
            ReportPropertyChanged("FechaAltaDefinitiva")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaSolicitudBaja() As Nullable(Of Date)
        Get
            Return _FechaSolicitudBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaSolicitudBaja")
            _FechaSolicitudBaja = StructuralObject.SetValidValue(value, "FechaSolicitudBaja")
            ReportPropertyChanged("FechaSolicitudBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaJubilacion() As Nullable(Of Date)
        Get
            Return _FechaJubilacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaJubilacion")
            _FechaJubilacion = StructuralObject.SetValidValue(value, "FechaJubilacion")
            ReportPropertyChanged("FechaJubilacion")
        End Set
    End Property

    ''' <summary>
    ''' IsNullable False with a plain Integer means this property always holds some Integer and the
    ''' column never receives NULL from it; a field never assigned holds Integer's default of 0, and
    ''' that is what SaveChanges writes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Sexo() As Integer
        Get
            Return _Sexo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Sexo")
            ' The Integer overload of SetValidValue only hands the value back, so no set of
            ' allowed codes is enforced and any Integer is stored.
            _Sexo = StructuralObject.SetValidValue(value, "Sexo")
            ReportPropertyChanged("Sexo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SessionID() As Nullable(Of Double)
        Get
            Return _SessionID
        End Get
        Set(value As Nullable(Of Double))
            ' A Nullable(Of Double) cannot represent every large whole number exactly:
            ' 9007199254740993 is stored as the nearest Double, 9007199254740992.
            ReportPropertyChanging("SessionID")
            _SessionID = StructuralObject.SetValidValue(value, "SessionID")
            ReportPropertyChanged("SessionID")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroFirma() As Nullable(Of Integer)
        Get
            Return _idFicheroFirma
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroFirma")
            _idFicheroFirma = StructuralObject.SetValidValue(value, "idFicheroFirma")
            ReportPropertyChanged("idFicheroFirma")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroFirmaC() As Nullable(Of Integer)
        Get
            Return _idFicheroFirmaC
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroFirmaC")
            _idFicheroFirmaC = StructuralObject.SetValidValue(value, "idFicheroFirmaC")
            ReportPropertyChanged("idFicheroFirmaC")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroFoto() As Nullable(Of Integer)
        Get
            Return _idFicheroFoto
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroFoto")
            _idFicheroFoto = StructuralObject.SetValidValue(value, "idFicheroFoto")
            ReportPropertyChanged("idFicheroFoto")
        End Set
    End Property

    ''' <summary>
    ''' A non-nullable Boolean has no third state; a field never assigned keeps False, and False is
    ''' what gets saved.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsFuncionario() As Boolean
        Get
            Return _EsFuncionario
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsFuncionario")
            _EsFuncionario = StructuralObject.SetValidValue(value, "EsFuncionario")
            ReportPropertyChanged("EsFuncionario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsExtranjero() As Boolean
        Get
            Return _EsExtranjero
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsExtranjero")
            ' This is a stored flag, not derived from idNacionalidadActual or idPaisNacimiento;
            ' those can change without this flag following them.
            _EsExtranjero = StructuralObject.SetValidValue(value, "EsExtranjero")
            ReportPropertyChanged("EsExtranjero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaInicioAviso() As Nullable(Of Date)
        Get
            ' FechaInicioAviso and FechaFinAviso are set independently; nothing here requires the
            ' end to follow the start, or requires Aviso to be filled when they are.
            Return _FechaInicioAviso
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaInicioAviso")
            _FechaInicioAviso = StructuralObject.SetValidValue(value, "FechaInicioAviso")
            ReportPropertyChanged("FechaInicioAviso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFinAviso() As Nullable(Of Date)
        Get
            Return _FechaFinAviso
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaFinAviso")
            _FechaFinAviso = StructuralObject.SetValidValue(value, "FechaFinAviso")
            ReportPropertyChanged("FechaFinAviso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aviso() As String
        Get
            Return _Aviso
        End Get
        Set(value As String)
            ReportPropertyChanging("Aviso")
            _Aviso = StructuralObject.SetValidValue(value, True, "Aviso")
            ReportPropertyChanged("Aviso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OtraInformacion() As String
        Get
            Return _OtraInformacion
        End Get
        Set(value As String)
            ReportPropertyChanging("OtraInformacion")
            _OtraInformacion = StructuralObject.SetValidValue(value, True, "OtraInformacion")
            ReportPropertyChanged("OtraInformacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaTitulacion() As Nullable(Of Date)
        Get
            Return _FechaTitulacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaTitulacion")
            _FechaTitulacion = StructuralObject.SetValidValue(value, "FechaTitulacion")
            ReportPropertyChanged("FechaTitulacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaConvalidacionTitulo() As Nullable(Of Date)
        Get
            Return _FechaConvalidacionTitulo
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaConvalidacionTitulo")
            _FechaConvalidacionTitulo = StructuralObject.SetValidValue(value, "FechaConvalidacionTitulo")
            ReportPropertyChanged("FechaConvalidacionTitulo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimiento() As Nullable(Of Date)
        Get
            Return _FechaNacimiento
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaNacimiento")
            _FechaNacimiento = StructuralObject.SetValidValue(value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LugarNacimiento() As String
        Get
            Return _LugarNacimiento
        End Get
        Set(value As String)
            ReportPropertyChanging("LugarNacimiento")
            _LugarNacimiento = StructuralObject.SetValidValue(value, True, "LugarNacimiento")
            ReportPropertyChanged("LugarNacimiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPaisNacimiento() As Nullable(Of Integer)
        Get
            Return _idPaisNacimiento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPaisNacimiento")
            _idPaisNacimiento = StructuralObject.SetValidValue(value, "idPaisNacimiento")
            ReportPropertyChanged("idPaisNacimiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNacionalidadNacimiento() As Nullable(Of Integer)
        Get
            Return _idNacionalidadNacimiento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNacionalidadNacimiento")
            ' idNacionalidadNacimiento and idNacionalidadActual are separate columns that are not
            ' synchronized, so changing one leaves the other untouched.
            _idNacionalidadNacimiento = StructuralObject.SetValidValue(value, "idNacionalidadNacimiento")
            ReportPropertyChanged("idNacionalidadNacimiento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNacionalidadActual() As Nullable(Of Integer)
        Get
            Return _idNacionalidadActual
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNacionalidadActual")
            _idNacionalidadActual = StructuralObject.SetValidValue(value, "idNacionalidadActual")
            ReportPropertyChanged("idNacionalidadActual")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Pasaporte() As String
        Get
            Return _Pasaporte
        End Get
        Set(value As String)
            ReportPropertyChanging("Pasaporte")
            _Pasaporte = StructuralObject.SetValidValue(value, True, "Pasaporte")
            ReportPropertyChanged("Pasaporte")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCaducidadPasaporte() As Nullable(Of Date)
        Get
            Return _FechaCaducidadPasaporte
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaCaducidadPasaporte")
            _FechaCaducidadPasaporte = StructuralObject.SetValidValue(value, "FechaCaducidadPasaporte")
            ReportPropertyChanged("FechaCaducidadPasaporte")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property AnnoAyuda() As Nullable(Of Integer)
        Get
            ' Held as a Nullable(Of Integer) rather than a Date, so only a whole number is kept,
            ' with no month or day.
            Return _AnnoAyuda
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("AnnoAyuda")
            _AnnoAyuda = StructuralObject.SetValidValue(value, "AnnoAyuda")
            ReportPropertyChanged("AnnoAyuda")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property DebitoCuotas() As Double
        Get
            ' A non-nullable Double saves 0 when never assigned. As a binary floating-point type
            ' it cannot hold most decimal fractions exactly: 0.1 + 0.2 evaluates to
            ' 0.30000000000000004 rather than 0.3.
            Return _DebitoCuotas
        End Get
        Set(value As Double)
            ReportPropertyChanging("DebitoCuotas")
            _DebitoCuotas = StructuralObject.SetValidValue(value, "DebitoCuotas")
            ReportPropertyChanged("DebitoCuotas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Subvencion() As Double
        Get
            Return _Subvencion
        End Get
        Set(value As Double)
            ReportPropertyChanging("Subvencion")
            _Subvencion = StructuralObject.SetValidValue(value, "Subvencion")
            ReportPropertyChanged("Subvencion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RetencionJudicial() As Double
        Get
            Return _RetencionJudicial
        End Get
        Set(value As Double)
            ReportPropertyChanging("RetencionJudicial")
            ' Like the other Double amounts, any value, including negatives and NaN, passes
            ' through SetValidValue unchanged.
            _RetencionJudicial = StructuralObject.SetValidValue(value, "RetencionJudicial")
            ReportPropertyChanged("RetencionJudicial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANPagos() As String
        Get
            Return _IBANPagos
        End Get
        Set(value As String)
            ReportPropertyChanging("IBANPagos")
            ' Stored exactly as passed; the setter checks neither length nor check digits, so
            ' spaces or lowercase letters remain in the saved value.
            _IBANPagos = StructuralObject.SetValidValue(value, True, "IBANPagos")
            ReportPropertyChanged("IBANPagos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato() As Nullable(Of Date)
        Get
            Return _FechaMandato
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaMandato")
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANCobros() As String
        Get
            Return _IBANCobros
        End Get
        Set(value As String)
            ReportPropertyChanging("IBANCobros")
            ' IBANCobros is independent of IBANPagos; setting one never copies into the other.
            _IBANCobros = StructuralObject.SetValidValue(value, True, "IBANCobros")
            ReportPropertyChanged("IBANCobros")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCiaSeguro() As Nullable(Of Integer)
        Get
            Return _idCiaSeguro
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCiaSeguro")
            _idCiaSeguro = StructuralObject.SetValidValue(value, "idCiaSeguro")
            ReportPropertyChanged("idCiaSeguro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ModalidadSeguro() As String
        Get
            Return _ModalidadSeguro
        End Get
        Set(value As String)
            ReportPropertyChanging("ModalidadSeguro")
            _ModalidadSeguro = StructuralObject.SetValidValue(value, True, "ModalidadSeguro")
            ReportPropertyChanged("ModalidadSeguro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAltaSeguro() As Nullable(Of Date)
        Get
            Return _FechaAltaSeguro
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAltaSeguro")
            _FechaAltaSeguro = StructuralObject.SetValidValue(value, "FechaAltaSeguro")
            ReportPropertyChanged("FechaAltaSeguro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBajaSeguro() As Nullable(Of Date)
        Get
            Return _FechaBajaSeguro
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBajaSeguro")
            ' Setting FechaBajaSeguro does not clear idCiaSeguro or ModalidadSeguro; each field in
            ' this group changes only through its own setter.
            _FechaBajaSeguro = StructuralObject.SetValidValue(value, "FechaBajaSeguro")
            ReportPropertyChanged("FechaBajaSeguro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoProvinciaResidencia() As String
        Get
            Return _CodigoProvinciaResidencia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoProvinciaResidencia")
            _CodigoProvinciaResidencia = StructuralObject.SetValidValue(value, True, "CodigoProvinciaResidencia")
            ReportPropertyChanged("CodigoProvinciaResidencia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroConsejo() As String
        Get
            Return _NumeroConsejo
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroConsejo")
            ' Kept as a String, so any leading zeros or letters in the number are preserved
            ' exactly.
            _NumeroConsejo = StructuralObject.SetValidValue(value, True, "NumeroConsejo")
            ReportPropertyChanged("NumeroConsejo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PaginaWeb() As String
        Get
            Return _PaginaWeb
        End Get
        Set(value As String)
            ReportPropertyChanging("PaginaWeb")
            ' Stored as plain text; no address format is checked before assignment.
            _PaginaWeb = StructuralObject.SetValidValue(value, True, "PaginaWeb")
            ReportPropertyChanged("PaginaWeb")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CamposPublicos() As Byte()
        Get
            ' Unlike the other getters, this one goes through StructuralObject.GetValidValue,
            ' which returns a copy of the byte array. Changing an element of the returned array
            ' therefore neither alters the entity nor marks it modified; to change the value,
            ' assign a whole array through the setter.
            Return StructuralObject.GetValidValue(_CamposPublicos)
        End Get
        Set(value As Byte())
            ReportPropertyChanging("CamposPublicos")
            ' The byte-array overload with isNullable True lets Nothing through, so the column is
            ' written as NULL.
            _CamposPublicos = StructuralObject.SetValidValue(value, True, "CamposPublicos")
            ReportPropertyChanged("CamposPublicos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HashContrasenna() As String
        Get
            ' Returns the stored string as is; no hashing or comparison happens in this property.
            Return _HashContrasenna
        End Get
        Set(value As String)
            ReportPropertyChanging("HashContrasenna")
            ' The setter transforms nothing: the string passed in is exactly what is saved and,
            ' through DataMemberAttribute, what data-contract serialization emits.
            _HashContrasenna = StructuralObject.SetValidValue(value, True, "HashContrasenna")
            ReportPropertyChanged("HashContrasenna")
        End Set
    End Property

#End Region
End Class
