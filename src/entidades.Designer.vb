Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="entidades")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class entidades
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Crear un nuevo objeto entidades.
    '''</summary>
    '''<param name="idEntidad">Valor inicial de la propiedad'idEntidad'.</param>
    '''<param name="saldoInicial">Valor inicial de la propiedad'SaldoInicial'.</param>
    '''<param name="saldoConciliado">Valor inicial de la propiedad'SaldoConciliado'.</param>
    '''<param name="saldoProvisional">Valor inicial de la propiedad'SaldoProvisional'.</param>
    Public Shared Function Createentidades(idEntidad As Global.System.Int32, saldoInicial As Global.System.Double, saldoConciliado As Global.System.Double, saldoProvisional As Global.System.Double) As entidades
        Dim entidades As New entidades()
        entidades.idEntidad = idEntidad
        entidades.SaldoInicial = saldoInicial
        entidades.SaldoConciliado = saldoConciliado
        entidades.SaldoProvisional = saldoProvisional
        Return entidades
    End Function

    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Global.System.Int32
        Get
            Return Me._idEntidad
        End Get
        Set
            If (Me._idEntidad <> Value) Then
                Me.ReportPropertyChanging("idEntidad")
                Me._idEntidad = StructuralObject.SetValidValue(Value, "idEntidad")
                Me.ReportPropertyChanged("idEntidad")
            End If
        End Set
    End Property
    Private _idEntidad As Global.System.Int32
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Nombre() As Global.System.String
        Get
            Return Me._Nombre
        End Get
        Set
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(Value, true, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As Global.System.String
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idEntidadOrigen() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idEntidadOrigen
        End Get
        Set
            Me.ReportPropertyChanging("idEntidadOrigen")
            Me._idEntidadOrigen = StructuralObject.SetValidValue(Value, "idEntidadOrigen")
            Me.ReportPropertyChanged("idEntidadOrigen")
        End Set
    End Property
    Private _idEntidadOrigen As Global.System.Nullable(Of Global.System.Int32)
    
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
    Public Property SaldoInicial() As Global.System.Double
        Get
            Return Me._SaldoInicial
        End Get
        Set
            Me.ReportPropertyChanging("SaldoInicial")
            Me._SaldoInicial = StructuralObject.SetValidValue(Value, "SaldoInicial")
            Me.ReportPropertyChanged("SaldoInicial")
        End Set
    End Property
    Private _SaldoInicial As Global.System.Double
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property FechaSaldoInicial() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaSaldoInicial
        End Get
        Set
            Me.ReportPropertyChanging("FechaSaldoInicial")
            Me._FechaSaldoInicial = StructuralObject.SetValidValue(Value, "FechaSaldoInicial")
            Me.ReportPropertyChanged("FechaSaldoInicial")
        End Set
    End Property
    Private _FechaSaldoInicial As Global.System.Nullable(Of Global.System.DateTime)
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property SaldoConciliado() As Global.System.Double
        Get
            Return Me._SaldoConciliado
        End Get
        Set
            Me.ReportPropertyChanging("SaldoConciliado")
            Me._SaldoConciliado = StructuralObject.SetValidValue(Value, "SaldoConciliado")
            Me.ReportPropertyChanged("SaldoConciliado")
        End Set
    End Property
    Private _SaldoConciliado As Global.System.Double
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property SaldoProvisional() As Global.System.Double
        Get
            Return Me._SaldoProvisional
        End Get
        Set
            Me.ReportPropertyChanging("SaldoProvisional")
            Me._SaldoProvisional = StructuralObject.SetValidValue(Value, "SaldoProvisional")
            Me.ReportPropertyChanged("SaldoProvisional")
        End Set
    End Property
    Private _SaldoProvisional As Global.System.Double

    #End Region
    #Region "Navigation Properties"
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_conciliaciones_entidades", "conciliaciones")>
    Public Property conciliaciones() As EntityCollection(Of conciliaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conciliaciones)("velsanorModel.FK_conciliaciones_entidades", "conciliaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conciliaciones)("velsanorModel.FK_conciliaciones_entidades", "conciliaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_enumeraciones_entidades", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_enumeraciones_entidades", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_enumeraciones_entidades", "enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_enumeraciones_entidades", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.FK_enumeraciones_entidades", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_liquidaciones_entidades", "liquidaciones")>
    Public Property liquidaciones() As EntityCollection(Of liquidaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_entidades", "liquidaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidaciones)("velsanorModel.FK_liquidaciones_entidades", "liquidaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_liquidador", "recaudaciones")>
    Public Property recaudaciones() As EntityCollection(Of recaudaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_liquidador", "recaudaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_liquidador", "recaudaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_Operador", "recaudaciones")>
    Public Property recaudaciones1() As EntityCollection(Of recaudaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_Operador", "recaudaciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_Operador", "recaudaciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_talonarios_entidades", "talonarios")>
    Public Property talonarios() As EntityCollection(Of talonarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of talonarios)("velsanorModel.FK_talonarios_entidades", "talonarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of talonarios)("velsanorModel.FK_talonarios_entidades", "talonarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
