' Defines two Entity Framework entity classes, enumeraciones and facturas, which map entities of
' the velsanorModel conceptual model onto objects that an ObjectContext can track. Each scalar
' property keeps its value in a private backing field. Each write is wrapped in
' ReportPropertyChanging and ReportPropertyChanged so the context records the change, and
' StructuralObject.SetValidValue applies the nullability declared in the property's
' EdmScalarPropertyAttribute. Navigation properties hold no fields of their own; they reach
' related entities through the RelationshipManager, using a relationship name and role that must
' match their attribute and the model. The Create factory methods fill only the non-nullable
' scalars, and facturas adds read-only computed properties that derive figures and a paired view
' of its conciliaciones without storing anything.
Option Strict Off
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The EdmEntityType attribute ties this class to the "enumeraciones" entity type in the
''' velsanorModel namespace. DataContract with IsReference true makes the serializer write each
''' shared object once and refer back to it, which lets it handle the cycles between this entity and
''' its related collections.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="enumeraciones"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class enumeraciones
    Inherits EntityObject
    ''' <summary>
    ''' The parameterless constructor lets the framework and the serializers create instances. It
    ''' assigns nothing, so each scalar starts at its type default: 0 for the key, False for Oculto,
    ''' and Nothing for the strings and nullable numbers.
    ''' </summary>
    Public Sub New()
    End Sub
    '''<summary>
    ''' Crear un nuevo objeto enumeraciones.
    '''</summary>
    '''<param name="idEnumeracion">Valor inicial de la propiedad idEnumeracion</param>
    '''<param name="descripcion">Valor inicial de la propiedad Descripcion</param>
    '''<param name="oculto">Valor inicial de la propiedad Oculto</param>
    Public Shared Function Createenumeraciones(ByVal idEnumeracion As Integer, ByVal descripcion As String, ByVal oculto As Boolean) As enumeraciones
        ' Fills exactly the three properties that are declared non-nullable, and does so through
        ' the setters, so change reporting and validation apply. For example,
        ' Createenumeraciones(5, "X", False) returns an object whose Codigo, Valor fields, Orden
        ' and idGrupoEnumeracion are all still Nothing. Passing Nothing as descripcion fails in
        ' the Descripcion setter.
        Dim enumeraciones As New enumeraciones()
        enumeraciones.idEnumeracion = idEnumeracion
        enumeraciones.Descripcion = descripcion
        enumeraciones.Oculto = oculto
        Return enumeraciones
    End Function
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idEnumeracion() As Integer
        Get
            Return Me._idEnumeracion
        End Get
        Set
            ' Only the key setter compares before writing, so assigning the key its current value
            ' does nothing and raises no change notifications. The other setters in this class
            ' report every assignment, even when the value is the same.
            If (Me._idEnumeracion <> Value) Then
                ' Changing must be reported before the field is overwritten and Changed after it,
                ' so the state manager can see the original value before it is replaced.
                Me.ReportPropertyChanging("idEnumeracion")
                Me._idEnumeracion = StructuralObject.SetValidValue(Value, "idEnumeracion")
                Me.ReportPropertyChanged("idEnumeracion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key. The constructor leaves it at 0 until a value is assigned
    ''' or the row is materialized.
    ''' </summary>
    Private _idEnumeracion As Integer
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGrupoEnumeracion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupoEnumeracion
        End Get
        Set
            ' There is no equality check here, so assigning the current value again still goes
            ' through change reporting.
            Me.ReportPropertyChanging("idGrupoEnumeracion")
            ' This is the Nullable(Of Integer) overload, so Nothing is accepted and stored,
            ' consistent with IsNullable true on the attribute.
            Me._idGrupoEnumeracion = StructuralObject.SetValidValue(Value, "idGrupoEnumeracion")
            Me.ReportPropertyChanged("idGrupoEnumeracion")
        End Set
    End Property
    Private _idGrupoEnumeracion As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' The True argument tells SetValidValue that Nothing is allowed, matching IsNullable
            ' true on Codigo.
            Me._Codigo = StructuralObject.SetValidValue(Value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The False argument makes SetValidValue reject Nothing with a ConstraintException,
            ' matching IsNullable false. Descripcion is therefore the one string in this class
            ' that must always hold a value once it has been set.
            Me._Descripcion = StructuralObject.SetValidValue(Value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorAlfabetico1() As String
        Get
            Return Me._ValorAlfabetico1
        End Get
        Set
            Me.ReportPropertyChanging("ValorAlfabetico1")
            ' The alphabetic slots ValorAlfabetico1 to 4 and ValorAlfabeticoLargo share this
            ' pattern: each accepts Nothing and reports every assignment.
            Me._ValorAlfabetico1 = StructuralObject.SetValidValue(Value, true, "ValorAlfabetico1")
            Me.ReportPropertyChanged("ValorAlfabetico1")
        End Set
    End Property
    Private _ValorAlfabetico1 As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorAlfabetico2() As String
        Get
            Return Me._ValorAlfabetico2
        End Get
        Set
            Me.ReportPropertyChanging("ValorAlfabetico2")
            Me._ValorAlfabetico2 = StructuralObject.SetValidValue(Value, true, "ValorAlfabetico2")
            Me.ReportPropertyChanged("ValorAlfabetico2")
        End Set
    End Property
    Private _ValorAlfabetico2 As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorNumerico1() As Global.System.Nullable(Of Double)
        Get
            Return Me._ValorNumerico1
        End Get
        Set
            Me.ReportPropertyChanging("ValorNumerico1")
            ' The numeric slots ValorNumerico1 to 4 are Nullable(Of Double), so "no value" is kept
            ' as Nothing rather than 0.
            Me._ValorNumerico1 = StructuralObject.SetValidValue(Value, "ValorNumerico1")
            Me.ReportPropertyChanged("ValorNumerico1")
        End Set
    End Property
    Private _ValorNumerico1 As Global.System.Nullable(Of Double)
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorNumerico2() As Global.System.Nullable(Of Double)
        Get
            Return Me._ValorNumerico2
        End Get
        Set
            Me.ReportPropertyChanging("ValorNumerico2")
            Me._ValorNumerico2 = StructuralObject.SetValidValue(Value, "ValorNumerico2")
            Me.ReportPropertyChanged("ValorNumerico2")
        End Set
    End Property
    Private _ValorNumerico2 As Global.System.Nullable(Of Double)
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Orden() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            ' Orden is nullable, so an entity may have no position; code that sorts on it has to
            ' deal with Nothing values.
            Me._Orden = StructuralObject.SetValidValue(Value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Oculto() As Boolean
        Get
            Return Me._Oculto
        End Get
        Set
            Me.ReportPropertyChanging("Oculto")
            ' Oculto is a non-nullable Boolean. Until it is set, it holds False from the
            ' constructor.
            Me._Oculto = StructuralObject.SetValidValue(Value, "Oculto")
            Me.ReportPropertyChanged("Oculto")
        End Set
    End Property
    Private _Oculto As Boolean
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorAlfabetico3() As String
        Get
            Return Me._ValorAlfabetico3
        End Get
        Set
            Me.ReportPropertyChanging("ValorAlfabetico3")
            Me._ValorAlfabetico3 = StructuralObject.SetValidValue(Value, true, "ValorAlfabetico3")
            Me.ReportPropertyChanged("ValorAlfabetico3")
        End Set
    End Property
    Private _ValorAlfabetico3 As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorAlfabetico4() As String
        Get
            Return Me._ValorAlfabetico4
        End Get
        Set
            Me.ReportPropertyChanging("ValorAlfabetico4")
            Me._ValorAlfabetico4 = StructuralObject.SetValidValue(Value, true, "ValorAlfabetico4")
            Me.ReportPropertyChanged("ValorAlfabetico4")
        End Set
    End Property
    Private _ValorAlfabetico4 As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorAlfabeticoLargo() As String
        Get
            Return Me._ValorAlfabeticoLargo
        End Get
        Set
            Me.ReportPropertyChanging("ValorAlfabeticoLargo")
            Me._ValorAlfabeticoLargo = StructuralObject.SetValidValue(Value, true, "ValorAlfabeticoLargo")
            Me.ReportPropertyChanged("ValorAlfabeticoLargo")
        End Set
    End Property
    Private _ValorAlfabeticoLargo As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorNumerico3() As Global.System.Nullable(Of Double)
        Get
            Return Me._ValorNumerico3
        End Get
        Set
            Me.ReportPropertyChanging("ValorNumerico3")
            Me._ValorNumerico3 = StructuralObject.SetValidValue(Value, "ValorNumerico3")
            Me.ReportPropertyChanged("ValorNumerico3")
        End Set
    End Property
    Private _ValorNumerico3 As Global.System.Nullable(Of Double)
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ValorNumerico4() As Global.System.Nullable(Of Double)
        Get
            Return Me._ValorNumerico4
        End Get
        Set
            Me.ReportPropertyChanging("ValorNumerico4")
            Me._ValorNumerico4 = StructuralObject.SetValidValue(Value, "ValorNumerico4")
            Me.ReportPropertyChanged("ValorNumerico4")
        End Set
    End Property
    Private _ValorNumerico4 As Global.System.Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_enumeraciones_entidades", "entidades")>  _
    Public Property entidades() As EntityCollection(Of entidades)
        Get
            ' The getter asks the RelationshipManager for the collection on relationship
            ' FK_enumeraciones_entidades with target role "entidades". The relationship name and
            ' role strings must stay identical to those in the attribute above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidades)("velsanorModel.FK_enumeraciones_entidades", "entidades")
        End Get
        Set
            ' A Nothing value is silently ignored. A non-null collection is handed to
            ' InitializeRelatedCollection so that a rebuilt collection, such as one produced
            ' during deserialization, is attached to this entity's relationship.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidades)("velsanorModel.FK_enumeraciones_entidades", "entidades", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "enumeraciones_enumeraciones_gruposenumeraciones", "gruposenumeraciones")>  _
    Public Property gruposenumeraciones() As gruposenumeraciones
        Get
            ' Returns the single related gruposenumeraciones through the EntityReference's Value.
            ' The result is Nothing when no related entity is set or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("velsanorModel.enumeraciones_enumeraciones_gruposenumeraciones", "gruposenumeraciones").Value
        End Get
        Set
            ' Assigning Value sets the relationship, and assigning Nothing clears it. The change
            ' goes through the same EntityReference that gruposenumeracionesReference exposes.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("velsanorModel.enumeraciones_enumeraciones_gruposenumeraciones", "gruposenumeraciones").Value = value
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposenumeracionesReference() As EntityReference(Of gruposenumeraciones)
        Get
            ' Returns the EntityReference itself rather than the related entity, which gives
            ' callers access to members such as Load and EntityKey. Browsable(false) hides it from
            ' design-time property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("velsanorModel.enumeraciones_enumeraciones_gruposenumeraciones", "gruposenumeraciones")
        End Get
        Set
            ' As with the collections, a Nothing value is ignored, and a non-null reference is
            ' attached through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposenumeraciones)("velsanorModel.enumeraciones_enumeraciones_gruposenumeraciones", "gruposenumeraciones", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_enumeraciones", "liquidaciones")>  _
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            ' Follows relationship FK_liquidaciones_enumeraciones. liquidaciones1 below targets
            ' the same entity type through a different relationship, so the two collections can
            ' hold different rows.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_enumeraciones", "liquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_enumeraciones", "liquidaciones", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_enumeraciones1", "liquidaciones")>  _
    Public Property liquidaciones1() As EntityCollection(Of liquidaciones)
        Get
            ' Follows FK_liquidaciones_enumeraciones1, the second relationship between
            ' liquidaciones and this entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_enumeraciones1", "liquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_enumeraciones1", "liquidaciones", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_talonarios_enumeraciones", "talonarios")>  _
    Public Property talonarios() As EntityCollection(Of talonarios)
        Get
            ' Follows FK_talonarios_enumeraciones with role "talonarios", using the same get and
            ' initialize pattern as the other collections.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talonarios)("velsanorModel.FK_talonarios_enumeraciones", "talonarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talonarios)("velsanorModel.FK_talonarios_enumeraciones", "talonarios", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_usuarios_enumeraciones", "usuarios")>  _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            ' Follows FK_usuarios_enumeraciones with role "usuarios".
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("velsanorModel.FK_usuarios_enumeraciones", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("velsanorModel.FK_usuarios_enumeraciones", "usuarios", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "plantillas_plantillas_grupos", "plantillas")>  _
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            ' Follows relationship plantillas_plantillas_grupos. plantillas1 below reaches the
            ' same type through plantillas_plantillas_tipo.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("velsanorModel.plantillas_plantillas_grupos", "plantillas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("velsanorModel.plantillas_plantillas_grupos", "plantillas", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "plantillas_plantillas_tipo", "plantillas")>  _
    Public Property plantillas1() As EntityCollection(Of plantillas)
        Get
            ' Follows plantillas_plantillas_tipo, so a plantillas row can appear here, under
            ' plantillas, in both, or in neither.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("velsanorModel.plantillas_plantillas_tipo", "plantillas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("velsanorModel.plantillas_plantillas_tipo", "plantillas", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Maps to the "facturas" entity type. IsReference true has the same purpose as on enumeraciones:
''' it keeps shared objects and cycles intact through the conciliaciones relationship.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="facturas"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class facturas
    Inherits EntityObject
    ''' <summary>
    ''' Leaves every field at its default, so Date properties hold 1/1/0001 and amounts hold 0 until
    ''' they are set.
    ''' </summary>
    Public Sub New()
    End Sub
    '''<summary>
    ''' Crear un nuevo objeto facturas.
    '''</summary>
    '''<param name="idFactura">Valor inicial de la propiedad idFactura</param>
    '''<param name="numeroFactura">Valor inicial de la propiedad NumeroFactura</param>
    '''<param name="fechaFactura">Valor inicial de la propiedad FechaFactura</param>
    '''<param name="fechaContable">Valor inicial de la propiedad FechaContable</param>
    '''<param name="fechaCreacion">Valor inicial de la propiedad FechaCreacion</param>
    '''<param name="baseImponible">Valor inicial de la propiedad BaseImponible</param>
    '''<param name="porcentajeIVA">Valor inicial de la propiedad PorcentajeIVA</param>
    '''<param name="iVA">Valor inicial de la propiedad IVA</param>
    '''<param name="totalFactura">Valor inicial de la propiedad TotalFactura</param>
    '''<param name="totalRecaudaciones">Valor inicial de la propiedad TotalRecaudaciones</param>
    '''<param name="acumuladoAnual">Valor inicial de la propiedad AcumuladoAnual</param>
    '''<param name="totalAcumulado">Valor inicial de la propiedad TotalAcumulado</param>
    Public Shared Function Createfacturas(ByVal idFactura As Integer, ByVal numeroFactura As String, ByVal fechaFactura As Date, ByVal fechaContable As Date, ByVal fechaCreacion As Date, ByVal baseImponible As Double, ByVal porcentajeIVA As Double, ByVal iVA As Double, ByVal totalFactura As Double, ByVal totalRecaudaciones As Double, ByVal acumuladoAnual As Double, ByVal totalAcumulado As Double) As facturas
        ' Sets all twelve non-nullable properties through their setters, in declaration order. The
        ' amounts are stored exactly as passed; for example, base 1000, percentage 21, IVA 200 and
        ' total 1200 are accepted without any check that 1000 * 21 / 100 equals 200. A Nothing
        ' numeroFactura fails in the NumeroFactura setter.
        Dim facturas As New facturas()
        facturas.idFactura = idFactura
        facturas.NumeroFactura = numeroFactura
        facturas.FechaFactura = fechaFactura
        facturas.FechaContable = fechaContable
        facturas.FechaCreacion = fechaCreacion
        facturas.BaseImponible = baseImponible
        facturas.PorcentajeIVA = porcentajeIVA
        facturas.IVA = iVA
        facturas.TotalFactura = totalFactura
        facturas.TotalRecaudaciones = totalRecaudaciones
        facturas.AcumuladoAnual = acumuladoAnual
        facturas.TotalAcumulado = totalAcumulado
        Return facturas
    End Function
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFactura() As Integer
        Get
            Return Me._idFactura
        End Get
        Set
            ' The key write is guarded by a comparison, so reassigning the current idFactura
            ' raises no change notifications.
            If (Me._idFactura <> Value) Then
                Me.ReportPropertyChanging("idFactura")
                Me._idFactura = StructuralObject.SetValidValue(Value, "idFactura")
                Me.ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property
    Private _idFactura As Integer
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroFactura() As String
        Get
            Return Me._NumeroFactura
        End Get
        Set
            Me.ReportPropertyChanging("NumeroFactura")
            ' The False argument makes SetValidValue throw a ConstraintException if NumeroFactura
            ' is assigned Nothing.
            Me._NumeroFactura = StructuralObject.SetValidValue(Value, false, "NumeroFactura")
            Me.ReportPropertyChanged("NumeroFactura")
        End Set
    End Property
    Private _NumeroFactura As String
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaFactura() As Date
        Get
            Return Me._FechaFactura
        End Get
        Set
            Me.ReportPropertyChanging("FechaFactura")
            ' Date is a value type, so assigning Nothing in Visual Basic arrives here as 1/1/0001
            ' rather than as a missing value.
            Me._FechaFactura = StructuralObject.SetValidValue(Value, "FechaFactura")
            Me.ReportPropertyChanged("FechaFactura")
        End Set
    End Property
    Private _FechaFactura As Date
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaContable() As Date
        Get
            Return Me._FechaContable
        End Get
        Set
            Me.ReportPropertyChanging("FechaContable")
            Me._FechaContable = StructuralObject.SetValidValue(Value, "FechaContable")
            Me.ReportPropertyChanged("FechaContable")
        End Set
    End Property
    Private _FechaContable As Date
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As Date
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(Value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Date
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible() As Double
        Get
            Return Me._BaseImponible
        End Get
        Set
            Me.ReportPropertyChanging("BaseImponible")
            ' Amounts are stored as binary Double, so sums and differences built from them, such
            ' as Diferencia, can carry small rounding residues.
            Me._BaseImponible = StructuralObject.SetValidValue(Value, "BaseImponible")
            Me.ReportPropertyChanged("BaseImponible")
        End Set
    End Property
    Private _BaseImponible As Double
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA() As Double
        Get
            Return Me._PorcentajeIVA
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeIVA")
            Me._PorcentajeIVA = StructuralObject.SetValidValue(Value, "PorcentajeIVA")
            Me.ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property
    Private _PorcentajeIVA As Double
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IVA() As Double
        Get
            Return Me._IVA
        End Get
        Set
            Me.ReportPropertyChanging("IVA")
            ' IVA is stored on its own. Changing BaseImponible or PorcentajeIVA does not
            ' recalculate it, and no setter updates any other property.
            Me._IVA = StructuralObject.SetValidValue(Value, "IVA")
            Me.ReportPropertyChanged("IVA")
        End Set
    End Property
    Private _IVA As Double
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TotalFactura() As Double
        Get
            Return Me._TotalFactura
        End Get
        Set
            Me.ReportPropertyChanging("TotalFactura")
            ' TotalFactura is the value that TotalLiquidaciones and Diferencia read, so changing
            ' it changes both computed properties.
            Me._TotalFactura = StructuralObject.SetValidValue(Value, "TotalFactura")
            Me.ReportPropertyChanged("TotalFactura")
        End Set
    End Property
    Private _TotalFactura As Double
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TotalRecaudaciones() As Double
        Get
            Return Me._TotalRecaudaciones
        End Get
        Set
            Me.ReportPropertyChanging("TotalRecaudaciones")
            ' TotalRecaudaciones is the minuend in Diferencia.
            Me._TotalRecaudaciones = StructuralObject.SetValidValue(Value, "TotalRecaudaciones")
            Me.ReportPropertyChanged("TotalRecaudaciones")
        End Set
    End Property
    Private _TotalRecaudaciones As Double
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AcumuladoAnual() As Double
        Get
            Return Me._AcumuladoAnual
        End Get
        Set
            Me.ReportPropertyChanging("AcumuladoAnual")
            ' AcumuladoAnual and TotalAcumulado are independent stored figures; nothing in this
            ' class computes or checks them.
            Me._AcumuladoAnual = StructuralObject.SetValidValue(Value, "AcumuladoAnual")
            Me.ReportPropertyChanged("AcumuladoAnual")
        End Set
    End Property
    Private _AcumuladoAnual As Double
    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TotalAcumulado() As Double
        Get
            Return Me._TotalAcumulado
        End Get
        Set
            Me.ReportPropertyChanging("TotalAcumulado")
            Me._TotalAcumulado = StructuralObject.SetValidValue(Value, "TotalAcumulado")
            Me.ReportPropertyChanged("TotalAcumulado")
        End Set
    End Property
    Private _TotalAcumulado As Double

    '''<summary>
    ''' No hay documentación disponible sobre la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_conciliaciones_facturas", "conciliaciones")>  _
    Public Property conciliaciones() As EntityCollection(Of conciliaciones)
        Get
            ' Follows FK_conciliaciones_facturas. DetallesPareados reads this collection, so
            ' whatever rows the collection currently holds drive that property's result.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conciliaciones)("velsanorModel.FK_conciliaciones_facturas", "conciliaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conciliaciones)("velsanorModel.FK_conciliaciones_facturas", "conciliaciones", value)
            End If
        End Set
    End Property

#Region "Colecciones no asignadas a las bases de datos"
    ' Estas propiedades no están almacenadas en las bases de datos y facilitan la obtención de datos consolidados
    ' de tal manera que pueden ser utilizadas por el programa sin necesidad de realizar cálculos adicionales

    Public ReadOnly Property TotalLiquidaciones As Double
        Get
            ' Returns TotalFactura unchanged. Like the other computed properties, it has no
            ' EdmScalarProperty or DataMember attribute, so Entity Framework does not map it and
            ' the DataContract serializer does not write it.
            Return TotalFactura
        End Get
    End Property

    Public ReadOnly Property Diferencia As Double
        Get
            ' A positive result means more was collected than invoiced. For example,
            ' TotalRecaudaciones 1200 and TotalFactura 1000 give 200, while the reverse gives
            ' -200.
            Return TotalRecaudaciones - TotalFactura
        End Get
    End Property

    Public ReadOnly Property DetallesPareados As List(Of DetalleFacturaPareada)
        Get
            ' Keeps only conciliaciones whose TotalLiquidacion is non-zero and sorts them by the
            ' idEntidadOrigen of their related entidades. An empty collection therefore yields an
            ' empty list.
            Dim detalles = Me.conciliaciones.Where(Function(x) x.TotalLiquidacion <> 0).OrderBy(Function(x) x.entidades.idEntidadOrigen).ToList
            ' Inside a Visual Basic property getter, assigning to the property name sets the
            ' return value. Each read therefore builds and returns a new list, and changes made to
            ' that list are not kept.
            DetallesPareados = New List(Of DetalleFacturaPareada)
            Dim dfp As DetalleFacturaPareada = Nothing
            For index = 0 To detalles.Count - 1 Step 1
                ' (index + 1) Mod 2 equals 1 for indexes 0, 2, 4 and so on, and each of those
                ' starts a new pair. For example, five rows give three pairs: indexes 0 and 1,
                ' indexes 2 and 3, and index 4 alone.
                If (index + 1) Mod 2 = 1 Then
                    dfp = New DetalleFacturaPareada
                    DetallesPareados.Add(dfp)
                    ' The new pair is added to the list before it is filled, so later assignments
                    ' through dfp still reach the object held in the list.
                    dfp.Entidad1 = detalles(index).entidades
                    dfp.ImporteLiquidado1 = detalles(index).TotalLiquidacion
                    ' The second amounts are set to Nothing up front, so a trailing unpaired row
                    ' such as index 4 ends with only its first half filled and no Entidad2
                    ' assigned.
                    dfp.ImporteLiquidado2 = Nothing
                    dfp.ImporteRecaudado1 = detalles(index).TotalRecaudacion
                    dfp.ImporteRecaudado2 = Nothing
                Else
                    ' Fills the second half of the pair created at the previous index. dfp is
                    ' already set here, because an odd index always follows the even index that
                    ' created the pair.
                    dfp.Entidad2 = detalles(index).entidades
                    dfp.ImporteLiquidado2 = detalles(index).TotalLiquidacion
                    dfp.ImporteRecaudado2 = detalles(index).TotalRecaudacion
                End If
            Next
        End Get
    End Property

#End Region

End Class
