' Hand-written Entity Framework EntityObject classes for four model entities, each read through
' its own view. Each class keeps private backing fields, a shared Create factory that sets only
' the entity key, and properties whose setters wrap StructuralObject.SetValidValue between
' ReportPropertyChanging and ReportPropertyChanged, so the object context's change tracking sees
' every assignment. Key setters compare before reporting, while the other setters report on every
' assignment, even of an equal value. The EdmEntityType, EdmScalarProperty and DataMember
' attributes tie each class and property to the conceptual model and to data-contract
' serialization.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
''' <summary>
''' Hand-mapped entity for a database view. The EdmEntityType namespace and name, and every property
''' name, must match the entity in the velsanorModel conceptual model, or Entity Framework cannot
''' materialize rows into it. IsReference must stay True to match the EntityObject base data
''' contract.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="velsanorModel", Name:="v_ventassindeposito")>
<DataContract(IsReference:=True)>
Public Class v_ventassindeposito
	Inherits EntityObject

	''' <summary>
	''' Backing fields, whose nullable types line up with IsNullable:=True on the matching property.
	''' RN is a plain Long because it is the non-nullable key.
	''' </summary>
	Private _RN As Long
	Private _FechaContable As Nullable(Of DateTime)
	Private _NConductor As Nullable(Of Integer)
	Private _Nombre As String
	Private _NumeroPersonaLeido As String
	Private _TotalVENTAS As Nullable(Of Double)
	Private _Importe As Nullable(Of Double)
	Private _FechaLecturaContadora As Nullable(Of DateTime)
	Private _Maquina As String
	Private _FhRangoINI As Nullable(Of DateTime)
	Private _FhRangoFIN As Nullable(Of DateTime)

	''' <summary>
	''' Builds a detached instance with only the key set; every other property stays Nothing until
	''' it is assigned or materialized.
	''' </summary>
	Public Shared Function Createv_ventassindeposito(rN As Long) As v_ventassindeposito
		Dim e As New v_ventassindeposito()
		e.RN = rN
		Return e
	End Function

	''' <summary>
	''' RN is the entity key, so EntityKeyProperty and IsNullable:=False must stay in step with the
	''' key declared for this entity in the model.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
	<DataMember()>
	Public Property RN As Long
		Get
			Return _RN
		End Get
		Set(value As Long)
			' Reporting a change to a key member of a tracked entity makes Entity Framework throw,
			' so the setter reports only when the value actually differs, and reassigning the
			' current RN does nothing.
			If Not (_RN = value) Then
				' Changing is reported before the field is written and Changed after it, the order
				' EntityObject needs so the tracker can record the original value.
				ReportPropertyChanging("RN")
				' For a non-nullable value type SetValidValue just passes the value through.
				_RN = StructuralObject.SetValidValue(value, "RN")
				ReportPropertyChanged("RN")
			End If
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FechaContable As Nullable(Of DateTime)
		Get
			Return _FechaContable
		End Get
		Set(value As Nullable(Of DateTime))
			' There is no equality check here, so assigning the same date still raises both
			' notifications, which can mark the property modified on a tracked entity.
			ReportPropertyChanging("FechaContable")
			_FechaContable = StructuralObject.SetValidValue(value, "FechaContable")
			ReportPropertyChanged("FechaContable")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property NConductor As Nullable(Of Integer)
		Get
			Return _NConductor
		End Get
		Set(value As Nullable(Of Integer))
			' Nullable Integer, so a NULL column maps to Nothing rather than 0.
			ReportPropertyChanging("NConductor")
			_NConductor = StructuralObject.SetValidValue(value, "NConductor")
			ReportPropertyChanged("NConductor")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Nombre As String
		Get
			Return _Nombre
		End Get
		Set(value As String)
			ReportPropertyChanging("Nombre")
			' The True argument is isNullable, which lets Nothing through; passing False would
			' make SetValidValue throw a ConstraintException on Nothing.
			_Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
			ReportPropertyChanged("Nombre")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property NumeroPersonaLeido As String
		Get
			Return _NumeroPersonaLeido
		End Get
		Set(value As String)
			ReportPropertyChanging("NumeroPersonaLeido")
			_NumeroPersonaLeido = StructuralObject.SetValidValue(value, True, "NumeroPersonaLeido")
			ReportPropertyChanged("NumeroPersonaLeido")
		End Set
	End Property

	''' <summary>
	''' TotalVENTAS and Importe are Double, so their values carry binary floating-point rounding;
	''' for example, 0.1 is not stored exactly.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property TotalVENTAS As Nullable(Of Double)
		Get
			Return _TotalVENTAS
		End Get
		Set(value As Nullable(Of Double))
			ReportPropertyChanging("TotalVENTAS")
			_TotalVENTAS = StructuralObject.SetValidValue(value, "TotalVENTAS")
			ReportPropertyChanged("TotalVENTAS")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Importe As Nullable(Of Double)
		Get
			Return _Importe
		End Get
		Set(value As Nullable(Of Double))
			ReportPropertyChanging("Importe")
			' Importe is a nullable amount kept apart from TotalVENTAS, and Nothing means the
			' column was NULL, not zero.
			_Importe = StructuralObject.SetValidValue(value, "Importe")
			ReportPropertyChanged("Importe")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FechaLecturaContadora As Nullable(Of DateTime)
		Get
			Return _FechaLecturaContadora
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaLecturaContadora")
			' FechaContable and FechaLecturaContadora are tracked independently, and each
			' assignment raises its own pair of notifications.
			_FechaLecturaContadora = StructuralObject.SetValidValue(value, "FechaLecturaContadora")
			ReportPropertyChanged("FechaLecturaContadora")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Maquina As String
		Get
			Return _Maquina
		End Get
		Set(value As String)
			ReportPropertyChanging("Maquina")
			_Maquina = StructuralObject.SetValidValue(value, True, "Maquina")
			ReportPropertyChanged("Maquina")
		End Set
	End Property

	' Campos que no están en bdVelsaNor, pero sí en bdRecaudación
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FhRangoINI As Nullable(Of DateTime)
		Get
			Return _FhRangoINI
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FhRangoINI")
			_FhRangoINI = StructuralObject.SetValidValue(value, "FhRangoINI")
			ReportPropertyChanged("FhRangoINI")
		End Set
	End Property

	''' <summary>
	''' FhRangoFIN is nullable here, unlike in VSTRetiradasMaquinasRANGO, where it is the key.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FhRangoFIN As Nullable(Of DateTime)
		Get
			Return _FhRangoFIN
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FhRangoFIN")
			_FhRangoFIN = StructuralObject.SetValidValue(value, "FhRangoFIN")
			ReportPropertyChanged("FhRangoFIN")
		End Set
	End Property
End Class

''' <summary>
''' Follows the same mapping rules as v_ventassindeposito, so the EdmEntityType name and every
''' property name must match the model entity v_depincretmat. It has the same nine columns up to
''' Maquina but exposes no range dates.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="velsanorModel", Name:="v_depincretmat")>
<DataContract(IsReference:=True)>
Public Class v_depincretmat
	Inherits EntityObject

	Private _RN As Long
	Private _FechaContable As Nullable(Of DateTime)
	Private _NConductor As Nullable(Of Integer)
	Private _Nombre As String
	Private _NumeroPersonaLeido As String
	Private _TotalVENTAS As Nullable(Of Double)
	Private _Importe As Nullable(Of Double)
	Private _FechaLecturaContadora As Nullable(Of DateTime)
	Private _Maquina As String

	''' <summary>
	''' Sets only RN, and because _RN starts at 0, passing 0 hits the equality guard and raises no
	''' notifications.
	''' </summary>
	Public Shared Function Createv_depincretmat(rN As Long) As v_depincretmat
		Dim e As New v_depincretmat()
		e.RN = rN
		Return e
	End Function

	<EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
	<DataMember()>
	Public Property RN As Long
		Get
			Return _RN
		End Get
		Set(value As Long)
			' A key change must not be reported for a tracked entity, so equal values are ignored
			' before any notification.
			If Not (_RN = value) Then
				ReportPropertyChanging("RN")
				_RN = StructuralObject.SetValidValue(value, "RN")
				ReportPropertyChanged("RN")
			End If
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FechaContable As Nullable(Of DateTime)
		Get
			Return _FechaContable
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaContable")
			_FechaContable = StructuralObject.SetValidValue(value, "FechaContable")
			ReportPropertyChanged("FechaContable")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property NConductor As Nullable(Of Integer)
		Get
			Return _NConductor
		End Get
		Set(value As Nullable(Of Integer))
			ReportPropertyChanging("NConductor")
			_NConductor = StructuralObject.SetValidValue(value, "NConductor")
			ReportPropertyChanged("NConductor")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Nombre As String
		Get
			Return _Nombre
		End Get
		Set(value As String)
			' Strings go through the isNullable overload with True, matching IsNullable:=True on
			' the attribute.
			ReportPropertyChanging("Nombre")
			_Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
			ReportPropertyChanged("Nombre")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property NumeroPersonaLeido As String
		Get
			Return _NumeroPersonaLeido
		End Get
		Set(value As String)
			ReportPropertyChanging("NumeroPersonaLeido")
			_NumeroPersonaLeido = StructuralObject.SetValidValue(value, True, "NumeroPersonaLeido")
			ReportPropertyChanged("NumeroPersonaLeido")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property TotalVENTAS As Nullable(Of Double)
		Get
			Return _TotalVENTAS
		End Get
		Set(value As Nullable(Of Double))
			ReportPropertyChanging("TotalVENTAS")
			_TotalVENTAS = StructuralObject.SetValidValue(value, "TotalVENTAS")
			ReportPropertyChanged("TotalVENTAS")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Importe As Nullable(Of Double)
		Get
			Return _Importe
		End Get
		Set(value As Nullable(Of Double))
			ReportPropertyChanging("Importe")
			_Importe = StructuralObject.SetValidValue(value, "Importe")
			ReportPropertyChanged("Importe")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FechaLecturaContadora As Nullable(Of DateTime)
		Get
			Return _FechaLecturaContadora
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaLecturaContadora")
			_FechaLecturaContadora = StructuralObject.SetValidValue(value, "FechaLecturaContadora")
			ReportPropertyChanged("FechaLecturaContadora")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Maquina As String
		Get
			Return _Maquina
		End Get
		Set(value As String)
			ReportPropertyChanging("Maquina")
			_Maquina = StructuralObject.SetValidValue(value, True, "Maquina")
			ReportPropertyChanged("Maquina")
		End Set
	End Property
End Class

''' <summary>
''' Has the same eleven properties and mapping rules as v_ventassindeposito, bound to the model
''' entity v_depposretmaq, with RN again the only key.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="velsanorModel", Name:="v_depposretmaq")>
<DataContract(IsReference:=True)>
Public Class v_depposretmaq
	Inherits EntityObject

	Private _RN As Long
	Private _FechaContable As Nullable(Of DateTime)
	Private _NConductor As Nullable(Of Integer)
	Private _Nombre As String
	Private _NumeroPersonaLeido As String
	Private _TotalVENTAS As Nullable(Of Double)
	Private _Importe As Nullable(Of Double)
	Private _FechaLecturaContadora As Nullable(Of DateTime)
	Private _Maquina As String
	Private _FhRangoINI As Nullable(Of DateTime)
	Private _FhRangoFIN As Nullable(Of DateTime)

	''' <summary>
	''' Returns a new instance with RN set; the factory attaches it to no context.
	''' </summary>
	Public Shared Function Createv_depposretmaq(rN As Long) As v_depposretmaq
		Dim e As New v_depposretmaq()
		e.RN = rN
		Return e
	End Function

	<EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
	<DataMember()>
	Public Property RN As Long
		Get
			Return _RN
		End Get
		Set(value As Long)
			If Not (_RN = value) Then
				ReportPropertyChanging("RN")
				_RN = StructuralObject.SetValidValue(value, "RN")
				ReportPropertyChanged("RN")
			End If
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FechaContable As Nullable(Of DateTime)
		Get
			Return _FechaContable
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaContable")
			_FechaContable = StructuralObject.SetValidValue(value, "FechaContable")
			ReportPropertyChanged("FechaContable")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property NConductor As Nullable(Of Integer)
		Get
			Return _NConductor
		End Get
		Set(value As Nullable(Of Integer))
			ReportPropertyChanging("NConductor")
			_NConductor = StructuralObject.SetValidValue(value, "NConductor")
			ReportPropertyChanged("NConductor")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Nombre As String
		Get
			Return _Nombre
		End Get
		Set(value As String)
			ReportPropertyChanging("Nombre")
			_Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
			ReportPropertyChanged("Nombre")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property NumeroPersonaLeido As String
		Get
			Return _NumeroPersonaLeido
		End Get
		Set(value As String)
			ReportPropertyChanging("NumeroPersonaLeido")
			_NumeroPersonaLeido = StructuralObject.SetValidValue(value, True, "NumeroPersonaLeido")
			ReportPropertyChanged("NumeroPersonaLeido")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property TotalVENTAS As Nullable(Of Double)
		Get
			Return _TotalVENTAS
		End Get
		Set(value As Nullable(Of Double))
			ReportPropertyChanging("TotalVENTAS")
			_TotalVENTAS = StructuralObject.SetValidValue(value, "TotalVENTAS")
			ReportPropertyChanged("TotalVENTAS")
		End Set
	End Property

	''' <summary>
	''' Nothing here means the view returned NULL for the amount, which is distinct from a zero
	''' amount.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Importe As Nullable(Of Double)
		Get
			Return _Importe
		End Get
		Set(value As Nullable(Of Double))
			ReportPropertyChanging("Importe")
			_Importe = StructuralObject.SetValidValue(value, "Importe")
			ReportPropertyChanged("Importe")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FechaLecturaContadora As Nullable(Of DateTime)
		Get
			Return _FechaLecturaContadora
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FechaLecturaContadora")
			_FechaLecturaContadora = StructuralObject.SetValidValue(value, "FechaLecturaContadora")
			ReportPropertyChanged("FechaLecturaContadora")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Maquina As String
		Get
			Return _Maquina
		End Get
		Set(value As String)
			ReportPropertyChanging("Maquina")
			_Maquina = StructuralObject.SetValidValue(value, True, "Maquina")
			ReportPropertyChanged("Maquina")
		End Set
	End Property

	' Campos que no están en bdVelsaNor, pero sí en bdRecaudación
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FhRangoINI As Nullable(Of DateTime)
		Get
			Return _FhRangoINI
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FhRangoINI")
			_FhRangoINI = StructuralObject.SetValidValue(value, "FhRangoINI")
			ReportPropertyChanged("FhRangoINI")
		End Set
	End Property

	''' <summary>
	''' Non-key range end, so the setter has no equality check, unlike the keyed FhRangoFIN of
	''' VSTRetiradasMaquinasRANGO.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FhRangoFIN As Nullable(Of DateTime)
		Get
			Return _FhRangoFIN
		End Get
		Set(value As Nullable(Of DateTime))
			ReportPropertyChanging("FhRangoFIN")
			_FhRangoFIN = StructuralObject.SetValidValue(value, "FhRangoFIN")
			ReportPropertyChanged("FhRangoFIN")
		End Set
	End Property
End Class

''' <summary>
''' Entity keyed by FhRangoFIN rather than RN, whose rows expose FECHA as a string, the machine, and
''' a range start and end. The model entity VSTRetiradasMaquinasRANGO must declare FhRangoFIN as its
''' key.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="velsanorModel", Name:="VSTRetiradasMaquinasRANGO")>
<DataContract(IsReference:=True)>
Public Class VSTRetiradasMaquinasRANGO
	Inherits EntityObject

	''' <summary>
	''' _FhRangoFIN is a plain DateTime because it is the key, and it holds DateTime.MinValue until
	''' set.
	''' </summary>
	Private _FECHA As String
	Private _Maquina As String
	Private _FhRangoINI As Nullable(Of DateTime)
	Private _FhRangoFIN As DateTime

	''' <summary>
	''' Takes the range end because that is the key. Passing DateTime.MinValue makes the setter's
	''' guard skip the assignment, which leaves the field at that same value anyway.
	''' </summary>
	Public Shared Function CreateVSTRetiradasMaquinasRANGO(fhRangoFIN As DateTime) As VSTRetiradasMaquinasRANGO
		Dim e As New VSTRetiradasMaquinasRANGO()
		e.FhRangoFIN = fhRangoFIN
		Return e
	End Function

	''' <summary>
	''' FECHA is a String, not a date, so comparisons on it are text comparisons.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FECHA As String
		Get
			Return _FECHA
		End Get
		Set(value As String)
			ReportPropertyChanging("FECHA")
			' Uses the string overload with isNullable True, so Nothing is accepted.
			_FECHA = StructuralObject.SetValidValue(value, True, "FECHA")
			ReportPropertyChanged("FECHA")
		End Set
	End Property

	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property Maquina As String
		Get
			Return _Maquina
		End Get
		Set(value As String)
			ReportPropertyChanging("Maquina")
			_Maquina = StructuralObject.SetValidValue(value, True, "Maquina")
			ReportPropertyChanged("Maquina")
		End Set
	End Property

	' Campos que no están en bdVelsaNor, pero sí en bdRecaudación
	<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMember()>
	Public Property FhRangoINI As Nullable(Of DateTime)
		Get
			Return _FhRangoINI
		End Get
		Set(value As Nullable(Of DateTime))
			' The range start may be Nothing even though the range end cannot.
			ReportPropertyChanging("FhRangoINI")
			_FhRangoINI = StructuralObject.SetValidValue(value, "FhRangoINI")
			ReportPropertyChanged("FhRangoINI")
		End Set
	End Property

	''' <summary>
	''' This is the key property here, so it needs IsNullable:=False and a non-nullable type, while
	''' the range start stays nullable.
	''' </summary>
	<EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
	<DataMember()>
	Public Property FhRangoFIN As DateTime
		Get
			Return _FhRangoFIN
		End Get
		Set(value As DateTime)
			' Compares before reporting, like the RN setters, so a tracked entity's key is never
			' reported as changed when it is reassigned the same instant.
			If _FhRangoFIN <> value Then
				ReportPropertyChanging("FhRangoFIN")
				_FhRangoFIN = StructuralObject.SetValidValue(value, "FhRangoFIN")
				ReportPropertyChanged("FhRangoFIN")
			End If
		End Set
	End Property
End Class
