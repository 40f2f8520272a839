' Links a Colegiados entity to other entities of the BRISATRAModel model and builds display
' strings from those links and its own columns. No navigation property here stores anything
' itself. Each one casts the entity to IEntityWithRelationships and asks its RelationshipManager
' for the EntityReference or EntityCollection named by a qualified relationship name and a target
' role, so that manager (and the object context, once the entity is attached) holds all the shared
' state. Single-valued links come in pairs: the plain property gets or sets the related object
' through Value, and its ...Reference twin hands out the EntityReference itself. Collection links
' return the live EntityCollection. The last group of properties gives some of these links other
' names and formats text such as a name with a membership number, a town with its province, a
' courtesy title and a full address.
Option Strict Off
Option Explicit On
Partial Public Class Colegiados
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_E15_TipoDireccion4", "Enumeraciones")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Enumeraciones15() As Enumeraciones

        Get
            ' Fetches the EntityReference for FK_Colegiados_E15_TipoDireccion4 at its
            ' Enumeraciones end and returns only its Value, which is Nothing when no Enumeraciones
            ' is attached to that end. The qualified string must match the model metadata exactly:
            ' the namespace BRISATRAModel plus the relationship name, the same pair the attribute
            ' above gives separately. A mistyped name compiles and only fails at runtime, when the
            ' relationship manager cannot resolve it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E15_TipoDireccion4", "Enumeraciones").Value
        End Get

        Set(value As Enumeraciones)
            ' Assigning Value links this entity to the given Enumeraciones through this one
            ' relationship. Unlike the Enumeraciones15Reference setter below, Nothing is not
            ' skipped here: it is passed to Value and clears the link. If the entity is attached
            ' to a context, the context tracks the change.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E15_TipoDireccion4", "Enumeraciones").Value = value
        End Set

    End Property

    ''' <summary>
    ''' Hands callers the EntityReference object itself for the same relationship. Through it they
    ''' can call Load, check IsLoaded or read EntityKey without touching the related object.
    ''' Browsable(False) hides it from designer property grids, while DataMember still lets
    ''' data-contract serialization carry it.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.Browsable(False)>
    Public Property Enumeraciones15Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones)

        Get
            ' Uses the same relationship name and role as the Enumeraciones15 getter, so both
            ' properties work on one reference, and a change made through one is seen through the
            ' other.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E15_TipoDireccion4", "Enumeraciones")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Enumeraciones))
            ' Nothing is dropped without error, so a serializer that supplies no reference leaves
            ' the current one in place. This setter adopts an existing EntityReference rather than
            ' choosing a different related object; to relink, assign Enumeraciones15 instead.
            If value IsNot Nothing Then
                ' InitializeRelatedReference takes the supplied reference as this entity's end of
                ' the relationship. The type argument, name and role must agree with those in the
                ' getter, or the getter would resolve a different end.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_Colegiados_E15_TipoDireccion4", "Enumeraciones", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_F01_Foto", "Ficheros")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Ficheros() As Ficheros

        Get
            ' Reads the file linked through FK_Colegiados_F01_Foto. Three properties in this class
            ' point at the Ficheros type, told apart only by relationship name: F01_Foto here,
            ' F02_FirmaAbreviada for Ficheros1 and F03_FirmaCompleta for Ficheros2. Copying one
            ' block to make another means changing every string in it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F01_Foto", "Ficheros").Value
        End Get

        Set(value As Ficheros)
            ' Replaces the link for this relationship only. The other two file links keep their
            ' own targets, even if the same Ficheros object is assigned to more than one of them.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F01_Foto", "Ficheros").Value = value
        End Set

    End Property

    ''' <summary>
    ''' Raw EntityReference for the F01_Foto link, for code that needs to test or load the link
    ''' explicitly instead of reading the file object.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.Browsable(False)>
    Public Property FicherosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros)

        Get
            ' Returns the reference object rather than the related file, so the result is a
            ' reference holder even when no file is linked to it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F01_Foto", "Ficheros")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros))
            ' Guarded like the other Reference setters: Nothing leaves the current reference as it
            ' is.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F01_Foto", "Ficheros", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_F02_FirmaAbreviada", "Ficheros")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Ficheros1() As Ficheros

        Get
            ' Same pattern as Ficheros, but bound to FK_Colegiados_F02_FirmaAbreviada. The suffix
            ' 1 in the property name does not match the F02 in the relationship name, so go by the
            ' string, not the property name, to tell which file link this is.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F02_FirmaAbreviada", "Ficheros").Value
        End Get

        Set(value As Ficheros)
            ' Writes the F02_FirmaAbreviada link. FicheroFirmaA at the end of the class reads and
            ' writes through this property.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F02_FirmaAbreviada", "Ficheros").Value = value
        End Set

    End Property

    ''' <summary>
    ''' Reference handle for the F02_FirmaAbreviada link, kept separate from the F01 and F03 handles
    ''' because each relationship has its own EntityReference.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.Browsable(False)>
    Public Property Ficheros1Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros)

        Get
            ' The name and role strings here must be identical to those in the Ficheros1 getter
            ' above, or the two would address different ends.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F02_FirmaAbreviada", "Ficheros")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros))
            ' Nothing is ignored, as in the other Reference setters.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F02_FirmaAbreviada", "Ficheros", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_F03_FirmaCompleta", "Ficheros")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Ficheros2() As Ficheros

        Get
            ' Bound to FK_Colegiados_F03_FirmaCompleta. FicheroFirmaC at the end of the class
            ' reads and writes through this property, even though its suffix 2 does not match the
            ' F03 in the relationship name.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F03_FirmaCompleta", "Ficheros").Value
        End Get

        Set(value As Ficheros)
            ' Relinks only the F03_FirmaCompleta end; the F01 and F02 links are not touched.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F03_FirmaCompleta", "Ficheros").Value = value
        End Set

    End Property

    ''' <summary>
    ''' Raw EntityReference for the F03_FirmaCompleta link; it is hidden from designers like the
    ''' other Reference properties.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.Browsable(False)>
    Public Property Ficheros2Reference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros)

        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F03_FirmaCompleta", "Ficheros")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Ficheros))
            ' A Nothing value leaves the existing reference for F03_FirmaCompleta in place.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_Colegiados_F03_FirmaCompleta", "Ficheros", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_FicherosColegioSolicitados", "FicherosColegioSolicitados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property FicherosColegioSolicitados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegioSolicitados)

        Get
            ' Returns the live EntityCollection on the many side of
            ' FK_Colegiados_FicherosColegioSolicitados. The result is never Nothing: with no
            ' related rows it is empty. Items are added or removed with the collection's Add and
            ' Remove, which also set or clear the link on the item's side.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegioSolicitados)("BRISATRAModel.FK_Colegiados_FicherosColegioSolicitados", "FicherosColegioSolicitados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegioSolicitados))
            ' A Nothing assignment is dropped, so the collection cannot be cleared this way.
            ' InitializeRelatedCollection attaches an existing EntityCollection, such as one built
            ' during deserialization; to empty the links, call Clear or Remove on the collection
            ' the getter returns.
            If value IsNot Nothing Then
                ' The relationship name and role must match those in the getter exactly, or the
                ' adopted collection and the one handed out would belong to different ends.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegioSolicitados)("BRISATRAModel.FK_Colegiados_FicherosColegioSolicitados", "FicherosColegioSolicitados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Colegiados_Provincias", "Provincias")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Provincias() As Provincias

        Get
            ' Reads the single Provincias entity linked through FK_Colegiados_Provincias. This
            ' link is separate from the scalar Provincia that PoblacionProvincia uses further
            ' down, and nothing in this file keeps the two in step.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Provincias)("BRISATRAModel.FK_Colegiados_Provincias", "Provincias").Value
        End Get

        Set(value As Provincias)
            ' Changing the related Provincias does not change the text Provincia, so code that
            ' shows PoblacionProvincia must update that column on its own.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Provincias)("BRISATRAModel.FK_Colegiados_Provincias", "Provincias").Value = value
        End Set

    End Property

    ''' <summary>
    ''' Gives direct access to the FK_Colegiados_Provincias reference, for example to read its
    ''' EntityKey or call Load before reading Provincias.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.Browsable(False)>
    Public Property ProvinciasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Provincias)

        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Provincias)("BRISATRAModel.FK_Colegiados_Provincias", "Provincias")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Provincias))
            ' Nothing is skipped, so the province reference already held is kept.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Provincias)("BRISATRAModel.FK_Colegiados_Provincias", "Provincias", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_colegiadosrelacionados_Colegiados", "colegiadosrelacionados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property colegiadosrelacionados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of colegiadosrelacionados)

        Get
            ' colegiadosrelacionados is reached from Colegiados through two relationships:
            ' FK_colegiadosrelacionados_Colegiados here and FK_colegiadosrelacionados_Colegiados1
            ' in the next property. A row of that type can therefore be tied to Colegiados in two
            ' separate roles, and this collection holds only the rows tied through the first one.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of colegiadosrelacionados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados", "colegiadosrelacionados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of colegiadosrelacionados))
            ' Same guard as the other collection setters: Nothing leaves the current collection
            ' attached.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of colegiadosrelacionados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados", "colegiadosrelacionados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_colegiadosrelacionados_Colegiados1", "colegiadosrelacionados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property colegiadosrelacionados1() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of colegiadosrelacionados)

        Get
            ' Holds the rows tied through FK_colegiadosrelacionados_Colegiados1. One row can sit
            ' in one Colegiados's collection above and in this collection of another Colegiados,
            ' or of the same one. Adding a row here does not add it to colegiadosrelacionados.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of colegiadosrelacionados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados1", "colegiadosrelacionados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of colegiadosrelacionados))
            ' Nothing is ignored, so the existing collection for the second relationship stays
            ' attached.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of colegiadosrelacionados)("BRISATRAModel.FK_colegiadosrelacionados_Colegiados1", "colegiadosrelacionados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_colegiadosssociados_colegiados", "colegiadosssociados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property colegiadosssociados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of colegiadosssociados)

        Get
            ' Rows on the many side of FK_colegiadosssociados_colegiados. Its last segment is
            ' lowercase, unlike most relationship names in this class, and the string must be kept
            ' character for character as the model spells it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of colegiadosssociados)("BRISATRAModel.FK_colegiadosssociados_colegiados", "colegiadosssociados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of colegiadosssociados))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of colegiadosssociados)("BRISATRAModel.FK_colegiadosssociados_colegiados", "colegiadosssociados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_compulsas_Colegiados", "compulsas")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property compulsas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of compulsas)

        Get
            ' Rows of compulsas linked through FK_compulsas_Colegiados. Calling Remove on this
            ' collection breaks the link between the two objects; it does not call DeleteObject on
            ' the removed item.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of compulsas)("BRISATRAModel.FK_compulsas_Colegiados", "compulsas")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of compulsas))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of compulsas)("BRISATRAModel.FK_compulsas_Colegiados", "compulsas", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Consultas_Colegiados", "Consultas")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Consultas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Consultas)

        Get
            ' Consultas rows tied through FK_Consultas_Colegiados. Adding a detached Consultas
            ' while this entity is attached to a context brings the new item into that context as
            ' well.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Consultas)("BRISATRAModel.FK_Consultas_Colegiados", "Consultas")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Consultas))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Consultas)("BRISATRAModel.FK_Consultas_Colegiados", "Consultas", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_consultasweb_Colegiados", "consultasweb")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property consultasweb() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of consultasweb)

        Get
            ' consultasweb rows through FK_consultasweb_Colegiados. Unless the context loads it
            ' lazily, the collection holds only rows already loaded; IsLoaded tells whether it has
            ' been filled, and Load fills it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Colegiados", "consultasweb")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of consultasweb))
            ' Nothing is dropped, as in every collection setter of this class.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of consultasweb)("BRISATRAModel.FK_consultasweb_Colegiados", "consultasweb", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_datosperitos_Colegiados", "datosperitos")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property datosperitos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of datosperitos)

        Get
            ' datosperitos rows through FK_datosperitos_Colegiados. XmlIgnore and SoapIgnore keep
            ' this collection, like every navigation property here, out of XmlSerializer and SOAP
            ' output, so those formats carry only the scalar data.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_Colegiados", "datosperitos")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of datosperitos))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of datosperitos)("BRISATRAModel.FK_datosperitos_Colegiados", "datosperitos", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Entidades_Colegiados", "Entidades")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Entidades() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Entidades)

        Get
            ' Entidades rows through FK_Entidades_Colegiados. Count and enumeration reflect the
            ' items in memory, including ones added but not yet saved.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_Colegiados", "Entidades")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Entidades))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Entidades)("BRISATRAModel.FK_Entidades_Colegiados", "Entidades", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_expedientescolegiados_Colegiados", "expedientescolegiados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property expedientescolegiados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of expedientescolegiados)

        Get
            ' expedientescolegiados rows through FK_expedientescolegiados_Colegiados. The getter
            ' hands out the relationship manager's collection, so changes made to it are what the
            ' context saves.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientescolegiados)("BRISATRAModel.FK_expedientescolegiados_Colegiados", "expedientescolegiados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of expedientescolegiados))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientescolegiados)("BRISATRAModel.FK_expedientescolegiados_Colegiados", "expedientescolegiados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiados_Colegiados", "FicherosColegiados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property FicherosColegiados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegiados)

        Get
            ' FicherosColegiados rows through FK_FicherosColegiados_Colegiados. The type name
            ' differs from FicherosColegiadosSolicitados below by only one word, so check the type
            ' argument when copying this block.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Colegiados", "FicherosColegiados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegiados))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiados)("BRISATRAModel.FK_FicherosColegiados_Colegiados", "FicherosColegiados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_FicherosColegiadosSolicitados_Colegiados", "FicherosColegiadosSolicitados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property FicherosColegiadosSolicitados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegiadosSolicitados)

        Get
            ' FicherosColegiadosSolicitados rows through
            ' FK_FicherosColegiadosSolicitados_Colegiados. This relationship name puts Colegiados
            ' last, while the one used by FicherosColegioSolicitados puts it first; both orders
            ' must be kept as written.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of FicherosColegiadosSolicitados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_Colegiados", "FicherosColegiadosSolicitados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of FicherosColegiadosSolicitados))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of FicherosColegiadosSolicitados)("BRISATRAModel.FK_FicherosColegiadosSolicitados_Colegiados", "FicherosColegiadosSolicitados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Firmantes_Colegiados", "Firmantes")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Firmantes() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Firmantes)

        Get
            ' Firmantes rows through FK_Firmantes_Colegiados. The target role string and the type
            ' argument must name the same entity type, or the relationship manager cannot resolve
            ' the end.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Firmantes)("BRISATRAModel.FK_Firmantes_Colegiados", "Firmantes")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Firmantes))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Firmantes)("BRISATRAModel.FK_Firmantes_Colegiados", "Firmantes", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_gestionescolegiados_Colegiados", "gestionescolegiados")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property gestionescolegiados() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionescolegiados)

        Get
            ' gestionescolegiados rows through FK_gestionescolegiados_Colegiados. Moving an item
            ' to another Colegiados by adding it there moves the link, because an item on the many
            ' side has only one owner per relationship.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionescolegiados)("BRISATRAModel.FK_gestionescolegiados_Colegiados", "gestionescolegiados")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of gestionescolegiados))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionescolegiados)("BRISATRAModel.FK_gestionescolegiados_Colegiados", "gestionescolegiados", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_minutas_Colegiados", "minutas")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property minutas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of minutas)

        Get
            ' minutas rows through FK_minutas_Colegiados. DataMember includes this collection in
            ' data-contract serialization, so a serialized Colegiados can carry its loaded minutas
            ' with it.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of minutas)("BRISATRAModel.FK_minutas_Colegiados", "minutas")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of minutas))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of minutas)("BRISATRAModel.FK_minutas_Colegiados", "minutas", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_participanteselecciones_Colegiados", "participanteselecciones")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property participanteselecciones() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of participanteselecciones)

        Get
            ' participanteselecciones rows through FK_participanteselecciones_Colegiados; same
            ' access pattern as the other collections.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of participanteselecciones)("BRISATRAModel.FK_participanteselecciones_Colegiados", "participanteselecciones")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of participanteselecciones))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of participanteselecciones)("BRISATRAModel.FK_participanteselecciones_Colegiados", "participanteselecciones", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroEntrada_Colegiados", "RegistroEntrada")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property RegistroEntrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroEntrada)

        Get
            ' RegistroEntrada rows through FK_RegistroEntrada_Colegiados. It is kept apart from
            ' TiposRegistroEntrada further down, which uses its own relationship to Colegiados.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Colegiados", "RegistroEntrada")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroEntrada)("BRISATRAModel.FK_RegistroEntrada_Colegiados", "RegistroEntrada", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_RegistroSalida_Colegiados", "RegistroSalida")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property RegistroSalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroSalida)

        Get
            ' RegistroSalida rows through FK_RegistroSalida_Colegiados, the counterpart of
            ' RegistroEntrada above with its own relationship name.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Colegiados", "RegistroSalida")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of RegistroSalida))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Colegiados", "RegistroSalida", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_servicioscoas_Colegiados", "servicioscoas")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property servicioscoas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of servicioscoas)

        Get
            ' servicioscoas rows through FK_servicioscoas_Colegiados. The lowercase type name is
            ' used as it stands in the type argument, the role and the relationship string.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of servicioscoas)("BRISATRAModel.FK_servicioscoas_Colegiados", "servicioscoas")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of servicioscoas))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of servicioscoas)("BRISATRAModel.FK_servicioscoas_Colegiados", "servicioscoas", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_suscripciones_Colegiados", "suscripciones")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property suscripciones() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of suscripciones)

        Get
            ' suscripciones rows through FK_suscripciones_Colegiados; like the others, the result
            ' is empty rather than Nothing when there are no related rows.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of suscripciones)("BRISATRAModel.FK_suscripciones_Colegiados", "suscripciones")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of suscripciones))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of suscripciones)("BRISATRAModel.FK_suscripciones_Colegiados", "suscripciones", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposRegistroEntrada_Colegiados", "TiposRegistroEntrada")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property TiposRegistroEntrada() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of TiposRegistroEntrada)

        Get
            ' TiposRegistroEntrada rows that point back to this Colegiados through
            ' FK_TiposRegistroEntrada_Colegiados, so this entity is the one side of that
            ' relationship.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposRegistroEntrada)("BRISATRAModel.FK_TiposRegistroEntrada_Colegiados", "TiposRegistroEntrada")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of TiposRegistroEntrada))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroEntrada)("BRISATRAModel.FK_TiposRegistroEntrada_Colegiados", "TiposRegistroEntrada", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_TiposRegistroSalida_Colegiados", "TiposRegistroSalida")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property TiposRegistroSalida() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of TiposRegistroSalida)

        Get
            ' TiposRegistroSalida rows through FK_TiposRegistroSalida_Colegiados, mirroring
            ' TiposRegistroEntrada above.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Colegiados", "TiposRegistroSalida")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of TiposRegistroSalida))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Colegiados", "TiposRegistroSalida", value)
            End If
        End Set

    End Property

    '''<summary>
    ''' No hay ningún documento de propiedad de XML para el tipo 'Colegiados'.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Trabajos_Colegiados", "Trabajos")>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    Public Property Trabajos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Trabajos)

        Get
            ' Trabajos rows through FK_Trabajos_Colegiados. This is the last navigation property;
            ' the properties after it only wrap or format existing members.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_Colegiados", "Trabajos")
        End Get

        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of Trabajos))
            ' Nothing is ignored here too, so the collection of Trabajos stays attached.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Trabajos)("BRISATRAModel.FK_Trabajos_Colegiados", "Trabajos", value)
            End If
        End Set

    End Property

    ''' <summary>
    ''' Another name for Me.Enumeraciones. It adds no logic, so reading and writing it behave
    ''' exactly as that property does.
    ''' </summary>
    Public Property ColegioResidencia As norviVan.Enumeraciones
        Get
            ' Passes straight through; the value may be Nothing when no related Enumeraciones is
            ' set.
            Return Me.Enumeraciones
        End Get
        Set(value As norviVan.Enumeraciones)
            Me.Enumeraciones = value
        End Set
    End Property

    ''' <summary>
    ''' Another name for Me.Enumeraciones1. Together with the file wrappers below, these pairings
    ''' are the only place in this file that says which numbered link plays which role, so keep them
    ''' aligned if the numbered properties change.
    ''' </summary>
    Public Property TipoColegiado As norviVan.Enumeraciones
        Get
            Return Me.Enumeraciones1
        End Get
        Set(value As norviVan.Enumeraciones)
            ' Writes through to Enumeraciones1, so the same relationship rules apply as for that
            ' property.
            Me.Enumeraciones1 = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only text built from RazonSocial alone. There is no setter, so to change it, set
    ''' RazonSocial.
    ''' </summary>
    Public ReadOnly Property ApellidosNombre As String
        Get
            ' Returns RazonSocial unchanged, with no splitting or reordering of its parts.
            Return Me.RazonSocial
        End Get
    End Property

    ''' <summary>
    ''' Label that joins the name with the membership number. Callers that only need the name should
    ''' use ApellidosNombre, which has no suffix.
    ''' </summary>
    Public ReadOnly Property ApellidosNombreNumeroColegiado As String
        Get
            ' Example: RazonSocial "ABC" and NumeroColegiado 1234 give "ABC (Nº Colegiado 1234)".
            ' The & operator converts NumeroColegiado to text, so that value's default string form
            ' decides how the number appears.
            Return Me.RazonSocial & " (Nº Colegiado " & Me.NumeroColegiado & ")"
        End Get
    End Property

    ''' <summary>
    ''' Town label that avoids repeating the province when it has the same text as the town.
    ''' </summary>
    Public ReadOnly Property PoblacionProvincia As String
        Get
            ' Compares the two columns with VB's = operator. With string operands, Nothing and ""
            ' count as equal, so two empty values take this branch.
            If (Me.Poblacion = Me.Provincia) Then
                Return Me.Poblacion
            Else
                ' Example: Poblacion "Vigo" and Provincia "Pontevedra" give "Vigo (Pontevedra)",
                ' while "Lugo" and "Lugo" took the branch above and gave "Lugo". An empty
                ' Poblacion with a province set gives " (Pontevedra)".
                Return Me.Poblacion & " (" & Me.Provincia & ")"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Text for the nationality at birth, taken from the related enumeration row rather than from a
    ''' column of this entity.
    ''' </summary>
    Public ReadOnly Property NacionalidadNacimiento As String
        Get
            ' Only the id decides the branch. Whenever it has a value, Enumeraciones10 must return
            ' an object, or reading ValorAlfabetico1 from it fails.
            If (Me.idNacionalidadNacimiento.HasValue) Then
                ' Uses ValorAlfabetico1 of the related row as the display text.
                Return Me.Enumeraciones10.ValorAlfabetico1
            Else
                ' Returns an empty string, not Nothing, when no nationality id is set, so callers
                ' can concatenate the result directly.
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Courtesy title chosen from Sexo alone.
    ''' </summary>
    Public ReadOnly Property Tratamiento As String
        Get
            ' Only 0 selects "D."; every other value of Sexo, including unexpected ones, falls to
            ' the else branch.
            If (Me.Sexo = 0) Then
                Return "D."
            Else
                Return "Dña."
            End If
        End Get
    End Property

    ''' <summary>
    ''' Single-letter ending chosen from Sexo, for building gendered words; for example, a stem
    ''' "colegiad" becomes "colegiado" or "colegiada".
    ''' </summary>
    Public ReadOnly Property LetraSexo As String
        Get
            ' Follows the same rule as Tratamiento, so the two always agree: 0 gives "o" and any
            ' other value gives "a".
            If (Me.Sexo = 0) Then
                Return "o"
            Else
                Return "a"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Street line that puts the address-type description in front of Domicilio when a type is set.
    ''' </summary>
    Public ReadOnly Property DomicilioCompleto As String
        Get
            ' The branch depends on the id only. When it has a value, Enumeraciones2 must return
            ' an object for Descripcion to be read.
            If (Me.idTipoDomicilio.HasValue) Then
                ' Example: Descripcion "Calle" and Domicilio "Mayor 3" give "Calle Mayor 3", with
                ' exactly one space between them.
                Return Me.Enumeraciones2.Descripcion & " " & Me.Domicilio
            Else
                ' With no type id, Domicilio is returned as stored, with no prefix.
                Return Me.Domicilio
            End If
        End Get
    End Property

    ''' <summary>
    ''' Another name for Ficheros, the file linked through FK_Colegiados_F01_Foto.
    ''' </summary>
    Public Property FicheroFoto As norviVan.Ficheros
        Get
            Return Me.Ficheros
        End Get
        Set(value As norviVan.Ficheros)
            Me.Ficheros = value
        End Set
    End Property

    ''' <summary>
    ''' Another name for Ficheros2, the F03_FirmaCompleta link. It is not Ficheros1, so the letter C
    ''' and the numeric suffix do not correspond.
    ''' </summary>
    Public Property FicheroFirmaC As norviVan.Ficheros
        Get
            Return Me.Ficheros2
        End Get
        Set(value As norviVan.Ficheros)
            Me.Ficheros2 = value
        End Set
    End Property

    ''' <summary>
    ''' Another name for Ficheros1, the F02_FirmaAbreviada link. Together with FicheroFirmaC this
    ''' crosses the numeric order, so check the relationship strings before swapping them.
    ''' </summary>
    Public Property FicheroFirmaA As norviVan.Ficheros
        Get
            Return Me.Ficheros1
        End Get
        Set(value As norviVan.Ficheros)
            Me.Ficheros1 = value
        End Set
    End Property
End Class
