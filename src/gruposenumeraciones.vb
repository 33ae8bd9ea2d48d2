' Maps the velsanorModel entity gruposenumeraciones: a named group with an optional description
' and a hidden flag, keyed by idGrupoEnumeracion. It holds a collection of enumeraciones resolved
' through the RelationshipManager. Grupo and Oculto are non-nullable, so the factory takes them
' together with the key. Every scalar write is reported to the change tracker before and after
' SetValidValue stores it.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="gruposenumeraciones"), _
 DataContract(IsReference:=True)> _
Public Class gruposenumeraciones
    Inherits EntityObject
#Region "Constructor"
	''' <summary>
	''' Create a new gruposenumeraciones object.
	''' </summary>
	''' <param name="idGrupoEnumeracion">Initial value of the idGrupoEnumeracion property.</param>
	''' <param name="grupo">Initial value of the Grupo property.</param>
	''' <param name="oculto">Initial value of the Oculto property.</param>
	Public Shared Function Creategruposenumeraciones(ByVal idGrupoEnumeracion As Int32, ByVal grupo As String, ByVal oculto As Boolean) As gruposenumeraciones
		' Creategruposenumeraciones(1, Nothing, False) throws at the Grupo assignment, because
		' that setter passes false to SetValidValue. Nothing after that point runs.
		Dim gruposenumeraciones As New gruposenumeraciones()
		gruposenumeraciones.idGrupoEnumeracion = idGrupoEnumeracion
		gruposenumeraciones.Grupo = grupo
		gruposenumeraciones.Oculto = oculto
		Return gruposenumeraciones
	End Function
#End Region
#Region "Primitive Properties"
	<EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property idGrupoEnumeracion As Int32
		Get
			Return _idGrupoEnumeracion
		End Get
		Set
            ' The equality check means an unchanged key produces no change notifications.
            If (_idGrupoEnumeracion <> value) Then
                ReportPropertyChanging("idGrupoEnumeracion")
                _idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
                ReportPropertyChanged("idGrupoEnumeracion")
            End If
		End Set
	End Property
	Private _idGrupoEnumeracion As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property Grupo As String
		Get
			Return _Grupo
		End Get
		Set
			ReportPropertyChanging("Grupo")
			' Grupo is required, so Nothing is rejected. An empty string is still accepted.
			_Grupo = StructuralObject.SetValidValue(value, false, "Grupo")
			ReportPropertyChanged("Grupo")
		End Set
	End Property
	Private _Grupo As String
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Descripcion As String
		Get
			Return _Descripcion
		End Get
		Set
			ReportPropertyChanging("Descripcion")
			' Descripcion is optional (true), unlike Grupo.
			_Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
			ReportPropertyChanged("Descripcion")
		End Set
	End Property
	Private _Descripcion As String
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property Oculto As Boolean
		Get
			Return _Oculto
		End Get
		Set
			ReportPropertyChanging("Oculto")
			' Oculto is a non-nullable Boolean and defaults to False when the factory is not used.
			_Oculto = StructuralObject.SetValidValue(value, "Oculto")
			ReportPropertyChanged("Oculto")
		End Set
	End Property
	Private _Oculto As Boolean
#End Region
#Region "Navigation Properties"
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "enumeraciones_enumeraciones_gruposenumeraciones", "enumeraciones")>  _
	Public Property enumeraciones() As EntityCollection(Of enumeraciones)
		Get
			' Each read asks the RelationshipManager for the enumeraciones collection of this
			' group rather than using a stored field.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of enumeraciones)("velsanorModel.enumeraciones_enumeraciones_gruposenumeraciones", "enumeraciones")
		End Get
		Set
            ' Nothing leaves the current collection as is.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of enumeraciones)("velsanorModel.enumeraciones_enumeraciones_gruposenumeraciones", "enumeraciones", value)
            End If
        End Set
	End Property
#End Region
End Class
