''' <summary>
''' Maps one permission row for Entity Framework's ObjectContext model, and resolves the seven
''' action flags returned in a tsWPF.Permisos for a user and a permission. The scalar setters report
''' each change through the EntityObject base, so the context can track edits. The navigation
''' properties read and wire related rows through the RelationshipManager by relationship name. The
''' three shared ObtienePermisos overloads use the same order: an authorization row for the user
''' wins, a row for the user's group is the fallback, and with neither every flag is False. One
''' overload works on lists already in memory; the other two query the database context, one by
''' permission code and one by permission id.
''' </summary>
<Serializable()> _
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="permisos")> _
<System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class permisos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Backing fields for the mapped columns. Write them only through the properties, because only
    ''' the setters send the change notifications that tracking relies on.
    ''' </summary>
    Private _idPermiso As Integer
    Private _CodigoPermiso As String
    Private _Descripcion As String
    Private _idTipo As Nullable(Of Integer)

    '''<summary>
    '''Crear un nuevo objeto permisos.
    '''</summary>
    '''<param name="idPermiso">Valor inicial de la propiedad idPermiso.</param>
    Public Shared Function Createpermisos(idPermiso As Integer) As permisos
        ' Only the key is set here, so the other scalar properties start as Nothing.
        Dim nuevoPermiso As New permisos
        nuevoPermiso.idPermiso = idPermiso
        Return nuevoPermiso
    End Function

    ''' <summary>
    ''' This is the entity key, so the context identifies the row by it. It is the only scalar
    ''' property declared non-nullable.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idPermiso() As Integer
        Get
            Return _idPermiso
        End Get
        Set(value As Integer)
            ' Unlike the other setters, this one skips notification when the value is unchanged,
            ' so assigning the same key raises no change events.
            If (_idPermiso <> value) Then
                ' The value is stored between the changing and changed notifications, so the
                ' tracker sees the old value before the new one.
                ReportPropertyChanging("idPermiso")
                _idPermiso = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPermiso")
                ReportPropertyChanged("idPermiso")
            End If
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CodigoPermiso() As String
        Get
            Return _CodigoPermiso
        End Get
        Set(value As String)
            ' Both string setters notify even when the new value equals the old one, so change
            ' events fire for a same-value assignment too.
            ReportPropertyChanging("CodigoPermiso")
            ' The True argument lets SetValidValue accept Nothing, which matches IsNullable:=True
            ' on the attribute above.
            _CodigoPermiso = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CodigoPermiso")
            ReportPropertyChanged("CodigoPermiso")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            ' Nothing is accepted here and stored as an empty Nullable.
            _idTipo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore leave these navigation properties out of XML and SOAP
    ''' serialization, while DataMember keeps them in data-contract serialization. IsReference on
    ''' the class lets that serializer handle the cycles between related entities.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesgrupos_autorizacionesgrupos_permisos", "autorizacionesgrupos")> _
    Public Property autorizacionesgrupos() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of autorizacionesgrupos)
        Get
            ' Adding items to or removing items from the returned collection changes the
            ' relationship that the context tracks for this row.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesgrupos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_permisos", "autorizacionesgrupos")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of autorizacionesgrupos))
            ' A Nothing value is ignored, so this setter never clears the relationship. It only
            ' hands a supplied collection to InitializeRelatedCollection.
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesgrupos)("BRISATRAModel.autorizacionesgrupos_autorizacionesgrupos_permisos", "autorizacionesgrupos", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "autorizacionesusuarios_autorizacionesusuarios_permisos", "autorizacionesusuarios")> _
    Public Property autorizacionesusuarios() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of autorizacionesusuarios)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesusuarios)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_permisos", "autorizacionesusuarios")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of autorizacionesusuarios))
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesusuarios)("BRISATRAModel.autorizacionesusuarios_autorizacionesusuarios_permisos", "autorizacionesusuarios", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_permisos_Enumeraciones", "Enumeraciones")> _
    Public Property Enumeraciones() As Enumeraciones
        Get
            ' Returns the related Enumeraciones held by the reference, or Nothing when no related
            ' row is attached or loaded.
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_permisos_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            ' Assigning Nothing here clears the relationship, unlike the collection setters, which
            ' ignore Nothing.
            CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_permisos_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference object itself, so the relationship can be loaded or inspected without
    ''' going through Value. BrowsableAttribute(False) hides it from designers and property grids.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False)> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EnumeracionesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_permisos_Enumeraciones", "Enumeraciones")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            ' As with the collections, a Nothing value is skipped rather than clearing anything.
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_permisos_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The remaining collections repeat the same getter and setter pattern, each bound to its own
    ''' relationship and role name. Those strings must match the names in the model exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_estadoscolegio_Permisos", "estadoscolegio")> _
    Public Property estadoscolegio() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of estadoscolegio)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_Permisos", "estadoscolegio")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of estadoscolegio))
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadoscolegio)("BRISATRAModel.FK_estadoscolegio_Permisos", "estadoscolegio", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_GruposEnumeraciones_permisos", "GruposEnumeraciones")> _
    Public Property GruposEnumeraciones() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of GruposEnumeraciones)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of GruposEnumeraciones)("BRISATRAModel.FK_GruposEnumeraciones_permisos", "GruposEnumeraciones")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of GruposEnumeraciones))
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of GruposEnumeraciones)("BRISATRAModel.FK_GruposEnumeraciones_permisos", "GruposEnumeraciones", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "menus_menus_permisos", "menus")> _
    Public Property menus() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of menus)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of menus)("BRISATRAModel.menus_menus_permisos", "menus")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of menus))
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of menus)("BRISATRAModel.menus_menus_permisos", "menus", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    <System.Xml.Serialization.SoapIgnoreAttribute()> _
    <System.Runtime.Serialization.DataMemberAttribute()> _
    <System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "plantillas_plantillas_permisos", "plantillas")> _
    Public Property plantillas() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of plantillas)
        Get
            Return CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("BRISATRAModel.plantillas_plantillas_permisos", "plantillas")
        End Get
        Set(value As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of plantillas))
            If (value IsNot Nothing) Then
                CType(Me, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("BRISATRAModel.plantillas_plantillas_permisos", "plantillas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This overload works on lists already in memory, so the caller decides which rows take part.
    ''' The user list is filtered by the idUsuario argument, not by Usuario.idUsuario, while the
    ''' group fallback takes its group from Usuario.idGrupo, so callers must pass the same user in
    ''' both. And evaluates both sides, so every row in both lists needs its permisos reference set.
    ''' </summary>
    Public Shared Function ObtienePermisos(Usuario As usuarios, autorizacionesusuarios As List(Of autorizacionesusuarios), autorizacionesgrupos As List(Of autorizacionesgrupos), Codigo As String, idUsuario As Integer) As tsWPF.Permisos
        Dim Permiso As New tsWPF.Permisos
        '   Este es el listado de permisos específico del usuario
        Dim mispermisos = From a As autorizacionesusuarios In autorizacionesusuarios Where a.idUsuario = idUsuario And a.permisos.CodigoPermiso = Codigo

        ' Count walks the whole filtered list, and each First below walks it again from the start.
        ' When duplicates exist, the earliest matching element in list order supplies every flag.
        If mispermisos.Count = 0 Then
            ' The group lookup is reached only when the user has no row of their own for this
            ' code. A user row, even one with all flags False, hides any group row.
            Dim mispermisos2 = From g As autorizacionesgrupos In autorizacionesgrupos Where g.idGrupo = Usuario.idGrupo And g.permisos.CodigoPermiso = Codigo

            ' No row at either level means no access, so every flag is set False explicitly.
            If mispermisos2.Count = 0 Then

                Permiso.Consultar = False
                Permiso.Eliminar = False
                Permiso.Nuevos = False
                Permiso.Otros = False
                Permiso.Modificar = False
                Permiso.Impresion = False
                Permiso.Exportar = False
            Else
                ' All seven flags come from the same first matching group row and are copied field
                ' by field under the Permiso names.
                Permiso.Consultar = mispermisos2.First.PermitirConsultas
                Permiso.Eliminar = mispermisos2.First.PermitirEliminaciones
                Permiso.Nuevos = mispermisos2.First.PermitirNuevos
                Permiso.Otros = mispermisos2.First.OtrosPermisos
                Permiso.Modificar = mispermisos2.First.PermitirModificaciones
                Permiso.Impresion = mispermisos2.First.PermitirImpresiones
                Permiso.Exportar = mispermisos2.First.PermitirExportar
            End If

        Else

            ' The user-level row supplies all seven flags in the same order as the group branch.
            Permiso.Consultar = mispermisos.First.PermitirConsultas
            Permiso.Eliminar = mispermisos.First.PermitirEliminaciones
            Permiso.Nuevos = mispermisos.First.PermitirNuevos
            Permiso.Otros = mispermisos.First.OtrosPermisos
            Permiso.Modificar = mispermisos.First.PermitirModificaciones
            Permiso.Impresion = mispermisos.First.PermitirImpresiones
            Permiso.Exportar = mispermisos.First.PermitirExportar
        End If

        Return Permiso
    End Function

    ''' <summary>
    ''' This database overload looks up by permission code. CallerFilePath makes the compiler fill
    ''' Origen with the calling source file's path when the caller omits it, so the caller's own
    ''' file name can take the place of Codigo.
    ''' </summary>
    Public Shared Function ObtienePermisos(bd As BRISATRAEntities, Codigo As String, idUsuario As Integer, <System.Runtime.CompilerServices.CallerFilePath> Optional Origen As String = Nothing) As tsWPF.Permisos
        Dim Permiso As New tsWPF.Permisos
        '   Vamos a comprobar qué se está buscando
        '   Porque así va a ser más sencillo calcularlo
        If Origen IsNot Nothing Then
            ' Worked example: a caller in Clientes.xaml.vb gives Clientes.xaml here, and the next
            ' line turns that into AP.CLIENTES.XAML.
            Origen = System.IO.Path.GetFileNameWithoutExtension(Origen)
            If Origen <> "" Then Origen = "AP." & Origen.ToUpper
            ' The derived code replaces Codigo only when some permisos row has exactly that code;
            ' otherwise the Codigo passed in is kept. This Any runs as its own query before the
            ' authorization lookup.
            If bd.permisos.Any(Function(x) x.CodigoPermiso = Origen) Then Codigo = Origen

        End If
        '   Obtenemos la lista de todas las autorizaciones para el usuario concreto
        Dim autprimero = From a In bd.autorizacionesusuarios Select a Where a.permisos.CodigoPermiso = Codigo And a.idUsuario = idUsuario

        ' autprimero is a deferred query: Count sends one query, and each First below sends
        ' another. Without an ordering, the database decides which row First takes when several
        ' match.
        If autprimero.Count = 0 Then
            '   Si no la encontramos, buscamos por los grupos en los que está el usuario
            Dim miUsuario = (From u In bd.usuarios Select u Where u.idUsuario = idUsuario).First
            ' The user must exist, because First throws on an empty result. A user with no group
            ' is looked up as group 0.
            Dim iduser As Integer = If(miUsuario.idGrupo.HasValue, miUsuario.idGrupo, 0)
            Dim autsegundo = From g In bd.autorizacionesgrupos Select g Where g.permisos.CodigoPermiso = Codigo And g.idGrupo = iduser
            ' A group row is used only when no user row matched; with neither, every flag is
            ' False.
            If autsegundo.Count = 0 Then
                '   No tiene condiciones más que estas, os decimos que no se fijen en este formulario
                Permiso.Consultar = False
                Permiso.Eliminar = False
                Permiso.Nuevos = False
                Permiso.Otros = False
                Permiso.Modificar = False
                Permiso.Impresion = False
                Permiso.Exportar = False
            Else
                '   SI que es posible que tenga condiciones, lo ideal sería buscar el valor adecuado
                Permiso.Consultar = autsegundo.First.PermitirConsultas
                Permiso.Eliminar = autsegundo.First.PermitirEliminaciones
                Permiso.Nuevos = autsegundo.First.PermitirNuevos
                Permiso.Otros = autsegundo.First.OtrosPermisos
                Permiso.Modificar = autsegundo.First.PermitirModificaciones
                Permiso.Impresion = autsegundo.First.PermitirImpresiones
                Permiso.Exportar = autsegundo.First.PermitirExportar

            End If
        Else
            '   Tiene condiciones, lo ideal sería buscar el valor adecuado
            Permiso.Consultar = autprimero.First.PermitirConsultas
            Permiso.Eliminar = autprimero.First.PermitirEliminaciones
            Permiso.Nuevos = autprimero.First.PermitirNuevos
            Permiso.Otros = autprimero.First.OtrosPermisos
            Permiso.Modificar = autprimero.First.PermitirModificaciones
            Permiso.Impresion = autprimero.First.PermitirImpresiones
            Permiso.Exportar = autprimero.First.PermitirExportar
        End If
        Return Permiso
    End Function
    ''' <summary>
    ''' This database overload looks up by permission id rather than by code, and has no caller-file
    ''' substitution.
    ''' </summary>
    Public Shared Function ObtienePermisos(bd As BRISATRAEntities, idPermiso As Integer?, idUsuario As Integer) As tsWPF.Permisos
        Dim Permiso As New tsWPF.Permisos

        ' A Nothing idPermiso grants all seven actions without touching the database, which is the
        ' opposite of the no-match case below.
        If Not idPermiso.HasValue Then
            Permiso.Consultar = True
            Permiso.Eliminar = True
            Permiso.Nuevos = True
            Permiso.Otros = True
            Permiso.Modificar = True
            Permiso.Impresion = True
            Permiso.Exportar = True
        Else
            '   No se sabe qué se está buscando
            '   Obtenemos la lista de todas las autorizaciones para el usuario concreto
            Dim autprimero = From a In bd.autorizacionesusuarios Select a Where a.permisos.idPermiso = idPermiso And a.idUsuario = idUsuario
            ' This is the same two-level lookup as the code overload, matched on
            ' permisos.idPermiso, and each Count and First is again a separate query.
            If autprimero.Count = 0 Then
                '   Si no la encontramos, buscamos por los grupos en los que está el usuario
                Dim iduser As Integer = If((From u In bd.usuarios Select u Where u.idUsuario = idUsuario).First.idGrupo, 0)
                ' The group comes from the user row fetched just above, where If(idGrupo, 0) turns
                ' a missing group into 0. That First also throws when no user has this idUsuario.
                Dim autsegundo = From g In bd.autorizacionesgrupos Select g Where g.permisos.idPermiso = idPermiso And g.idGrupo = iduser
                ' Neither level matched, so every flag is False.
                If autsegundo.Count = 0 Then
                    '   No tiene condiciones más que estas, os decimos que no se fijen en este formulario
                    Permiso.Consultar = False
                    Permiso.Eliminar = False
                    Permiso.Nuevos = False
                    Permiso.Otros = False
                    Permiso.Modificar = False
                    Permiso.Impresion = False
                    Permiso.Exportar = False
                Else
                    '   SI que es posible que tenga condiciones, lo ideal sería buscar el valor adecuado
                    Permiso.Consultar = autsegundo.First.PermitirConsultas
                    Permiso.Eliminar = autsegundo.First.PermitirEliminaciones
                    Permiso.Nuevos = autsegundo.First.PermitirNuevos
                    Permiso.Otros = autsegundo.First.OtrosPermisos
                    Permiso.Modificar = autsegundo.First.PermitirModificaciones
                    Permiso.Impresion = autsegundo.First.PermitirImpresiones
                    Permiso.Exportar = autsegundo.First.PermitirExportar

                End If
            Else
                '   Tiene condiciones, lo ideal sería buscar el valor adecuado
                Permiso.Consultar = autprimero.First.PermitirConsultas
                Permiso.Eliminar = autprimero.First.PermitirEliminaciones
                Permiso.Nuevos = autprimero.First.PermitirNuevos
                Permiso.Otros = autprimero.First.OtrosPermisos
                Permiso.Modificar = autprimero.First.PermitirModificaciones
                Permiso.Impresion = autprimero.First.PermitirImpresiones
                Permiso.Exportar = autprimero.First.PermitirExportar
            End If

        End If
        Return Permiso
    End Function

    End Class
