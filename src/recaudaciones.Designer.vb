Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


#Region "Entidades"

''' <summary>
''' No hay documentación disponible.
''' </summary>
<System.Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="recaudaciones"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)> _
Public Class recaudaciones
	Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
	#Region "Método de generación de factoría"

	''' <summary>
	''' Crear un nuevo objeto recaudaciones.
	''' </summary>
	''' <param name="idRecaudacion">Valor inicial de la propiedad idRecaudacion.</param>
	''' <param name="importe">Valor inicial de la propiedad Importe.</param>
	''' <param name="estado">Valor inicial de la propiedad Estado.</param>
	''' <param name="numeroLineaFichero">Valor inicial de la propiedad NumeroLineaFichero.</param>
	''' <param name="importeBilletes">Valor inicial de la propiedad ImporteBilletes.</param>
	''' <param name="importeMonedas">Valor inicial de la propiedad ImporteMonedas.</param>
	''' <param name="tipo">Valor inicial de la propiedad Tipo.</param>
	Public Shared Function Createrecaudaciones(idRecaudacion As Integer, importe As Double, estado As Integer, numeroLineaFichero As Integer, importeBilletes As Double, importeMonedas As Double, tipo As Integer) As recaudaciones
		Dim recaudaciones As New recaudaciones()
		recaudaciones.idRecaudacion = idRecaudacion
		recaudaciones.Importe = importe
		recaudaciones.Estado = estado
		recaudaciones.NumeroLineaFichero = numeroLineaFichero
		recaudaciones.ImporteBilletes = importeBilletes
		recaudaciones.ImporteMonedas = importeMonedas
		recaudaciones.Tipo = tipo
		Return recaudaciones
	End Function
	#End Region

	#Region "Propiedades primitivas"

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property idRecaudacion() As Integer
		Get
			Return Me._idRecaudacion
		End Get
		Set
			If Me._idRecaudacion <> value Then
				Me.ReportPropertyChanging("idRecaudacion")
				Me._idRecaudacion = StructuralObject.SetValidValue(value, "idRecaudacion")
				Me.ReportPropertyChanged("idRecaudacion")
			End If
		End Set
	End Property
	Private _idRecaudacion As Integer

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property FechaContable() As Nullable(Of Date)
		Get
			Return Me._FechaContable
		End Get
		Set
			Me.ReportPropertyChanging("FechaContable")
			Me._FechaContable = StructuralObject.SetValidValue(value, "FechaContable")
			Me.ReportPropertyChanged("FechaContable")
		End Set
	End Property
	Private _FechaContable As Nullable(Of Date)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idLiquidador() As Nullable(Of Integer)
		Get
			Return Me._idLiquidador
		End Get
		Set
			Me.ReportPropertyChanging("idLiquidador")
			Me._idLiquidador = StructuralObject.SetValidValue(value, "idLiquidador")
			Me.ReportPropertyChanged("idLiquidador")
		End Set
	End Property
	Private _idLiquidador As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idOperador() As Nullable(Of Integer)
		Get
			Return Me._idOperador
		End Get
		Set
			Me.ReportPropertyChanging("idOperador")
			Me._idOperador = StructuralObject.SetValidValue(value, "idOperador")
			Me.ReportPropertyChanged("idOperador")
		End Set
	End Property
	Private _idOperador As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idOrigen() As Nullable(Of Integer)
		Get
			Return Me._idOrigen
		End Get
		Set
			Me.ReportPropertyChanging("idOrigen")
			Me._idOrigen = StructuralObject.SetValidValue(value, "idOrigen")
			Me.ReportPropertyChanged("idOrigen")
		End Set
	End Property
	Private _idOrigen As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property Importe() As Double
		Get
			Return Me._Importe
		End Get
		Set
			Me.ReportPropertyChanging("Importe")
			Me._Importe = StructuralObject.SetValidValue(value, "Importe")
			Me.ReportPropertyChanged("Importe")
		End Set
	End Property
	Private _Importe As Double

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idConciliacion() As Nullable(Of Integer)
		Get
			Return Me._idConciliacion
		End Get
		Set
			Me.ReportPropertyChanging("idConciliacion")
			Me._idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
			Me.ReportPropertyChanged("idConciliacion")
		End Set
	End Property
	Private _idConciliacion As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property FechaLecturaContadora() As Nullable(Of Date)
		Get
			Return Me._FechaLecturaContadora
		End Get
		Set
			Me.ReportPropertyChanging("FechaLecturaContadora")
			Me._FechaLecturaContadora = StructuralObject.SetValidValue(value, "FechaLecturaContadora")
			Me.ReportPropertyChanged("FechaLecturaContadora")
		End Set
	End Property
	Private _FechaLecturaContadora As Nullable(Of Date)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property Estado() As Integer
		Get
			Return Me._Estado
		End Get
		Set
			Me.ReportPropertyChanging("Estado")
			Me._Estado = StructuralObject.SetValidValue(value, "Estado")
			Me.ReportPropertyChanged("Estado")
		End Set
	End Property
	Private _Estado As Integer

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property EstadoLectura() As Nullable(Of Integer)
		Get
			Return Me._EstadoLectura
		End Get
		Set
			Me.ReportPropertyChanging("EstadoLectura")
			Me._EstadoLectura = StructuralObject.SetValidValue(value, "EstadoLectura")
			Me.ReportPropertyChanged("EstadoLectura")
		End Set
	End Property
	Private _EstadoLectura As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property FormaInsercion() As Nullable(Of Integer)
		Get
			Return Me._FormaInsercion
		End Get
		Set
			Me.ReportPropertyChanging("FormaInsercion")
			Me._FormaInsercion = StructuralObject.SetValidValue(value, "FormaInsercion")
			Me.ReportPropertyChanged("FormaInsercion")
		End Set
	End Property
	Private _FormaInsercion As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property Observaciones() As String
		Get
			Return Me._Observaciones
		End Get
		Set
			Me.ReportPropertyChanging("Observaciones")
			Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
			Me.ReportPropertyChanged("Observaciones")
		End Set
	End Property
	Private _Observaciones As String

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idUsuarioCreador() As Nullable(Of Integer)
		Get
			Return Me._idUsuarioCreador
		End Get
		Set
			Me.ReportPropertyChanging("idUsuarioCreador")
			Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
			Me.ReportPropertyChanged("idUsuarioCreador")
		End Set
	End Property
	Private _idUsuarioCreador As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property FechaCreacion() As Nullable(Of Date)
		Get
			Return Me._FechaCreacion
		End Get
		Set
			Me.ReportPropertyChanging("FechaCreacion")
			Me._FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
			Me.ReportPropertyChanged("FechaCreacion")
		End Set
	End Property
	Private _FechaCreacion As Nullable(Of Date)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idUsuarioModificador() As Nullable(Of Integer)
		Get
			Return Me._idUsuarioModificador
		End Get
		Set
			Me.ReportPropertyChanging("idUsuarioModificador")
			Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
			Me.ReportPropertyChanged("idUsuarioModificador")
		End Set
	End Property
	Private _idUsuarioModificador As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property FechaModificacion() As Nullable(Of Date)
		Get
			Return Me._FechaModificacion
		End Get
		Set
			Me.ReportPropertyChanging("FechaModificacion")
			Me._FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
			Me.ReportPropertyChanged("FechaModificacion")
		End Set
	End Property
	Private _FechaModificacion As Nullable(Of Date)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property NombrePersonaLeido() As String
		Get
			Return Me._NombrePersonaLeido
		End Get
		Set
			Me.ReportPropertyChanging("NombrePersonaLeido")
			Me._NombrePersonaLeido = StructuralObject.SetValidValue(value, true, "NombrePersonaLeido")
			Me.ReportPropertyChanged("NombrePersonaLeido")
		End Set
	End Property
	Private _NombrePersonaLeido As String

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idFichero() As Nullable(Of Integer)
		Get
			Return Me._idFichero
		End Get
		Set
			Me.ReportPropertyChanging("idFichero")
			Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
			Me.ReportPropertyChanged("idFichero")
		End Set
	End Property
	Private _idFichero As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property Linea() As String
		Get
			Return Me._Linea
		End Get
		Set
			Me.ReportPropertyChanging("Linea")
			Me._Linea = StructuralObject.SetValidValue(value, true, "Linea")
			Me.ReportPropertyChanged("Linea")
		End Set
	End Property
	Private _Linea As String

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property NumeroLineaFichero() As Integer
		Get
			Return Me._NumeroLineaFichero
		End Get
		Set
			Me.ReportPropertyChanging("NumeroLineaFichero")
			Me._NumeroLineaFichero = StructuralObject.SetValidValue(value, "NumeroLineaFichero")
			Me.ReportPropertyChanged("NumeroLineaFichero")
		End Set
	End Property
	Private _NumeroLineaFichero As Integer

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property ImporteBilletes() As Double
		Get
			Return Me._ImporteBilletes
		End Get
		Set
			Me.ReportPropertyChanging("ImporteBilletes")
			Me._ImporteBilletes = StructuralObject.SetValidValue(value, "ImporteBilletes")
			Me.ReportPropertyChanged("ImporteBilletes")
		End Set
	End Property
	Private _ImporteBilletes As Double

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property ImporteMonedas() As Double
		Get
			Return Me._ImporteMonedas
		End Get
		Set
			Me.ReportPropertyChanging("ImporteMonedas")
			Me._ImporteMonedas = StructuralObject.SetValidValue(value, "ImporteMonedas")
			Me.ReportPropertyChanged("ImporteMonedas")
		End Set
	End Property
	Private _ImporteMonedas As Double

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idRetiradaBilletes() As Nullable(Of Integer)
		Get
			Return Me._idRetiradaBilletes
		End Get
		Set
			Me.ReportPropertyChanging("idRetiradaBilletes")
			Me._idRetiradaBilletes = StructuralObject.SetValidValue(value, "idRetiradaBilletes")
			Me.ReportPropertyChanged("idRetiradaBilletes")
		End Set
	End Property
	Private _idRetiradaBilletes As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idRetiradaMonedas() As Nullable(Of Integer)
		Get
			Return Me._idRetiradaMonedas
		End Get
		Set
			Me.ReportPropertyChanging("idRetiradaMonedas")
			Me._idRetiradaMonedas = StructuralObject.SetValidValue(value, "idRetiradaMonedas")
			Me.ReportPropertyChanged("idRetiradaMonedas")
		End Set
	End Property
	Private _idRetiradaMonedas As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), _
	 DataMemberAttribute()> _
	Public Property Tipo() As Integer
		Get
			Return Me._Tipo
		End Get
		Set
			Me.ReportPropertyChanging("Tipo")
			Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
			Me.ReportPropertyChanged("Tipo")
		End Set
	End Property
	Private _Tipo As Integer

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property CodigoOperacion() As String
		Get
			Return Me._CodigoOperacion
		End Get
		Set
			Me.ReportPropertyChanging("CodigoOperacion")
			Me._CodigoOperacion = StructuralObject.SetValidValue(value, true, "CodigoOperacion")
			Me.ReportPropertyChanged("CodigoOperacion")
		End Set
	End Property
	Private _CodigoOperacion As String

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property idUsuarioSupervisor() As Nullable(Of Integer)
		Get
			Return Me._idUsuarioSupervisor
		End Get
		Set
			Me.ReportPropertyChanging("idUsuarioSupervisor")
			Me._idUsuarioSupervisor = StructuralObject.SetValidValue(value, "idUsuarioSupervisor")
			Me.ReportPropertyChanged("idUsuarioSupervisor")
		End Set
	End Property
	Private _idUsuarioSupervisor As Nullable(Of Integer)

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
	 DataMemberAttribute()> _
	Public Property FechaSupervision() As Nullable(Of Date)
		Get
			Return Me._FechaSupervision
		End Get
		Set
			Me.ReportPropertyChanging("FechaSupervision")
			Me._FechaSupervision = StructuralObject.SetValidValue(value, "FechaSupervision")
			Me.ReportPropertyChanged("FechaSupervision")
		End Set
	End Property
	Private _FechaSupervision As Nullable(Of Date)

	#End Region

	#Region "Propiedades de navegación"

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_conciliaciones", "conciliaciones")> _
	Public Property conciliaciones() As conciliaciones
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliaciones)("velsanorModel.FK_recaudaciones_conciliaciones", "conciliaciones").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliaciones)("velsanorModel.FK_recaudaciones_conciliaciones", "conciliaciones").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property conciliacionesReference() As EntityReference(Of conciliaciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliaciones)("velsanorModel.FK_recaudaciones_conciliaciones", "conciliaciones")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conciliaciones)("velsanorModel.FK_recaudaciones_conciliaciones", "conciliaciones", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_liquidador", "entidades")> _
	Public Property entidades() As entidades
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_liquidador", "entidades").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_liquidador", "entidades").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property entidadesReference() As EntityReference(Of entidades)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_liquidador", "entidades")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_liquidador", "entidades", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_Operador", "entidades")> _
	Public Property entidades1() As entidades
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_Operador", "entidades").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_Operador", "entidades").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property entidades1Reference() As EntityReference(Of entidades)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_Operador", "entidades")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("velsanorModel.FK_recaudaciones_Operador", "entidades", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_ficherosrecaudadoras", "ficherosrecaudadoras")> _
	Public Property ficherosrecaudadoras() As ficherosrecaudadoras
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_recaudaciones_ficherosrecaudadoras", "ficherosrecaudadoras").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_recaudaciones_ficherosrecaudadoras", "ficherosrecaudadoras").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property ficherosrecaudadorasReference() As EntityReference(Of ficherosrecaudadoras)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_recaudaciones_ficherosrecaudadoras", "ficherosrecaudadoras")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_recaudaciones_ficherosrecaudadoras", "ficherosrecaudadoras", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_incidenciaslecturasrecaudaciones_recaudaciones", "incidenciaslecturasrecaudaciones")> _
	Public Property incidenciaslecturasrecaudaciones() As EntityCollection(Of incidenciaslecturasrecaudaciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_incidenciaslecturasrecaudaciones_recaudaciones", "incidenciaslecturasrecaudaciones")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_incidenciaslecturasrecaudaciones_recaudaciones", "incidenciaslecturasrecaudaciones", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_recaudaciones_billetes", "recaudaciones1")> _
	Public Property recaudaciones1() As EntityCollection(Of recaudaciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_billetes", "recaudaciones1")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_billetes", "recaudaciones1", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_recaudaciones_billetes", "recaudaciones")> _
	Public Property recaudaciones2() As recaudaciones
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_billetes", "recaudaciones").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_billetes", "recaudaciones").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property recaudaciones2Reference() As EntityReference(Of recaudaciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_billetes", "recaudaciones")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_billetes", "recaudaciones", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_recaudaciones_monedas", "recaudaciones1")> _
	Public Property recaudaciones11() As EntityCollection(Of recaudaciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_monedas", "recaudaciones1")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_monedas", "recaudaciones1", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_recaudaciones_monedas", "recaudaciones")> _
	Public Property recaudaciones3() As recaudaciones
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_monedas", "recaudaciones").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_monedas", "recaudaciones").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property recaudaciones3Reference() As EntityReference(Of recaudaciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_monedas", "recaudaciones")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recaudaciones)("velsanorModel.FK_recaudaciones_recaudaciones_monedas", "recaudaciones", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_usuariocreador", "usuarios")> _
	Public Property usuarios() As usuarios
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariocreador", "usuarios").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariocreador", "usuarios").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property usuariosReference() As EntityReference(Of usuarios)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariocreador", "usuarios")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariocreador", "usuarios", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_usuariomodificador", "usuarios")> _
	Public Property usuarios1() As usuarios
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariomodificador", "usuarios").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariomodificador", "usuarios").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property usuarios1Reference() As EntityReference(Of usuarios)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariomodificador", "usuarios")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariomodificador", "usuarios", value)
			End If
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_usuariosupervisor", "usuarios")> _
	Public Property usuarios2() As usuarios
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariosupervisor", "usuarios").Value
		End Get
		Set
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariosupervisor", "usuarios").Value = value
		End Set
	End Property

	''' <summary>
	''' No hay documentación disponible.
	''' </summary>
	<BrowsableAttribute(false), DataMemberAttribute()> _
	Public Property usuarios2Reference() As EntityReference(Of usuarios)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariosupervisor", "usuarios")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_recaudaciones_usuariosupervisor", "usuarios", value)
			End If
		End Set
	End Property

	#End Region
	
	Public ReadOnly Property DescripcionEstado() As String
		Get
			Dim valor As Nullable(Of Integer) = Me.Estado
			If valor.HasValue Then
				If (Tipo = Estados.TipoRecaudacion.DEPOSITO) Then
					Return CType(valor.Value, Estados.EstadosRecaudacion).ToString.Replace("_", " ")
				Else
					Return CType(valor.Value, Estados.EstadosRetiradaEfectivo).ToString.Replace("_", " ")
				End If
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property DescripcionEstadoDeposito() As String
		Get
			Dim valor As Nullable(Of Integer) = Me.Estado
			If valor.HasValue Then
				Return CType(valor.Value, Estados.EstadosRecaudacion).ToString.Replace("_", " ")
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property DescripcionEstadoRetirada() As String
		Get
			Dim valor As Nullable(Of Integer) = Me.Estado
			If valor.HasValue Then
				Return CType(valor.Value, Estados.EstadosRetiradaEfectivo).ToString.Replace("_", " ")
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property DescripcionTipo() As String
		Get
			Dim valor As Nullable(Of Integer) = Tipo
			If valor.HasValue Then
				Return CType(valor.Value, Estados.TipoRecaudacion).ToString.Replace("_", " ")
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property DescripcionEstadoLectura() As String
		Get
			Dim valor As Nullable(Of Integer) = EstadoLectura
			If valor.HasValue Then
				Return CType(valor.Value, Estados.EstadosRecaudacion).ToString.Replace("_", " ")
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property DescripcionEstadoLecturaRetirada() As String
		Get
			Dim valor As Nullable(Of Integer) = EstadoLectura
			If valor.HasValue Then
				Return CType(valor.Value, Estados.EstadosRetiradaEfectivo).ToString.Replace("_", " ")
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property DescripcionFormaInsercion() As String
		Get
			Dim valor As Nullable(Of Integer) = FormaInsercion
			If valor.HasValue Then
				Return CType(valor.Value, Estados.FormaInsercionRecaudacion).ToString.Replace("_", " ")
			Else
				Return ""
			End If
		End Get
	End Property
	
	Public ReadOnly Property Pendiente() As Boolean
		Get
			Return Me.Estado > Estados.EstadosRecaudacion.DESCARTADO
		End Get
	End Property
	
	Public Function DatosRegistrosRecaudaciones() As RegistrosRecaudaciones
		Return New RegistrosRecaudaciones(Linea, Me.ficherosrecaudadoras.Fecha)
	End Function
	
	Public ReadOnly Property Suma() As Double
		Get
			Dim sumaBilletes As Double = Me.recaudaciones1.Sum(Function(x) x.ImporteBilletes)
			Dim sumaMonedas As Double = Me.recaudaciones11.Sum(Function(x) x.ImporteMonedas)
			Return sumaBilletes + sumaMonedas
		End Get
	End Property
	
	Public ReadOnly Property Diferencia() As Double
		Get
			Return Math.Round(Importe + Suma, 2, MidpointRounding.AwayFromZero)
		End Get
	End Property
	
End Class
#End Region
