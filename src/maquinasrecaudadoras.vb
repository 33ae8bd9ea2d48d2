Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="maquinasrecaudadoras")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class maquinasrecaudadoras
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto maquinasrecaudadoras.
    '''</summary>
    '''<param name="idMaquina">Valor inicial de la propiedad'idMaquina'.</param>
    Public Shared Function Createmaquinasrecaudadoras(idMaquina As Global.System.Int32) As maquinasrecaudadoras
        Dim maquinasrecaudadoras As New maquinasrecaudadoras()
        maquinasrecaudadoras.idMaquina = idMaquina
        Return maquinasrecaudadoras
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idMaquina() As Global.System.Int32
        Get
            Return Me._idMaquina
        End Get
        Set
            If (Me._idMaquina <> Value) Then
                Me.ReportPropertyChanging("idMaquina")
                Me._idMaquina = StructuralObject.SetValidValue(Value, "idMaquina")
                Me.ReportPropertyChanged("idMaquina")
            End If
        End Set
    End Property
    Private _idMaquina As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(Value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_ficherosrecaudadoras_maquinasrecaudadoras", "ficherosrecaudadoras")>
    Public Property ficherosrecaudadoras() As EntityCollection(Of ficherosrecaudadoras)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficherosrecaudadoras)("velsanorModel.FK_ficherosrecaudadoras_maquinasrecaudadoras", "ficherosrecaudadoras")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficherosrecaudadoras)("velsanorModel.FK_ficherosrecaudadoras_maquinasrecaudadoras", "ficherosrecaudadoras", value)
            End If
        End Set
    End Property

    #End Region

End Class
