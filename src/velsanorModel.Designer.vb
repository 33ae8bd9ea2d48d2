Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


'''<summary>
''' No hay documentación disponible del metadato para la entidad 'liquidaciones'.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="liquidaciones")>
<Serializable(), _
 DataContractAttribute(IsReference:=true)> _
Partial Public Class liquidaciones
    Inherits EntityObject
    
    '''<summary>
    ''' Cree un nuevo objeto liquidaciones.
    '''</summary>
    '''<param name="idLiquidacion">Valor inicial de la propiedad idLiquidacion.</param>
    '''<param name="cerrado">Valor inicial de la propiedad Cerrado.</param>
    '''<param name="idOrigenRegistro">Valor inicial de la propiedad idOrigenRegistro.</param>
    '''<param name="idTipo">Valor inicial de la propiedad idTipo.</param>
    Public Shared Function Createliquidaciones(ByVal idLiquidacion As Global.System.Int32, ByVal cerrado As Global.System.Byte, ByVal idOrigenRegistro As Global.System.Int32, ByVal idTipo As Global.System.Int32) As liquidaciones
        Dim liquidaciones As New liquidaciones()
        liquidaciones.idLiquidacion = idLiquidacion
        liquidaciones.Cerrado = cerrado
        liquidaciones.idOrigenRegistro = idOrigenRegistro
        liquidaciones.idTipo = idTipo
        Return liquidaciones
    End Function
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property idLiquidacion() As Global.System.Int32
        Get
            Return Me._idLiquidacion
        End Get
        Set
            If (Me._idLiquidacion <> value) Then
                Me.ReportPropertyChanging("idLiquidacion")
                Me._idLiquidacion = StructuralObject.SetValidValue(value, "idLiquidacion")
                Me.ReportPropertyChanged("idLiquidacion")
            End If
        End Set
    End Property
    Private _idLiquidacion As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property idLiquidador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idLiquidador
        End Get
        Set
            Me.ReportPropertyChanging("idLiquidador")
            Me._idLiquidador = StructuralObject.SetValidValue(value, "idLiquidador")
            Me.ReportPropertyChanged("idLiquidador")
        End Set
    End Property
    Private _idLiquidador As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property idOrigen() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idOrigen
        End Get
        Set
            Me.ReportPropertyChanging("idOrigen")
            Me._idOrigen = StructuralObject.SetValidValue(value, "idOrigen")
            Me.ReportPropertyChanged("idOrigen")
        End Set
    End Property
    Private _idOrigen As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property Importe() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Global.System.Double)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property idConciliacion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idConciliacion
        End Get
        Set
            Me.ReportPropertyChanging("idConciliacion")
            Me._idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
            Me.ReportPropertyChanged("idConciliacion")
        End Set
    End Property
    Private _idConciliacion As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property Estado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._Estado
        End Get
        Set
            Me.ReportPropertyChanging("Estado")
            Me._Estado = StructuralObject.SetValidValue(value, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property Cerrado() As Global.System.Byte
        Get
            Return Me._Cerrado
        End Get
        Set
            Me.ReportPropertyChanging("Cerrado")
            Me._Cerrado = StructuralObject.SetValidValue(value, "Cerrado")
            Me.ReportPropertyChanged("Cerrado")
        End Set
    End Property
    Private _Cerrado As Global.System.Byte
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property FormaInsercion() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._FormaInsercion
        End Get
        Set
            Me.ReportPropertyChanging("FormaInsercion")
            Me._FormaInsercion = StructuralObject.SetValidValue(value, "FormaInsercion")
            Me.ReportPropertyChanged("FormaInsercion")
        End Set
    End Property
    Private _FormaInsercion As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property idUsuarioCreador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property idUsuarioModificador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property FechaCreacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property EstadoLectura() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._EstadoLectura
        End Get
        Set
            Me.ReportPropertyChanging("EstadoLectura")
            Me._EstadoLectura = StructuralObject.SetValidValue(value, "EstadoLectura")
            Me.ReportPropertyChanged("EstadoLectura")
        End Set
    End Property
    Private _EstadoLectura As Global.System.Nullable(Of Global.System.Int32)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property FechaModificacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaModificacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaModificacion")
            Me._FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            Me.ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property FechaContable() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaContable
        End Get
        Set
            Me.ReportPropertyChanging("FechaContable")
            Me._FechaContable = StructuralObject.SetValidValue(value, "FechaContable")
            Me.ReportPropertyChanged("FechaContable")
        End Set
    End Property
    Private _FechaContable As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property Complementario() As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._Complementario
        End Get
        Set
            Me.ReportPropertyChanging("Complementario")
            Me._Complementario = StructuralObject.SetValidValue(value, "Complementario")
            Me.ReportPropertyChanged("Complementario")
        End Set
    End Property
    Private _Complementario As Global.System.Nullable(Of Global.System.Boolean)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property NombrePersonaLeido() As Global.System.String
        Get
            Return Me._NombrePersonaLeido
        End Get
        Set
            Me.ReportPropertyChanging("NombrePersonaLeido")
            Me._NombrePersonaLeido = StructuralObject.SetValidValue(value, true, "NombrePersonaLeido")
            Me.ReportPropertyChanged("NombrePersonaLeido")
        End Set
    End Property
    Private _NombrePersonaLeido As Global.System.String
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property NumeroPersonaLeido() As Global.System.String
        Get
            Return Me._NumeroPersonaLeido
        End Get
        Set
            Me.ReportPropertyChanging("NumeroPersonaLeido")
            Me._NumeroPersonaLeido = StructuralObject.SetValidValue(value, true, "NumeroPersonaLeido")
            Me.ReportPropertyChanged("NumeroPersonaLeido")
        End Set
    End Property
    Private _NumeroPersonaLeido As Global.System.String
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property idOrigenRegistro() As Global.System.Int32
        Get
            Return Me._idOrigenRegistro
        End Get
        Set
            Me.ReportPropertyChanging("idOrigenRegistro")
            Me._idOrigenRegistro = StructuralObject.SetValidValue(value, "idOrigenRegistro")
            Me.ReportPropertyChanged("idOrigenRegistro")
        End Set
    End Property
    Private _idOrigenRegistro As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property idTipo() As Global.System.Int32
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property FechaContableLeida() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaContableLeida
        End Get
        Set
            Me.ReportPropertyChanging("FechaContableLeida")
            Me._FechaContableLeida = StructuralObject.SetValidValue(value, "FechaContableLeida")
            Me.ReportPropertyChanged("FechaContableLeida")
        End Set
    End Property
    Private _FechaContableLeida As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()> _
    Public Property ImporteLeido() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._ImporteLeido
        End Get
        Set
            Me.ReportPropertyChanging("ImporteLeido")
            Me._ImporteLeido = StructuralObject.SetValidValue(value, "ImporteLeido")
            Me.ReportPropertyChanged("ImporteLeido")
        End Set
    End Property
    Private _ImporteLeido As Global.System.Nullable(Of Global.System.Double)
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_conciliaciones", "conciliaciones")>  _
    Public Property conciliaciones() As conciliaciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliaciones)("velsanorModel.FK_liquidaciones_conciliaciones", "conciliaciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliaciones)("velsanorModel.FK_liquidaciones_conciliaciones", "conciliaciones").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property conciliacionesReference() As EntityReference(Of conciliaciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliaciones)("velsanorModel.FK_liquidaciones_conciliaciones", "conciliaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conciliaciones)("velsanorModel.FK_liquidaciones_conciliaciones", "conciliaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_entidades", "entidades")>  _
    Public Property entidades() As entidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_liquidaciones_entidades", "entidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_liquidaciones_entidades", "entidades").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_liquidaciones_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("velsanorModel.FK_liquidaciones_entidades", "entidades", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_enumeraciones", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_enumeraciones1", "enumeraciones")>  _
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones1", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones1", "enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones1", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.FK_liquidaciones_enumeraciones1", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_liquidaciones", "incidenciaslecturasliquidaciones")>  _
    Public Property incidenciaslecturasliquidaciones() As EntityCollection(Of incidenciaslecturasliquidaciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasliquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_liquidaciones", "incidenciaslecturasliquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasliquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_liquidaciones", "incidenciaslecturasliquidaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidacionestalonarios_liquidaciones", "liquidacionestalonarios")>  _
    Public Property liquidacionestalonarios() As EntityCollection(Of liquidacionestalonarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionestalonarios)("velsanorModel.FK_liquidacionestalonarios_liquidaciones", "liquidacionestalonarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionestalonarios)("velsanorModel.FK_liquidacionestalonarios_liquidaciones", "liquidacionestalonarios", value)
            End If
        End Set
    End Property
    
End Class

'''<summary>
''' No hay documentación disponible del metadato para la entidad 'liquidacionestalonarios'.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="liquidacionestalonarios")>
<Serializable(), _
 DataContractAttribute(IsReference:=true)> _
Partial Public Class liquidacionestalonarios
    Inherits EntityObject
    
    '''<summary>
    ''' Cree un nuevo objeto liquidacionestalonarios.
    '''</summary>
    '''<param name="idLiquidacionTalonario">Valor inicial de la propiedad idLiquidacionTalonario.</param>
    '''<param name="idTalonario">Valor inicial de la propiedad idTalonario.</param>
    '''<param name="numeroInicial">Valor inicial de la propiedad NumeroInicial.</param>
    '''<param name="numeroFinal">Valor inicial de la propiedad NumeroFinal.</param>
    '''<param name="idLiquidacion">Valor inicial de la propiedad idLiquidacion.</param>
    '''<param name="numeroBilletes">Valor inicial de la propiedad NumeroBilletes.</param>
    '''<param name="precio">Valor inicial de la propiedad Precio.</param>
    '''<param name="importe">Valor inicial de la propiedad Importe.</param>
    Public Shared Function Createliquidacionestalonarios(ByVal idLiquidacionTalonario As Global.System.Int32, ByVal idTalonario As Global.System.Int32, ByVal numeroInicial As Global.System.Int32, ByVal numeroFinal As Global.System.Int32, ByVal idLiquidacion As Global.System.Int32, ByVal numeroBilletes As Global.System.Int32, ByVal precio As Global.System.Double, ByVal importe As Global.System.Double) As liquidacionestalonarios
        Dim liquidacionestalonarios As New liquidacionestalonarios()
        liquidacionestalonarios.idLiquidacionTalonario = idLiquidacionTalonario
        liquidacionestalonarios.idTalonario = idTalonario
        liquidacionestalonarios.NumeroInicial = numeroInicial
        liquidacionestalonarios.NumeroFinal = numeroFinal
        liquidacionestalonarios.idLiquidacion = idLiquidacion
        liquidacionestalonarios.NumeroBilletes = numeroBilletes
        liquidacionestalonarios.Precio = precio
        liquidacionestalonarios.Importe = importe
        Return liquidacionestalonarios
    End Function
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property idLiquidacionTalonario() As Global.System.Int32
        Get
            Return Me._idLiquidacionTalonario
        End Get
        Set
            If (Me._idLiquidacionTalonario <> value) Then
                Me.ReportPropertyChanging("idLiquidacionTalonario")
                Me._idLiquidacionTalonario = StructuralObject.SetValidValue(value, "idLiquidacionTalonario")
                Me.ReportPropertyChanged("idLiquidacionTalonario")
            End If
        End Set
    End Property
    Private _idLiquidacionTalonario As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property idTalonario() As Global.System.Int32
        Get
            Return Me._idTalonario
        End Get
        Set
            Me.ReportPropertyChanging("idTalonario")
            Me._idTalonario = StructuralObject.SetValidValue(value, "idTalonario")
            Me.ReportPropertyChanged("idTalonario")
        End Set
    End Property
    Private _idTalonario As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property NumeroInicial() As Global.System.Int32
        Get
            Return Me._NumeroInicial
        End Get
        Set
            Me.ReportPropertyChanging("NumeroInicial")
            Me._NumeroInicial = StructuralObject.SetValidValue(value, "NumeroInicial")
            Me.ReportPropertyChanged("NumeroInicial")
        End Set
    End Property
    Private _NumeroInicial As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property NumeroFinal() As Global.System.Int32
        Get
            Return Me._NumeroFinal
        End Get
        Set
            Me.ReportPropertyChanging("NumeroFinal")
            Me._NumeroFinal = StructuralObject.SetValidValue(value, "NumeroFinal")
            Me.ReportPropertyChanged("NumeroFinal")
        End Set
    End Property
    Private _NumeroFinal As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property idLiquidacion() As Global.System.Int32
        Get
            Return Me._idLiquidacion
        End Get
        Set
            Me.ReportPropertyChanging("idLiquidacion")
            Me._idLiquidacion = StructuralObject.SetValidValue(value, "idLiquidacion")
            Me.ReportPropertyChanged("idLiquidacion")
        End Set
    End Property
    Private _idLiquidacion As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property NumeroBilletes() As Global.System.Int32
        Get
            Return Me._NumeroBilletes
        End Get
        Set
            Me.ReportPropertyChanging("NumeroBilletes")
            Me._NumeroBilletes = StructuralObject.SetValidValue(value, "NumeroBilletes")
            Me.ReportPropertyChanged("NumeroBilletes")
        End Set
    End Property
    Private _NumeroBilletes As Global.System.Int32
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property Precio() As Global.System.Double
        Get
            Return Me._Precio
        End Get
        Set
            Me.ReportPropertyChanging("Precio")
            Me._Precio = StructuralObject.SetValidValue(value, "Precio")
            Me.ReportPropertyChanged("Precio")
        End Set
    End Property
    Private _Precio As Global.System.Double
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
     DataMemberAttribute()> _
    Public Property Importe() As Global.System.Double
        Get
            Return Me._Importe
        End Get
        Set
            Me.ReportPropertyChanging("Importe")
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Double
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidacionestalonarios_liquidaciones", "liquidaciones")>  _
    Public Property liquidaciones() As liquidaciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("velsanorModel.FK_liquidacionestalonarios_liquidaciones", "liquidaciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("velsanorModel.FK_liquidacionestalonarios_liquidaciones", "liquidaciones").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property liquidacionesReference() As EntityReference(Of liquidaciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("velsanorModel.FK_liquidacionestalonarios_liquidaciones", "liquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of liquidaciones)("velsanorModel.FK_liquidacionestalonarios_liquidaciones", "liquidaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidacionestalonarios_talonarios", "talonarios")>  _
    Public Property talonarios() As talonarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of talonarios)("velsanorModel.FK_liquidacionestalonarios_talonarios", "talonarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of talonarios)("velsanorModel.FK_liquidacionestalonarios_talonarios", "talonarios").Value = value
        End Set
    End Property
    
    '''<summary>
    ''' No hay documentación disponible del metadato para la propiedad.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property talonariosReference() As EntityReference(Of talonarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of talonarios)("velsanorModel.FK_liquidacionestalonarios_talonarios", "talonarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of talonarios)("velsanorModel.FK_liquidacionestalonarios_talonarios", "talonarios", value)
            End If
        End Set
    End Property
    
End Class
