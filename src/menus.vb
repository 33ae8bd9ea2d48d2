Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="menus")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class menus
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto menus.
    '''</summary>
    '''<param name="idMenu">Valor inicial de la propiedad'idMenu'.</param>
    '''<param name="idGruposMenus">Valor inicial de la propiedad'idGruposMenus'.</param>
    Public Shared Function Createmenus(idMenu As Global.System.Int32, idGruposMenus As Global.System.Int32) As menus
        Dim menus As New menus()
        menus.idMenu = idMenu
        menus.idGruposMenus = idGruposMenus
        Return menus
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idMenu() As Global.System.Int32
        Get
            Return Me._idMenu
        End Get
        Set
            If (Me._idMenu <> Value) Then
                Me.ReportPropertyChanging("idMenu")
                Me._idMenu = StructuralObject.SetValidValue(Value, "idMenu")
                Me.ReportPropertyChanged("idMenu")
            End If
        End Set
    End Property
    Private _idMenu As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idGruposMenus() As Global.System.Int32
        Get
            Return Me._idGruposMenus
        End Get
        Set
            Me.ReportPropertyChanging("idGruposMenus")
            Me._idGruposMenus = StructuralObject.SetValidValue(Value, "idGruposMenus")
            Me.ReportPropertyChanged("idGruposMenus")
        End Set
    End Property
    Private _idGruposMenus As Global.System.Int32

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "menus_Menus_GruposMenus", "gruposmenus")>
    Public Property gruposmenus() As gruposmenus
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("velsanorModel.menus_Menus_GruposMenus", "gruposmenus").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("velsanorModel.menus_Menus_GruposMenus", "gruposmenus").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("velsanorModel.menus_Menus_GruposMenus", "gruposmenus")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("velsanorModel.menus_Menus_GruposMenus", "gruposmenus", value)
            End If
        End Set
    End Property

    #End Region

End Class
