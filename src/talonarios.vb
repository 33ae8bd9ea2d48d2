Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="talonarios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class talonarios
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto talonarios.
    '''</summary>
    '''<param name="idTalonario">Valor inicial de la propiedad'idTalonario'.</param>
    '''<param name="billetesSinVender">Valor inicial de la propiedad'BilletesSinVender'.</param>
    Public Shared Function Createtalonarios(idTalonario As Global.System.Int32, billetesSinVender As Global.System.Int32) As talonarios
        ' Both non-nullable scalars, idTalonario and BilletesSinVender, must be supplied. The
        ' nullable ids and the entidades and enumeraciones references stay unset, which their
        ' ZeroOrOne associations permit. The liquidacionestalonarios collection starts empty.
        Dim talonarios As New talonarios()
        talonarios.idTalonario = idTalonario
        ' Goes through the property setter, which has no range check. A value such as -5 is stored
        ' as given.
        talonarios.BilletesSinVender = billetesSinVender
        Return talonarios
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idTalonario() As Global.System.Int32
        Get
            Return Me._idTalonario
        End Get
        Set
            ' Because of this guard, re-setting the key to its current value on a tracked
            ' talonario raises no notification. Any different value on an attached entity reaches
            ' the change tracker, which does not allow key edits.
            If (Me._idTalonario <> Value) Then
                Me.ReportPropertyChanging("idTalonario")
                Me._idTalonario = StructuralObject.SetValidValue(Value, "idTalonario")
                Me.ReportPropertyChanged("idTalonario")
            End If
        End Set
    End Property
    Private _idTalonario As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Global.System.Nullable(Of Global.System.Int32)
        Get
            ' Nothing means no entidad id has been set or loaded.
            Return Me._idEntidad
        End Get
        Set
            ' Every assignment raises the notifications, even when the value does not change.
            Me.ReportPropertyChanging("idEntidad")
            Me._idEntidad = StructuralObject.SetValidValue(Value, "idEntidad")
            Me.ReportPropertyChanged("idEntidad")
        End Set
    End Property
    Private _idEntidad As Global.System.Nullable(Of Global.System.Int32)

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
            ' Stored independently of the enumeraciones reference below; the setter does not
            ' update that reference.
            Me._idTipo = StructuralObject.SetValidValue(Value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property BilletesSinVender() As Global.System.Int32
        Get
            ' A plain Int32, so it reads 0 on a new instance until the factory or a caller assigns
            ' it.
            Return Me._BilletesSinVender
        End Get
        Set
            Me.ReportPropertyChanging("BilletesSinVender")
            ' IsNullable:=false on an Int32 cannot be violated, so SetValidValue just returns the
            ' value.
            Me._BilletesSinVender = StructuralObject.SetValidValue(Value, "BilletesSinVender")
            Me.ReportPropertyChanged("BilletesSinVender")
        End Set
    End Property
    Private _BilletesSinVender As Global.System.Int32

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_talonarios_entidades", "entidades")>
    Public Property entidades() As entidades
        Get
            ' Reading Value on a tracked talonario lazily loads the related entidades through
            ' FK_talonarios_entidades. It returns Nothing when no entidad is related, which the
            ' ZeroOrOne multiplicity allows.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_talonarios_entidades", "entidades").Value
        End Get
        Set
            ' Assigning relates the talonario to that entidad; assigning Nothing detaches the link
            ' but deletes neither row.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_talonarios_entidades", "entidades").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            ' Gives direct access to the reference for explicit Load calls or EntityKey checks,
            ' avoiding the lazy query.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_talonarios_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("velsanorModel.FK_talonarios_entidades", "entidades", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_talonarios_enumeraciones", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Uses FK_talonarios_enumeraciones, whose enumeraciones end is ZeroOrOne, so Nothing
            ' is valid here as well.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_talonarios_enumeraciones", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_talonarios_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_talonarios_enumeraciones", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Runs only for a non-Nothing value. Serialization uses this path to rebuild the
                ' reference on a restored object.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.FK_talonarios_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidacionestalonarios_talonarios", "liquidacionestalonarios")>
    Public Property liquidacionestalonarios() As EntityCollection(Of liquidacionestalonarios)
        Get
            ' Returns the tracked collection for FK_liquidacionestalonarios_talonarios.
            ' Enumerating it lazily loads the rows the first time. The talonarios end is One, so
            ' every liquidacionestalonarios needs a talonario. Removing an item from this
            ' collection without deleting it leaves a row that fails the multiplicity check on
            ' SaveChanges.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionestalonarios)("velsanorModel.FK_liquidacionestalonarios_talonarios", "liquidacionestalonarios")
        End Get
        Set
            ' Nothing is skipped, so serialization never replaces the collection with an empty
            ' one.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionestalonarios)("velsanorModel.FK_liquidacionestalonarios_talonarios", "liquidacionestalonarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
