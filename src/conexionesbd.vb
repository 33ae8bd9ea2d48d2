Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="conexionesbd")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class conexionesbd
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto conexionesbd.
    '''</summary>
    '''<param name="idConexion">Valor inicial de la propiedad'idConexion'.</param>
    '''<param name="idGrupoBD">Valor inicial de la propiedad'idGrupoBD'.</param>
    Public Shared Function Createconexionesbd(idConexion As Global.System.Int32, idGrupoBD As Global.System.Int32) As conexionesbd
        Dim conexionesbd As New conexionesbd()
        conexionesbd.idConexion = idConexion
        conexionesbd.idGrupoBD = idGrupoBD
        Return conexionesbd
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idConexion() As Global.System.Int32
        Get
            Return Me._idConexion
        End Get
        Set
            If (Me._idConexion <> Value) Then
                Me.ReportPropertyChanging("idConexion")
                Me._idConexion = StructuralObject.SetValidValue(Value, "idConexion")
                Me.ReportPropertyChanged("idConexion")
            End If
        End Set
    End Property
    Private _idConexion As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idGrupoBD() As Global.System.Int32
        Get
            Return Me._idGrupoBD
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoBD")
            Me._idGrupoBD = StructuralObject.SetValidValue(Value, "idGrupoBD")
            Me.ReportPropertyChanged("idGrupoBD")
        End Set
    End Property
    Private _idGrupoBD As Global.System.Int32

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "conexionesbd_Conexionesbd_Grupobd", "grupobd")>
    Public Property grupobd() As grupobd
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("velsanorModel.conexionesbd_Conexionesbd_Grupobd", "grupobd").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("velsanorModel.conexionesbd_Conexionesbd_Grupobd", "grupobd").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property grupobdReference() As EntityReference(Of grupobd)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("velsanorModel.conexionesbd_Conexionesbd_Grupobd", "grupobd")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of grupobd)("velsanorModel.conexionesbd_Conexionesbd_Grupobd", "grupobd", value)
            End If
        End Set
    End Property

    #End Region

End Class
