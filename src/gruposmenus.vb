' Maps the velsanorModel entity gruposmenus: a menu group keyed by idGruposMenus with an optional
' description. It connects to two collections, gruposusuarios and menus, each through its own
' association and each resolved from the RelationshipManager on access. Only the key is required,
' so the factory takes just that. Scalar edits go through SetValidValue and are reported to the
' tracker on both sides of the write.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="gruposmenus"), _
 DataContract(IsReference:=True)> _
Public Class gruposmenus
    Inherits EntityObject
#Region "Constructor"
	''' <summary>
	''' Create a new gruposmenus object.
	''' </summary>
	''' <param name="idGruposMenus">Initial value of the idGruposMenus property.</param>
	Public Shared Function Creategruposmenus(ByVal idGruposMenus As Int32) As gruposmenus
		' Description and both collections are left at their defaults: Nothing and empty.
		Dim gruposmenus As New gruposmenus()
		gruposmenus.idGruposMenus = idGruposMenus
		Return gruposmenus
	End Function
#End Region
#Region "Primitive Properties"
	<EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property idGruposMenus As Int32
		Get
			Return _idGruposMenus
		End Get
		Set
            ' Assigning the current key value does nothing, so no change is reported against the
            ' key.
            If (_idGruposMenus <> value) Then
                ReportPropertyChanging("idGruposMenus")
                _idGruposMenus = StructuralObject.SetValidValue(value, "idGruposMenus")
                ReportPropertyChanged("idGruposMenus")
            End If
		End Set
	End Property
	Private _idGruposMenus As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Descripcion As String
		Get
			Return _Descripcion
		End Get
		Set
			ReportPropertyChanging("Descripcion")
			' true marks the column nullable, so Nothing is accepted.
			_Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
			ReportPropertyChanged("Descripcion")
		End Set
	End Property
	Private _Descripcion As String
#End Region
#Region "Navigation Properties"
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposusuarios")>  _
	Public Property gruposusuarios() As EntityCollection(Of gruposusuarios)
		Get
			' The association names must match velsanorModel exactly; a mismatch fails only at run
			' time.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gruposusuarios)("velsanorModel.gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposusuarios")
		End Get
		Set
            If (Not value Is Nothing) Then
                ' Ignored when value is Nothing, so assignment can only swap in a collection,
                ' never remove one.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gruposusuarios)("velsanorModel.gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposusuarios", value)
            End If
        End Set
	End Property
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "menus_Menus_GruposMenus", "menus")>  _
	Public Property menus() As EntityCollection(Of menus)
		Get
			' Reads the menus linked by menus_Menus_GruposMenus. Adding or removing items changes
			' relationships, not columns of this entity.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of menus)("velsanorModel.menus_Menus_GruposMenus", "menus")
		End Get
		Set
            ' The same Nothing guard as for gruposusuarios applies.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of menus)("velsanorModel.menus_Menus_GruposMenus", "menus", value)
            End If
        End Set
	End Property
#End Region
End Class
