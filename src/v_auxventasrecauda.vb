' Maps one row of v_auxventasrecauda in velsanorModel onto an Entity Framework EntityObject keyed
' on the Int64 RN. Apart from the key, every column is nullable. Setters follow the same changing,
' validate, store and changed sequence used by the other entities. The class has no navigation
' properties. Its column set overlaps with v_auxventasmaq but adds idLiquidador and lacks Importe,
' FechaLecturaContadora and Maquina.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()> _
<EdmEntityType(NamespaceName:="velsanorModel", Name:="v_auxventasrecauda")> _
<DataContract(IsReference:=True)> _
Public Class v_auxventasrecauda
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new v_auxventasrecauda object.
    ''' </summary>
    ''' <param name="rN">Initial value of the RN property.</param>
    Public Shared Function Createv_auxventasrecauda(ByVal rN As Global.System.Int64) As v_auxventasrecauda
        ' Sets only the key, because all the other columns accept Nothing.
        Dim v_auxventasrecauda As New v_auxventasrecauda()
        v_auxventasrecauda.RN = rN
        Return v_auxventasrecauda
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property RN() As Global.System.Int64
        Get
            ' Plain read of the backing field; the change tracker learns about writes only through
            ' the notifications in the setter.
            Return Me._RN
        End Get
        Set(ByVal value As Global.System.Int64)
            ' Skips notifications when the key is unchanged. Assigning 3 over 3 does nothing,
            ' while assigning 4 over 3 reports RN as changing and then changed.
            If Me._RN <> value Then
                Me.ReportPropertyChanging("RN")
                Me._RN = StructuralObject.SetValidValue(value, "RN")
                Me.ReportPropertyChanged("RN")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until RN is set, either through the factory or by direct assignment.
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
            ' No equality guard, so reassigning the same value still marks FechaContable as
            ' reported changed.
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
    Public Property idLiquidador() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idLiquidador
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ' Nullable Int32; Nothing is passed through SetValidValue unchanged and represents a
            ' null column.
            Me.ReportPropertyChanging("idLiquidador")
            Me._idLiquidador = StructuralObject.SetValidValue(value, "idLiquidador")
            Me.ReportPropertyChanged("idLiquidador")
        End Set
    End Property
    Private _idLiquidador As Global.System.Nullable(Of Global.System.Int32)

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
            ' True marks the column as nullable, so Nothing is stored rather than rejected.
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
            ' Stored as a string exactly as given; no parsing to a number happens here.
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
            ' Nothing is kept as null rather than 0, so callers summing this column must handle
            ' missing values themselves.
            Me._TotalVENTAS = StructuralObject.SetValidValue(value, "TotalVENTAS")
            Me.ReportPropertyChanged("TotalVENTAS")
        End Set
    End Property
    Private _TotalVENTAS As Global.System.Nullable(Of Global.System.Double)

#End Region

End Class
