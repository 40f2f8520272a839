' Maps one avisos entity of the BRISATRAModel model onto an EntityObject subclass. It holds a
' required Aviso text, optional dates, the CIFPropiedad, CodigoMunicipio and ReferenciaCatastral
' strings, and optional ids for a colegiado, user and trabajo, with navigation to Colegiados,
' Municipios, Trabajos and usuarios through the RelationshipManager. Mapped scalars use the
' report-changing, validate, report-changed setter so an attached context tracks edits. On top of
' the mapping it adds an unmapped NumeroExpedienteTmp value with a method that only announces it
' to bindings, and a read-only RazonSocial computed by querying Entidades through the context from
' ObtieneContexto on every read.
Imports tsl5.Extensiones.EntityExtensions

''' <summary>
''' Data-contract serialization includes only members marked DataMember, so NumeroExpedienteTmp and
''' RazonSocial, which carry no such attribute, are left out of it.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="avisos"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class avisos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto "avisos".
    '''</summary>
    '''<param name="idAviso">Valor inicial de la propiedad idAviso.</param>
    '''<param name="aviso">Valor inicial de la propiedad Aviso.</param>
    Public Shared Function Createavisos(ByVal idAviso As Global.System.Int32, ByVal aviso As Global.System.String) As avisos
        ' Takes only the key and the required Aviso text; every other scalar, including all three
        ' dates and the three optional ids, stays Nothing. Passing Nothing as aviso makes the
        ' Aviso setter throw, so the factory cannot build an aviso without text.
        Dim avisos As New avisos()
        avisos.idAviso = idAviso
        avisos.Aviso = aviso
        Return avisos
    End Function
    
    ''' <summary>
    ''' Entity key, non-nullable; a default instance holds 0 here until assigned.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAviso() As Global.System.Int32
        Get
            Return Me._idAviso
        End Get
        Set
            ' The key is the only member here that compares before reporting, so reassigning the
            ' current id raises no notifications.
            If (Me._idAviso <> value) Then
                Me.ReportPropertyChanging("idAviso")
                Me._idAviso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAviso")
                Me.ReportPropertyChanged("idAviso")
            End If
        End Set
    End Property
    Private _idAviso As Global.System.Int32
    
    ''' <summary>
    ''' Optional date where Nothing means no value; nothing in this class relates Fecha to
    ''' FechaInicio or FechaFin.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CIFPropiedad() As Global.System.String
        Get
            Return Me._CIFPropiedad
        End Get
        Set
            Me.ReportPropertyChanging("CIFPropiedad")
            ' The true argument tells SetValidValue that Nothing is acceptable for this optional
            ' string. The value is stored as given, with no trimming or format check on the CIF.
            Me._CIFPropiedad = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CIFPropiedad")
            Me.ReportPropertyChanged("CIFPropiedad")
        End Set
    End Property
    Private _CIFPropiedad As Global.System.String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CodigoMunicipio() As Global.System.String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            ' Optional string like CIFPropiedad; Nothing is accepted, and no code here checks it
            ' against the Municipios navigation below.
            Me._CodigoMunicipio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As Global.System.String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idColegiado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idColegiado
        End Get
        Set
            Me.ReportPropertyChanging("idColegiado")
            Me._idColegiado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idColegiado")
            Me.ReportPropertyChanged("idColegiado")
        End Set
    End Property
    Private _idColegiado As Global.System.Nullable(Of Global.System.Int32)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReferenciaCatastral() As Global.System.String
        Get
            Return Me._ReferenciaCatastral
        End Get
        Set
            Me.ReportPropertyChanging("ReferenciaCatastral")
            Me._ReferenciaCatastral = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ReferenciaCatastral")
            Me.ReportPropertyChanged("ReferenciaCatastral")
        End Set
    End Property
    Private _ReferenciaCatastral As Global.System.String
    
    ''' <summary>
    ''' FechaInicio and FechaFin are set independently, with no check that the start falls before
    ''' the end; either may be Nothing.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaInicio() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Global.System.Nullable(Of Global.System.DateTime)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaFin() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Global.System.Nullable(Of Global.System.DateTime)
    
    ''' <summary>
    ''' The only required string: IsNullable false here matches the false passed to SetValidValue
    ''' below.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Aviso() As Global.System.String
        Get
            Return Me._Aviso
        End Get
        Set
            Me.ReportPropertyChanging("Aviso")
            ' With false as the isNullable argument, SetValidValue throws a ConstraintException
            ' when value is Nothing, so an assignment through this property never leaves Nothing
            ' in the field.
            Me._Aviso = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, false, "Aviso")
            Me.ReportPropertyChanged("Aviso")
        End Set
    End Property
    ''' <summary>
    ''' A default instance built with New still holds Nothing here until Aviso is assigned, since
    ''' only the setter enforces the rule.
    ''' </summary>
    Private _Aviso As Global.System.String
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Global.System.Int32)
    
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTrabajo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTrabajo
        End Get
        Set
            Me.ReportPropertyChanging("idTrabajo")
            Me._idTrabajo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTrabajo")
            Me.ReportPropertyChanged("idTrabajo")
        End Set
    End Property
    Private _idTrabajo As Global.System.Nullable(Of Global.System.Int32)
    
    ''' <summary>
    ''' Navigation over FK_avisos_Colegiados. XmlIgnore and SoapIgnore exclude it from XML and SOAP
    ''' serialization, but DataMember keeps it in data-contract output.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_Colegiados", "Colegiados"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property Colegiados() As Colegiados
        Get
            ' Reads the EntityReference for the qualified association and Colegiados role on each
            ' call and returns its Value, which is Nothing when no colegiado is attached.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisos_Colegiados", "Colegiados").Value
        End Get
        Set
            ' Assigning an entity links it through the RelationshipManager; assigning Nothing
            ' removes the link.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisos_Colegiados", "Colegiados").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable false hides the raw EntityReference from designers; callers use it for members
    ''' such as Load or EntityKey.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property ColegiadosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Colegiados)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisos_Colegiados", "Colegiados")
        End Get
        Set
            ' Nothing is ignored, so this setter never clears the link. A non-Nothing reference,
            ' for instance one from deserialization, is attached through
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Colegiados)("BRISATRAModel.FK_avisos_Colegiados", "Colegiados", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Municipios follows the same shape over FK_avisos_Municipios; its association string must
    ''' match in the attribute and in the four calls below.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_Municipios", "Municipios"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property Municipios() As Municipios
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisos_Municipios", "Municipios").Value
        End Get
        Set
            ' Assigning Nothing removes the aviso's link to its Municipios entity; assigning an
            ' entity replaces any existing link.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisos_Municipios", "Municipios").Value = value
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property MunicipiosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Municipios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Municipios)("BRISATRAModel.FK_avisos_Municipios", "Municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Municipios)("BRISATRAModel.FK_avisos_Municipios", "Municipios", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The association is named FK_avisos_Trabajo in the singular, while the role and type are
    ''' Trabajos. The getter, setter and Reference property must all use this exact pair.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_Trabajo", "Trabajos"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property Trabajos() As Trabajos
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_avisos_Trabajo", "Trabajos").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_avisos_Trabajo", "Trabajos").Value = value
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property TrabajosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Trabajos)
        Get
            ' Returns the raw reference for the Trabajos side, the object to call Load on when the
            ' related trabajo is not yet present.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Trabajos)("BRISATRAModel.FK_avisos_Trabajo", "Trabajos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Trabajos)("BRISATRAModel.FK_avisos_Trabajo", "Trabajos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Navigation to usuarios over FK_avisos_usuarios; it reads the relationship, not the idUsuario
    ''' scalar above.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_avisos_usuarios", "usuarios"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisos_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisos_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property usuariosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("BRISATRAModel.FK_avisos_usuarios", "usuarios")
        End Get
        Set
            ' As with the other Reference setters, Nothing is skipped instead of clearing the
            ' usuarios link.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("BRISATRAModel.FK_avisos_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''Variable utilizada para mostrar el nº expedientes de los trabajos de este aviso
    '''</summary>
    Public Property NumeroExpedienteTmp As String
    ''' <summary>
    ''' Rellena información de los campos de solo lectura
    ''' </summary>
    Public Sub RefrescaCamposSoloLectura() 
        ' Raises only PropertyChanged for NumeroExpedienteTmp, so bound views re-read a value
        ' stored elsewhere. It computes nothing, skips ReportPropertyChanging and leaves the
        ' entity's tracked state untouched. RazonSocial gets no notification from this method.
        OnPropertyChanged("NumeroExpedienteTmp")
        
    End Sub
    ''' <summary>
    ''' Razón social de la propiedad con el CIF de este aviso
    ''' </summary>
    Public ReadOnly Property RazonSocial As String
        Get
            ' Each read runs a fresh database query through the context returned by
            ' ObtieneContexto, so binding to this property or reading it in a loop costs one round
            ' trip per read.
            Dim context As BRISATRAEntities = Me.ObtieneContexto
			' Keeps Entidades whose CIF equals this aviso's CIFPropiedad, groups them by
			' RazonSocial and takes one entity from each group, so the list holds one entry per
			' distinct name. ToList runs the query before the count checks.
			Dim linqRazonesSociales As List(Of Entidades) = ( _
					From x As Entidades In context.Entidades _
					Where x.CIF = Me.CIFPropiedad _
					Group By RS = x.RazonSocial Into g = Group _
					Select g.FirstOrDefault _
					).ToList
			' Assigning to RazonSocial inside its own Get sets the value the getter returns rather
			' than calling it again. With no match, the result is a fixed message, never Nothing.
			If linqRazonesSociales.Count = 0 Then
				RazonSocial = "No existe ninguna propiedad con ese CIF"
			ElseIf linqRazonesSociales.Count = 1 Then
				' With exactly one distinct name, that name is returned unchanged, even if several
				' Entidades rows share it.
				RazonSocial = linqRazonesSociales.FirstOrDefault.RazonSocial
			Else
				' Worked case: names A, B and C under one CIF give a list of three and the result
				' A(+ 3 DIFERENTES DENOMINACIONES), with no space before the parenthesis. The
				' count includes the name shown, and which name comes first is not fixed because
				' the query sets no order.
				RazonSocial = linqRazonesSociales.FirstOrDefault.RazonSocial & "(+ " & linqRazonesSociales.Count.ToString & " DIFERENTES DENOMINACIONES)"
			End If
        End Get
    End Property

End Class
