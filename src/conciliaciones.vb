Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="conciliaciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class conciliaciones
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto conciliaciones.
    '''</summary>
    '''<param name="idConciliacion">Valor inicial de la propiedad'idConciliacion'.</param>
    '''<param name="idEntidad">Valor inicial de la propiedad'idEntidad'.</param>
    '''<param name="totalLiquidacion">Valor inicial de la propiedad'TotalLiquidacion'.</param>
    '''<param name="totalRecaudacion">Valor inicial de la propiedad'TotalRecaudacion'.</param>
    '''<param name="diferencia">Valor inicial de la propiedad'Diferencia'.</param>
    '''<param name="totalLiquidacionCI">Valor inicial de la propiedad'TotalLiquidacionCI'.</param>
    '''<param name="totalRecaudacionCI">Valor inicial de la propiedad'TotalRecaudacionCI'.</param>
    '''<param name="diferenciaCI">Valor inicial de la propiedad'DiferenciaCI'.</param>
    Public Shared Function Createconciliaciones(idConciliacion As Global.System.Int32, idEntidad As Global.System.Int32, totalLiquidacion As Global.System.Double, totalRecaudacion As Global.System.Double, diferencia As Global.System.Double, totalLiquidacionCI As Global.System.Double, totalRecaudacionCI As Global.System.Double, diferenciaCI As Global.System.Double) As conciliaciones
        Dim conciliaciones As New conciliaciones()
        conciliaciones.idConciliacion = idConciliacion
        conciliaciones.idEntidad = idEntidad
        conciliaciones.TotalLiquidacion = totalLiquidacion
        conciliaciones.TotalRecaudacion = totalRecaudacion
        conciliaciones.Diferencia = diferencia
        conciliaciones.TotalLiquidacionCI = totalLiquidacionCI
        conciliaciones.TotalRecaudacionCI = totalRecaudacionCI
        conciliaciones.DiferenciaCI = diferenciaCI
        Return conciliaciones
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idConciliacion() As Global.System.Int32
        Get
            Return Me._idConciliacion
        End Get
        Set
            If (Me._idConciliacion <> Value) Then
                Me.ReportPropertyChanging("idConciliacion")
                Me._idConciliacion = StructuralObject.SetValidValue(Value, "idConciliacion")
                Me.ReportPropertyChanged("idConciliacion")
            End If
        End Set
    End Property
    Private _idConciliacion As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Global.System.Int32
        Get
            Return Me._idEntidad
        End Get
        Set
            Me.ReportPropertyChanging("idEntidad")
            Me._idEntidad = StructuralObject.SetValidValue(Value, "idEntidad")
            Me.ReportPropertyChanged("idEntidad")
        End Set
    End Property
    Private _idEntidad As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idFactura() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idFactura
        End Get
        Set
            Me.ReportPropertyChanging("idFactura")
            Me._idFactura = StructuralObject.SetValidValue(Value, "idFactura")
            Me.ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Estado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._Estado
        End Get
        Set
            Me.ReportPropertyChanging("Estado")
            Me._Estado = StructuralObject.SetValidValue(Value, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property TotalLiquidacion() As Global.System.Double
        Get
            Return Me._TotalLiquidacion
        End Get
        Set
            Me.ReportPropertyChanging("TotalLiquidacion")
            Me._TotalLiquidacion = StructuralObject.SetValidValue(Value, "TotalLiquidacion")
            Me.ReportPropertyChanged("TotalLiquidacion")
        End Set
    End Property
    Private _TotalLiquidacion As Global.System.Double

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property TotalRecaudacion() As Global.System.Double
        Get
            Return Me._TotalRecaudacion
        End Get
        Set
            Me.ReportPropertyChanging("TotalRecaudacion")
            Me._TotalRecaudacion = StructuralObject.SetValidValue(Value, "TotalRecaudacion")
            Me.ReportPropertyChanged("TotalRecaudacion")
        End Set
    End Property
    Private _TotalRecaudacion As Global.System.Double

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property Diferencia() As Global.System.Double
        Get
            Return Me._Diferencia
        End Get
        Set
            Me.ReportPropertyChanging("Diferencia")
            Me._Diferencia = StructuralObject.SetValidValue(Value, "Diferencia")
            Me.ReportPropertyChanged("Diferencia")
        End Set
    End Property
    Private _Diferencia As Global.System.Double

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property TotalLiquidacionCI() As Global.System.Double
        Get
            Return Me._TotalLiquidacionCI
        End Get
        Set
            Me.ReportPropertyChanging("TotalLiquidacionCI")
            Me._TotalLiquidacionCI = StructuralObject.SetValidValue(Value, "TotalLiquidacionCI")
            Me.ReportPropertyChanged("TotalLiquidacionCI")
        End Set
    End Property
    Private _TotalLiquidacionCI As Global.System.Double

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property TotalRecaudacionCI() As Global.System.Double
        Get
            Return Me._TotalRecaudacionCI
        End Get
        Set
            Me.ReportPropertyChanging("TotalRecaudacionCI")
            Me._TotalRecaudacionCI = StructuralObject.SetValidValue(Value, "TotalRecaudacionCI")
            Me.ReportPropertyChanged("TotalRecaudacionCI")
        End Set
    End Property
    Private _TotalRecaudacionCI As Global.System.Double

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property DiferenciaCI() As Global.System.Double
        Get
            Return Me._DiferenciaCI
        End Get
        Set
            Me.ReportPropertyChanging("DiferenciaCI")
            Me._DiferenciaCI = StructuralObject.SetValidValue(Value, "DiferenciaCI")
            Me.ReportPropertyChanged("DiferenciaCI")
        End Set
    End Property
    Private _DiferenciaCI As Global.System.Double

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(Value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaEstado() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaEstado
        End Get
        Set
            Me.ReportPropertyChanging("FechaEstado")
            Me._FechaEstado = StructuralObject.SetValidValue(Value, "FechaEstado")
            Me.ReportPropertyChanged("FechaEstado")
        End Set
    End Property
    Private _FechaEstado As Global.System.Nullable(Of Global.System.DateTime)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaModificacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaModificacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaModificacion")
            Me._FechaModificacion = StructuralObject.SetValidValue(Value, "FechaModificacion")
            Me.ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As Global.System.Nullable(Of Global.System.DateTime)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(Value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Global.System.Nullable(Of Global.System.Int32)

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(Value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Global.System.Int32)

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_conciliaciones_entidades", "entidades")>
    Public Property entidades() As entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_conciliaciones_entidades", "entidades").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_conciliaciones_entidades", "entidades").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_conciliaciones_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("velsanorModel.FK_conciliaciones_entidades", "entidades", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_conciliaciones_facturas", "facturas")>
    Public Property facturas() As facturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("velsanorModel.FK_conciliaciones_facturas", "facturas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("velsanorModel.FK_conciliaciones_facturas", "facturas").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property facturasReference() As EntityReference(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("velsanorModel.FK_conciliaciones_facturas", "facturas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("velsanorModel.FK_conciliaciones_facturas", "facturas", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_conciliaciones", "liquidaciones")>
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_conciliaciones", "liquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_conciliaciones", "liquidaciones", value)
            End If
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_conciliaciones", "recaudaciones")>
    Public Property recaudaciones() As EntityCollection(Of recaudaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_conciliaciones", "recaudaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_conciliaciones", "recaudaciones", value)
            End If
        End Set
    End Property

    #End Region

End Class
