' Maps the velsanorModel entity type ficheros to an Entity Framework EntityObject. The entity is a
' stored binary file with an optional type id, name, creation date and description, keyed by
' idFichero. Each scalar setter runs its value through StructuralObject.SetValidValue between
' ReportPropertyChanging and ReportPropertyChanged, so an attached context's change tracker sees
' every edit. The plantillas collection is kept in no field. It is resolved through the entity's
' RelationshipManager on each access, so its contents live with the relationship state rather than
' in this object. Createficheros fills idFichero, the only non-nullable column.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

''' <summary>
''' Entity for the "ficheros" type of velsanorModel. IsReference:=True keeps object identity during
''' DataContract serialization, so the cycle between a file and its plantillas is written once
''' instead of recursing.
''' </summary>
<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="ficheros"), _
 DataContract(IsReference:=True)> _
Public Class ficheros
    Inherits EntityObject
#Region "Constructor"
	''' <summary>
	''' Create a new ficheros object.
	''' </summary>
	''' <param name="idFichero">Initial value of the idFichero property.</param>
	Public Shared Function Createficheros(ByVal idFichero As Int32) As ficheros
		Dim ficheros As New ficheros()
		' Createficheros(7) yields idFichero 7. Createficheros(0) leaves the key at its default 0,
		' because the setter's equality check skips the assignment and no change events fire.
		ficheros.idFichero = idFichero
		Return ficheros
	End Function
#End Region
#Region "Primitive Properties"
	<EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property idFichero As Int32
		Get
			Return _idFichero
		End Get
		Set
            ' Without this check, assigning the key its current value would still report a change
            ' on the key, which a tracked entity does not accept. With the check, that assignment
            ' does nothing.
            If (_idFichero <> value) Then
                ReportPropertyChanging("idFichero")
                _idFichero = StructuralObject.SetValidValue(value, "idFichero")
                ReportPropertyChanged("idFichero")
            End If
		End Set
	End Property
	Private _idFichero As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property Fichero As Byte()
		Get
			Return StructuralObject.GetValidValue(_Fichero)
		End Get
		Set
			' Non-key setters have no equality check, so assigning an unchanged value still raises
			' both change notifications.
			ReportPropertyChanging("Fichero")
			' The true argument marks the column nullable, so Nothing is stored as is and means
			' the file has no content.
			_Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
			ReportPropertyChanged("Fichero")
		End Set
	End Property
	Private _Fichero As Byte()
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property idTipo As Nullable(Of Int32)
		Get
			Return _idTipo
		End Get
		Set
			ReportPropertyChanging("idTipo")
			' idTipo is a plain nullable integer. No navigation property in this class exposes the
			' row it may refer to.
			_idTipo = StructuralObject.SetValidValue(value, "idTipo")
			ReportPropertyChanged("idTipo")
		End Set
	End Property
	Private _idTipo As Nullable(Of Int32)
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property NombreFichero As String
		Get
			Return _NombreFichero
		End Get
		Set
			ReportPropertyChanging("NombreFichero")
			_NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
			ReportPropertyChanged("NombreFichero")
		End Set
	End Property
	Private _NombreFichero As String
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property FechaCreacion As Nullable(Of Date)
		Get
			Return _FechaCreacion
		End Get
		Set
			ReportPropertyChanging("FechaCreacion")
			_FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
			ReportPropertyChanged("FechaCreacion")
		End Set
	End Property
	Private _FechaCreacion As Nullable(Of Date)
	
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
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_plantillas_ficheros", "plantillas")>  _
	Public Property plantillas() As EntityCollection(Of plantillas)
		Get
			' The association name must match velsanorModel exactly; a mismatch fails only at run
			' time.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("velsanorModel.FK_plantillas_ficheros", "plantillas")
		End Get
		Set
            ' Assigning Nothing is ignored, which leaves the existing relationship collection in
            ' place rather than clearing it.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("velsanorModel.FK_plantillas_ficheros", "plantillas", value)
            End If
        End Set
	End Property
#End Region
End Class
