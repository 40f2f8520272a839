' Adds computed, read-only members to the Colegiados entity. These members pick its main address
' from four numbered address slots, and they do so without changing any state. The city and
' province properties look up three address-type ids by their enumeration codes through the
' entity's own context. They then take the first slot whose type matches one of those ids and
' whose street line is non-empty, and fall back to the unnumbered Poblacion or Provincia fields
' otherwise. Both properties apply the same slot order and rules, so the city and province they
' return come from the same slot.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports tsl5.Extensiones.EntityExtensions
Imports tsl5.Extensiones.StringExtensions

Partial Public Class Colegiados
    Inherits EntityObject

    Public ReadOnly Property DireccionPrincipal_Poblacion As String
        Get
            ' The entity must be attached to a context that can be cast to BRISATRAEntities,
            ' because the type ids below are read from it each time the property is evaluated.
            Dim contexto As BRISATRAEntities = CType(Me.ObtieneContexto(), BRISATRAEntities)
            Dim Tipo_Est_Correspondencia, Tipo_Est_Noriginal, Tipo_Est_Ampliada As Integer
            ' First raises InvalidOperationException if no enumeration has this code, so all three
            ' codes must exist for the property to return at all.
            Tipo_Est_Correspondencia = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion
            Tipo_Est_Noriginal = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Tipo_Est_Ampliada = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion
            DireccionPrincipal_Poblacion = "No consta"
            ' Slots are tested in order 1 to 4 and the first match wins, for example: slot 1 has
            ' an unrelated type, slot 2 has the TDCO.EST1 id and a non-empty Domicilio2, so
            ' Poblacion2 is returned even if slot 3 also qualifies. The IsNot Nothing test runs
            ' first so a missing type never reaches the comparisons.
            If idTipoDireccion1 IsNot Nothing AndAlso NothingAVacio(Domicilio1) <> "" AndAlso (idTipoDireccion1 = Tipo_Est_Correspondencia OrElse idTipoDireccion1 = Tipo_Est_Noriginal OrElse idTipoDireccion1 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Poblacion = Poblacion1
            ElseIf idTipoDireccion2 IsNot Nothing AndAlso NothingAVacio(Domicilio2) <> "" AndAlso (idTipoDireccion2 = Tipo_Est_Correspondencia OrElse idTipoDireccion2 = Tipo_Est_Noriginal OrElse idTipoDireccion2 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Poblacion = Poblacion2
            ElseIf idTipoDireccion3 IsNot Nothing AndAlso NothingAVacio(Domicilio3) <> "" AndAlso (idTipoDireccion3 = Tipo_Est_Correspondencia OrElse idTipoDireccion3 = Tipo_Est_Noriginal OrElse idTipoDireccion3 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Poblacion = Poblacion3
            ElseIf idTipoDireccion4 IsNot Nothing AndAlso NothingAVacio(Domicilio4) <> "" AndAlso (idTipoDireccion4 = Tipo_Est_Correspondencia OrElse idTipoDireccion4 = Tipo_Est_Noriginal OrElse idTipoDireccion4 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Poblacion = Poblacion4
            Else
                ' When no numbered slot qualifies, the unnumbered Poblacion field is used.
                DireccionPrincipal_Poblacion = Poblacion
            End If
            Return DireccionPrincipal_Poblacion
        End Get
    End Property
    Public ReadOnly Property DireccionPrincipal_Provincia As String
        Get
            ' Repeats the city property's lookup so that the province is chosen from the same slot
            ' under the same rules.
            Dim contexto As BRISATRAEntities = CType(Me.ObtieneContexto(), BRISATRAEntities)
            Dim Tipo_Est_Correspondencia, Tipo_Est_Noriginal, Tipo_Est_Ampliada As Integer
            Tipo_Est_Correspondencia = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion
            Tipo_Est_Noriginal = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Tipo_Est_Ampliada = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion
            DireccionPrincipal_Provincia = "No consta"
            ' These conditions must stay identical to those in DireccionPrincipal_Poblacion, or
            ' the city and province could come from different slots.
            If idTipoDireccion1 IsNot Nothing AndAlso NothingAVacio(Domicilio1) <> "" AndAlso (idTipoDireccion1 = Tipo_Est_Correspondencia OrElse idTipoDireccion1 = Tipo_Est_Noriginal OrElse idTipoDireccion1 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Provincia = Provincia1
            ElseIf idTipoDireccion2 IsNot Nothing AndAlso NothingAVacio(Domicilio2) <> "" AndAlso (idTipoDireccion2 = Tipo_Est_Correspondencia OrElse idTipoDireccion2 = Tipo_Est_Noriginal OrElse idTipoDireccion2 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Provincia = Provincia2
            ElseIf idTipoDireccion3 IsNot Nothing AndAlso NothingAVacio(Domicilio3) <> "" AndAlso (idTipoDireccion3 = Tipo_Est_Correspondencia OrElse idTipoDireccion3 = Tipo_Est_Noriginal OrElse idTipoDireccion3 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Provincia = Provincia3
            ElseIf idTipoDireccion4 IsNot Nothing AndAlso NothingAVacio(Domicilio4) <> "" AndAlso (idTipoDireccion4 = Tipo_Est_Correspondencia OrElse idTipoDireccion4 = Tipo_Est_Noriginal OrElse idTipoDireccion4 = Tipo_Est_Ampliada) Then
                DireccionPrincipal_Provincia = Provincia4
            Else
                ' When no numbered slot qualifies, the unnumbered Provincia field is used.
                DireccionPrincipal_Provincia = Provincia
            End If
            Return DireccionPrincipal_Provincia
        End Get
    End Property
    Public ReadOnly Property TieneDireccionPublica As Boolean
        Get
            ' Like the other properties, reading this one needs the entity to be attached to a
            ' BRISATRAEntities context.
            Dim contexto As BRISATRAEntities = CType(Me.ObtieneContexto(), BRISATRAEntities)
            Dim Tipo_Est_Correspondencia, Tipo_Est_Noriginal, Tipo_Est_Ampliada As Integer
            Tipo_Est_Correspondencia = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.ESTCOR").First.idEnumeracion
            Tipo_Est_Noriginal = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.EST1").First.idEnumeracion
            Tipo_Est_Ampliada = (From x In contexto.Enumeraciones Where x.Codigo = "TDCO.EST2").First.idEnumeracion
            Dim DireccionPrincipal_Provincia As String = ""
            ' Only the first two slots matter here. The result is False exactly when both have a
            ' type set and the types are equal, and it is True in every other case, including when
            ' either type is missing.
            If idTipoDireccion1 IsNot Nothing AndAlso idTipoDireccion2 IsNot Nothing AndAlso idTipoDireccion1 = idTipoDireccion2 Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property
End Class
