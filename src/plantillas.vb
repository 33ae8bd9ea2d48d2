Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="plantillas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class plantillas
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto plantillas.
    '''</summary>
    '''<param name="idPlantilla">Valor inicial de la propiedad'idPlantilla'.</param>
    Public Shared Function Createplantillas(idPlantilla As Global.System.Int32) As plantillas
        ' The factory fills in only the key, so idFichero, idGrupo and idTipo stay Nothing and no
        ' related enumeraciones or ficheros is attached. All three associations that plantillas
        ' takes part in are declared ZeroOrOne on the other side, so none of them forces a related
        ' row before the new instance can be added to the context.
        Dim plantillas As New plantillas()
        ' Assigning through the property rather than the field runs the setter, so the change
        ' notifications fire. Before the object is attached to a context, no tracker receives
        ' them.
        plantillas.idPlantilla = idPlantilla
        Return plantillas
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idPlantilla() As Global.System.Int32
        Get
            Return Me._idPlantilla
        End Get
        Set
            ' The equality guard means that assigning the current key again raises no
            ' notifications. The Entity Framework change tracker rejects a modification to a key
            ' property of an attached entity. With this guard, re-assigning an unchanged key does
            ' no harm, but a real key change has to happen before the entity is attached.
            If (Me._idPlantilla <> Value) Then
                Me.ReportPropertyChanging("idPlantilla")
                ' For an Int32 the value is returned unchanged; the call only keeps the pattern
                ' shared with the nullable and string overloads.
                Me._idPlantilla = StructuralObject.SetValidValue(Value, "idPlantilla")
                Me.ReportPropertyChanged("idPlantilla")
            End If
        End Set
    End Property
    Private _idPlantilla As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idFichero() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Returns Nothing until a value is assigned or loaded from a null column, which
            ' IsNullable:=true allows.
            Return Me._idFichero
        End Get
        Set
            ' Unlike the key setter, there is no equality check here. Assigning the same value
            ' still raises the Changing and Changed notifications.
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(Value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idGrupo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupo")
            ' The nullable overload of SetValidValue accepts Nothing, so clearing the group id
            ' never throws here.
            Me._idGrupo = StructuralObject.SetValidValue(Value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idTipo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            ' Like idGrupo, this only stores the number. Nothing in this class ties it to the
            ' enumeraciones1 reference below.
            Me._idTipo = StructuralObject.SetValidValue(Value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Global.System.Int32)

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "plantillas_plantillas_grupos", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' With lazy loading switched on in the velsanorEntities constructor, reading Value on
            ' a tracked entity queries the related row the first time. It returns Nothing when the
            ' entity is detached and not loaded, or when no row is related. This property follows
            ' the plantillas_plantillas_grupos association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_grupos", "enumeraciones").Value
        End Get
        Set
            ' Assigning Nothing removes the relationship. Assigning an entity relates it, and an
            ' entity tracked by a different context cannot be related here.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_grupos", "enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Returns the EntityReference itself. Callers can then check IsLoaded, call Load
            ' explicitly or read the EntityKey without triggering the lazy query that the
            ' enumeraciones property runs.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_grupos", "enumeraciones")
        End Get
        Set
            ' A Nothing value is ignored, so the existing reference object stays in place. The
            ' property is a DataMember, so serialization can restore the reference through
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_grupos", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "plantillas_plantillas_tipo", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            ' Both this property and enumeraciones target the same type under the same role name
            ' "enumeraciones". Only the relationship name string (plantillas_plantillas_tipo here,
            ' plantillas_plantillas_grupos above) tells them apart. Swapping the strings would
            ' silently cross the two links.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_tipo", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_tipo", "enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            ' The reference for the plantillas_plantillas_tipo association, exposed so it can be
            ' loaded or inspected without reading Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_tipo", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.plantillas_plantillas_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_plantillas_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' Follows FK_plantillas_ficheros, where ficheros is ZeroOrOne, so a plantilla with no
            ' file is a valid saved state and this returns Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("velsanorModel.FK_plantillas_ficheros", "ficheros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("velsanorModel.FK_plantillas_ficheros", "ficheros").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("velsanorModel.FK_plantillas_ficheros", "ficheros")
        End Get
        Set
            ' As with the other reference setters, Nothing leaves the current reference untouched
            ' instead of clearing it. Clearing is done by assigning Nothing to ficheros.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("velsanorModel.FK_plantillas_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    #End Region

End Class
