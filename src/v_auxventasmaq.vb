' Maps one row of v_auxventasmaq in velsanorModel onto an Entity Framework EntityObject keyed on
' the Int64 RN. The other columns are all nullable: dates, integers, strings and Doubles. Each
' setter reports changing, validates, stores and then reports changed, so the change tracker sees
' every assignment. The class has no navigation properties. Createv_auxventasmaq sets only RN, and
' DataContract with IsReference lets it be serialized by reference.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' The attributes bind the class to the model type by namespace and name; these strings must match
''' the model's entity type for materialization to find this class.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="velsanorModel", Name:="v_auxventasmaq")>
<DataContractAttribute(IsReference:=True)>
Public Class v_auxventasmaq
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new v_auxventasmaq object.
    ''' </summary>
    ''' <param name="rN">Initial value of the RN property.</param>
    Public Shared Function Createv_auxventasmaq(ByVal rN As Global.System.Int64) As v_auxventasmaq
        ' Only RN is required, so it is the sole argument; every other column stays Nothing until
        ' assigned.
        Dim v_auxventasmaq As New v_auxventasmaq()
        v_auxventasmaq.RN = rN
        Return v_auxventasmaq
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' RN is the entity key, so it identifies this row to the change tracker and must be unique
    ''' among the rows loaded for this type.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RN() As Global.System.Int64
        Get
            Return Me._RN
        End Get
        Set(ByVal value As Global.System.Int64)
            ' Guarding on equality means reassigning the current key, for example 12 over 12,
            ' raises no notifications; only a different value is reported as a change.
            If Me._RN <> value Then
                Me.ReportPropertyChanging("RN")
                Me._RN = StructuralObject.SetValidValue(value, "RN")
                Me.ReportPropertyChanged("RN")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0 when the object is built with New and RN is never set.
    ''' </summary>
    Private _RN As Global.System.Int64

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaContable() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaContable
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ' No equality check here, so assigning the same date again still reports FechaContable
            ' as changed.
            Me.ReportPropertyChanging("FechaContable")
            Me._FechaContable = StructuralObject.SetValidValue(value, "FechaContable")
            Me.ReportPropertyChanged("FechaContable")
        End Set
    End Property
    Private _FechaContable As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NConductor() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._NConductor
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("NConductor")
            Me._NConductor = StructuralObject.SetValidValue(value, "NConductor")
            Me.ReportPropertyChanged("NConductor")
        End Set
    End Property
    Private _NConductor As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Nombre() As Global.System.String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Nombre")
            ' The True argument allows Nothing, matching IsNullable:=True on the attribute.
            Me._Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NumeroPersonaLeido() As Global.System.String
        Get
            Return Me._NumeroPersonaLeido
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("NumeroPersonaLeido")
            Me._NumeroPersonaLeido = StructuralObject.SetValidValue(value, True, "NumeroPersonaLeido")
            Me.ReportPropertyChanged("NumeroPersonaLeido")
        End Set
    End Property
    Private _NumeroPersonaLeido As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property TotalVENTAS() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._TotalVENTAS
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("TotalVENTAS")
            ' Nullable Double stored as given; Nothing stands for a null column and is not turned
            ' into 0.
            Me._TotalVENTAS = StructuralObject.SetValidValue(value, "TotalVENTAS")
            Me.ReportPropertyChanged("TotalVENTAS")
        End Set
    End Property
    Private _TotalVENTAS As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Importe() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._Importe
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("Importe")
            ' Same pattern as TotalVENTAS: no rounding or range check happens in this setter.
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Global.System.Double)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaLecturaContadora() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaLecturaContadora
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("FechaLecturaContadora")
            Me._FechaLecturaContadora = StructuralObject.SetValidValue(value, "FechaLecturaContadora")
            Me.ReportPropertyChanged("FechaLecturaContadora")
        End Set
    End Property
    Private _FechaLecturaContadora As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Maquina() As Global.System.String
        Get
            Return Me._Maquina
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Maquina")
            ' Nullable string; Nothing passes validation and is stored as null.
            Me._Maquina = StructuralObject.SetValidValue(value, True, "Maquina")
            Me.ReportPropertyChanged("Maquina")
        End Set
    End Property
    Private _Maquina As Global.System.String

#End Region

End Class
