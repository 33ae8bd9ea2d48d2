' Maps the velsanorModel entity grupobd: a group keyed by idGrupoBD with an optional description.
' It owns two related collections, conexionesbd and usuarios, each bound to its own association.
' Neither collection is cached in a field. Both come from the entity's RelationshipManager on
' every read, so adding to or removing from them records relationship changes rather than scalar
' edits. Scalar setters report changes to the tracker around SetValidValue.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="grupobd"), _
 DataContract(IsReference:=True)> _
Public Class grupobd
    Inherits EntityObject
#Region "Constructor"
	''' <summary>
	''' Create a new grupobd object.
	''' </summary>
	''' <param name="idGrupoBD">Initial value of the idGrupoBD property.</param>
	Public Shared Function Creategrupobd(ByVal idGrupoBD As Int32) As grupobd
		' Only the key is required. Descripcion starts as Nothing and both collections start
		' empty.
		Dim grupobd As New grupobd()
		grupobd.idGrupoBD = idGrupoBD
		Return grupobd
	End Function
#End Region
#Region "Primitive Properties"
	<EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property idGrupoBD As Int32
		Get
			Return _idGrupoBD
		End Get
		Set
            ' Assigning the key its present value skips the change reports. For example,
            ' Creategrupobd(0) leaves the default 0 untouched.
            If (_idGrupoBD <> value) Then
                ReportPropertyChanging("idGrupoBD")
                _idGrupoBD = StructuralObject.SetValidValue(value, "idGrupoBD")
                ReportPropertyChanged("idGrupoBD")
            End If
		End Set
	End Property
	Private _idGrupoBD As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Descripcion As String
		Get
			Return _Descripcion
		End Get
		Set
			' A nullable column (true), so Nothing is a valid description.
			ReportPropertyChanging("Descripcion")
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
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "conexionesbd_Conexionesbd_Grupobd", "conexionesbd")>  _
	Public Property conexionesbd() As EntityCollection(Of conexionesbd)
		Get
			' Adding an entity to this collection links it to the group through the association
			' conexionesbd_Conexionesbd_Grupobd. No property here is written.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conexionesbd)("velsanorModel.conexionesbd_Conexionesbd_Grupobd", "conexionesbd")
		End Get
		Set
            ' A Nothing value is ignored, so the collection cannot be cleared by assignment.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conexionesbd)("velsanorModel.conexionesbd_Conexionesbd_Grupobd", "conexionesbd", value)
            End If
        End Set
	End Property
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "usuarios_Usuarios_Grupobd", "usuarios")>  _
	Public Property usuarios() As EntityCollection(Of usuarios)
		Get
			' Uses a different association from conexionesbd. Swapping the two names would bind
			' the collection to the wrong relationship.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("velsanorModel.usuarios_Usuarios_Grupobd", "usuarios")
		End Get
		Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("velsanorModel.usuarios_Usuarios_Grupobd", "usuarios", value)
            End If
        End Set
	End Property
#End Region
End Class
