' Maps the velsanorModel entity ficherosrecaudadoras: a stored file with its name, contents and
' SHA1 string, plus a file date, a read date, an optional processing date, an error flag, a
' version string and a machine id, keyed by idFichero. Unlike the other entities here, almost
' every column is non-nullable, so the factory takes them all as parameters. The entity is linked
' to one maquinasrecaudadoras through a reference and to many correos,
' incidenciaslecturasrecaudaciones and recaudaciones through collections. All of these are
' resolved through the RelationshipManager on each access. Scalar setters report each change to
' the tracker around the SetValidValue call.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization

<Serializable(), _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="ficherosrecaudadoras"), _
 DataContract(IsReference:=True)> _
Public Class ficherosrecaudadoras
    Inherits EntityObject
#Region "Constructor"
	''' <summary>
	''' Create a new ficherosrecaudadoras object.
	''' </summary>
	''' <param name="idFichero">Initial value of the idFichero property.</param>
	''' <param name="fecha">Initial value of the Fecha property.</param>
	''' <param name="fichero">Initial value of the Fichero property.</param>
	''' <param name="nombreFichero">Initial value of the NombreFichero property.</param>
	''' <param name="contieneErrores">Initial value of the ContieneErrores property.</param>
	''' <param name="fechaLectura">Initial value of the FechaLectura property.</param>
	''' <param name="version">Initial value of the Version property.</param>
	''' <param name="idMaquina">Initial value of the idMaquina property.</param>
	''' <param name="sHA1">Initial value of the SHA1 property.</param>
	Public Shared Function Createficherosrecaudadoras(ByVal idFichero As Int32, ByVal fecha As Date, ByVal fichero As Byte(), ByVal nombreFichero As String, ByVal contieneErrores As Boolean, ByVal fechaLectura As Date, ByVal version As String, ByVal idMaquina As Int32, ByVal sHA1 As String) As ficherosrecaudadoras
		' The factory assigns each non-nullable property through its setter. Because the Fichero,
		' NombreFichero, Version and SHA1 setters pass false to SetValidValue, a Nothing argument
		' for any of them throws before the object is returned. FechaProcesado is not a parameter
		' and stays Nothing.
		Dim ficherosrecaudadoras As New ficherosrecaudadoras()
		' Passing 0 as idFichero leaves the key at its default without any change event, because
		' the setter skips equal values.
		ficherosrecaudadoras.idFichero = idFichero
		ficherosrecaudadoras.Fecha = fecha
		ficherosrecaudadoras.Fichero = fichero
		ficherosrecaudadoras.NombreFichero = nombreFichero
		ficherosrecaudadoras.ContieneErrores = contieneErrores
		ficherosrecaudadoras.FechaLectura = fechaLectura
		ficherosrecaudadoras.Version = version
		ficherosrecaudadoras.idMaquina = idMaquina
		ficherosrecaudadoras.SHA1 = sHA1
		Return ficherosrecaudadoras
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
            ' The guard keeps a same-value assignment from reporting a key change on a tracked
            ' entity.
            If (_idFichero <> value) Then
                ReportPropertyChanging("idFichero")
                _idFichero = StructuralObject.SetValidValue(value, "idFichero")
                ReportPropertyChanged("idFichero")
            End If
		End Set
	End Property
	Private _idFichero As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property Fecha As Date
		Get
			' Fecha is a non-nullable Date. An instance built without the factory holds
			' Date.MinValue until the property is set.
			Return _Fecha
		End Get
		Set
			ReportPropertyChanging("Fecha")
			_Fecha = StructuralObject.SetValidValue(value, "Fecha")
			ReportPropertyChanged("Fecha")
		End Set
	End Property
	Private _Fecha As Date
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property Fichero As Byte()
		Get
			Return StructuralObject.GetValidValue(_Fichero)
		End Get
		Set
			ReportPropertyChanging("Fichero")
			' With false, SetValidValue rejects Nothing. The file contents are mandatory, unlike
			' Fichero in the ficheros entity.
			_Fichero = StructuralObject.SetValidValue(value, false, "Fichero")
			ReportPropertyChanged("Fichero")
		End Set
	End Property
	Private _Fichero As Byte()
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property NombreFichero As String
		Get
			Return _NombreFichero
		End Get
		Set
			ReportPropertyChanging("NombreFichero")
			_NombreFichero = StructuralObject.SetValidValue(value, false, "NombreFichero")
			ReportPropertyChanged("NombreFichero")
		End Set
	End Property
	Private _NombreFichero As String
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property ContieneErrores As Boolean
		Get
			' ContieneErrores defaults to False for instances not built through the factory.
			Return _ContieneErrores
		End Get
		Set
			ReportPropertyChanging("ContieneErrores")
			_ContieneErrores = StructuralObject.SetValidValue(value, "ContieneErrores")
			ReportPropertyChanged("ContieneErrores")
		End Set
	End Property
	Private _ContieneErrores As Boolean
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), _
	DataMemberAttribute()> _
	Public Property FechaProcesado As Nullable(Of Date)
		Get
			' FechaProcesado is the one optional date. Nothing means it has not been set.
			Return _FechaProcesado
		End Get
		Set
			ReportPropertyChanging("FechaProcesado")
			_FechaProcesado = StructuralObject.SetValidValue(value, "FechaProcesado")
			ReportPropertyChanged("FechaProcesado")
		End Set
	End Property
	Private _FechaProcesado As Nullable(Of Date)
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property FechaLectura As Date
		Get
			' FechaLectura is required separately from Fecha. The factory makes callers supply
			' both.
			Return _FechaLectura
		End Get
		Set
			ReportPropertyChanging("FechaLectura")
			_FechaLectura = StructuralObject.SetValidValue(value, "FechaLectura")
			ReportPropertyChanged("FechaLectura")
		End Set
	End Property
	Private _FechaLectura As Date
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property Version As String
		Get
			Return _Version
		End Get
		Set
			ReportPropertyChanging("Version")
			' Version is a required string. An empty string passes SetValidValue, but Nothing does
			' not.
			_Version = StructuralObject.SetValidValue(value, false, "Version")
			ReportPropertyChanged("Version")
		End Set
	End Property
	Private _Version As String
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property idMaquina As Int32
		Get
			Return _idMaquina
		End Get
		Set
			' idMaquina is a plain required integer. Nothing here syncs it with the
			' maquinasrecaudadoras navigation property, so the two can disagree until the context
			' reconciles them.
			ReportPropertyChanging("idMaquina")
			_idMaquina = StructuralObject.SetValidValue(value, "idMaquina")
			ReportPropertyChanged("idMaquina")
		End Set
	End Property
	Private _idMaquina As Int32
	
	<EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), _
	DataMemberAttribute()> _
	Public Property SHA1 As String
		Get
			Return _SHA1
		End Get
		Set
			ReportPropertyChanging("SHA1")
			' SHA1 is stored as given. Nothing in this class derives it from Fichero, so replacing
			' Fichero leaves SHA1 unchanged unless the caller updates it too.
			_SHA1 = StructuralObject.SetValidValue(value, false, "SHA1")
			ReportPropertyChanged("SHA1")
		End Set
	End Property
	Private _SHA1 As String
#End Region
#Region "Navigation Properties"
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "correos_correos_ficheros", "correos")>  _
	Public Property correos() As EntityCollection(Of correos)
		Get
			' The association name correos_correos_ficheros follows a different naming pattern
			' from the FK_ associations below, so copy it exactly when editing.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("velsanorModel.correos_correos_ficheros", "correos")
		End Get
		Set
            ' Assigning Nothing is ignored, and the current collection stays in place.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("velsanorModel.correos_correos_ficheros", "correos", value)
            End If
        End Set
	End Property
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_ficherosrecaudadoras_maquinasrecaudadoras", "maquinasrecaudadoras")>  _
	Public Property maquinasrecaudadoras() As maquinasrecaudadoras
		Get
			' Returns Nothing when no machine is related or the reference is not loaded.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of maquinasrecaudadoras)("velsanorModel.FK_ficherosrecaudadoras_maquinasrecaudadoras", "maquinasrecaudadoras").Value
		End Get
		Set
            ' Assigning Nothing through Value removes the link to the machine.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of maquinasrecaudadoras)("velsanorModel.FK_ficherosrecaudadoras_maquinasrecaudadoras", "maquinasrecaudadoras").Value = value
        End Set
	End Property
	''' <summary>
	''' Hidden from property grids by Browsable(False), but still serialized by DataContract.
	''' </summary>
	<BrowsableAttribute(False),  _
	DataMemberAttribute()>  _
	Public Property maquinasrecaudadorasReference() As EntityReference(Of maquinasrecaudadoras)
		Get
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of maquinasrecaudadoras)("velsanorModel.FK_ficherosrecaudadoras_maquinasrecaudadoras", "maquinasrecaudadoras")
		End Get
		Set
            ' Nothing is ignored here, unlike in the maquinasrecaudadoras setter, so this setter
            ' cannot clear the link.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of maquinasrecaudadoras)("velsanorModel.FK_ficherosrecaudadoras_maquinasrecaudadoras", "maquinasrecaudadoras", value)
            End If
        End Set
	End Property
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "incidenciaslecturasrecaudaciones")>  _
	Public Property incidenciaslecturasrecaudaciones() As EntityCollection(Of incidenciaslecturasrecaudaciones)
		Get
			' The association name must match velsanorModel exactly; a mismatch fails only at run
			' time.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "incidenciaslecturasrecaudaciones")
		End Get
		Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "incidenciaslecturasrecaudaciones", value)
            End If
        End Set
	End Property
	<XmlIgnoreAttribute(),  _
	SoapIgnoreAttribute(),  _
	DataMemberAttribute(),  _
	EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_recaudaciones_ficherosrecaudadoras", "recaudaciones")>  _
	Public Property recaudaciones() As EntityCollection(Of recaudaciones)
		Get
			' Related recaudaciones are read from the RelationshipManager on each access instead
			' of being cached in a field.
			Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_ficherosrecaudadoras", "recaudaciones")
		End Get
		Set
            If (Not value Is Nothing) Then
                ' A Nothing value leaves the collection untouched.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_ficherosrecaudadoras", "recaudaciones", value)
            End If
        End Set
	End Property
#End Region
End Class
