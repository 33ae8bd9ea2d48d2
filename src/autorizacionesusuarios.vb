Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="autorizacionesusuarios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class autorizacionesusuarios
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto autorizacionesusuarios.
    '''</summary>
    '''<param name="idAutorizacionUsuario">Valor inicial de la propiedad'idAutorizacionUsuario'.</param>
    '''<param name="idUsuario">Valor inicial de la propiedad'idUsuario'.</param>
    Public Shared Function Createautorizacionesusuarios(idAutorizacionUsuario As Global.System.Int32, idUsuario As Global.System.Int32) As autorizacionesusuarios
        Dim autorizacionesusuarios As New autorizacionesusuarios()
        autorizacionesusuarios.idAutorizacionUsuario = idAutorizacionUsuario
        autorizacionesusuarios.idUsuario = idUsuario
        Return autorizacionesusuarios
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idAutorizacionUsuario() As Global.System.Int32
        Get
            Return Me._idAutorizacionUsuario
        End Get
        Set
            If (Me._idAutorizacionUsuario <> Value) Then
                Me.ReportPropertyChanging("idAutorizacionUsuario")
                Me._idAutorizacionUsuario = StructuralObject.SetValidValue(Value, "idAutorizacionUsuario")
                Me.ReportPropertyChanged("idAutorizacionUsuario")
            End If
        End Set
    End Property
    Private _idAutorizacionUsuario As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Global.System.Int32
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(Value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Int32

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
