' Maps the velsanorModel entity ficherosconfiguracion: a binary configuration blob with a code and
' description, keyed by idFicheroConfiguracion and optionally tied to a user. Scalar edits pass
' through StructuralObject.SetValidValue and are reported to the change tracker before and after
' the field is written. The user link appears twice. usuarios returns or sets the Value of the
' EntityReference for FK_ficherosconfiguracion_usuarios, and usuariosReference returns that same
' reference so callers can inspect or load it. Both getters ask the RelationshipManager each time
' and keep no field of their own.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="ficherosconfiguracion"), _
 DataContract(IsReference:=True)> _
Public Class ficherosconfiguracion
    Inherits EntityObject
#Region "Constructor"
	''' <summary>
	''' Create a new ficherosconfiguracion object.
	''' </summary>
	''' <param name="idFicheroConfiguracion">Initial value of the idFicheroConfiguracion property.</param>
	Public Shared Function Createficherosconfiguracion(ByVal idFicheroConfiguracion As Int32) As ficherosconfiguracion
		Dim ficherosconfiguracion As New ficherosconfiguracion()
		' Only the key is required. Every other column is nullable and starts as Nothing.
		ficherosconfiguracion.idFicheroConfiguracion = idFicheroConfiguracion
		Return ficherosconfiguracion
	End Function
#End Region
#Region "Primitive Properties"
	<EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property idFicheroConfiguracion As Int32
		Get
			Return _idFicheroConfiguracion
		End Get
		Set
            ' Assigning the current key value is a no-op, so no change is reported against the key
            ' of a tracked entity.
            If (_idFicheroConfiguracion <> value) Then
                ReportPropertyChanging("idFicheroConfiguracion")
                _idFicheroConfiguracion = StructuralObject.SetValidValue(value, "idFicheroConfiguracion")
                ReportPropertyChanged("idFicheroConfiguracion")
            End If
		End Set
	End Property
	Private _idFicheroConfiguracion As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property idUsuario As Nullable(Of Int32)
		Get
			Return _idUsuario
		End Get
		Set
			ReportPropertyChanging("idUsuario")
			' idUsuario is stored independently of the usuarios navigation property. Nothing in
			' this class keeps the two in step.
			_idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
			ReportPropertyChanged("idUsuario")
		End Set
	End Property
	Private _idUsuario As Nullable(Of Int32)
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Codigo As String
		Get
			Return _Codigo
		End Get
		Set
			ReportPropertyChanging("Codigo")
			_Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
			ReportPropertyChanged("Codigo")
		End Set
	End Property
	Private _Codigo As String
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Configuracion As Byte()
		Get
			Return StructuralObject.GetValidValue(_Configuracion)
		End Get
		Set
			ReportPropertyChanging("Configuracion")
			' Configuracion is nullable here (true), so Nothing is accepted and stored.
			_Configuracion = StructuralObject.SetValidValue(value, true, "Configuracion")
			ReportPropertyChanged("Configuracion")
		End Set
	End Property
	Private _Configuracion As Byte()
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Descripcion As String
		Get
			Return _Descripcion
		End Get
		Set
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
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_ficherosconfiguracion_usuarios", "usuarios")>  _
	Public Property usuarios() As usuarios
		Get
			' Returns Nothing when no user is related or the reference has not been loaded.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_ficherosconfiguracion_usuarios", "usuarios").Value
		End Get
		Set
            ' Assigning Nothing here clears the relationship through EntityReference.Value. The
            ' usuariosReference setter treats Nothing differently and ignores it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_ficherosconfiguracion_usuarios", "usuarios").Value = value
        End Set
	End Property
	''' <summary>
	''' Browsable(False) hides the reference from design-time property grids. DataMember still
	''' includes it in DataContract serialization along with the entity.
	''' </summary>
	<BrowsableAttribute(False),  _
	DataMemberAttribute()>  _
	Public Property usuariosReference() As EntityReference(Of usuarios)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_ficherosconfiguracion_usuarios", "usuarios")
		End Get
		Set
            ' A Nothing reference is ignored, so this setter can only replace the reference
            ' object, never remove it.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_ficherosconfiguracion_usuarios", "usuarios", value)
            End If
        End Set
	End Property
#End Region
End Class
