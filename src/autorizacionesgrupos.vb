Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No hay ningún doc disponible en la tabla de metadatos.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="autorizacionesgrupos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class autorizacionesgrupos
    Inherits EntityObject

    #Region "Factory Method"

    '''<summary>
    '''Crear un nuevo objeto autorizacionesgrupos.
    '''</summary>
    '''<param name="idAutorizacionGrupo">Valor inicial de la propiedad'idAutorizacionGrupo'.</param>
    '''<param name="idGrupo">Valor inicial de la propiedad'idGrupo'.</param>
    Public Shared Function Createautorizacionesgrupos(idAutorizacionGrupo As Global.System.Int32, idGrupo As Global.System.Int32) As autorizacionesgrupos
        Dim autorizacionesgrupos As New autorizacionesgrupos()
        autorizacionesgrupos.idAutorizacionGrupo = idAutorizacionGrupo
        autorizacionesgrupos.idGrupo = idGrupo
        Return autorizacionesgrupos
    End Function

    #End Region
    #Region "Primitive Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idAutorizacionGrupo() As Global.System.Int32
        Get
            Return Me._idAutorizacionGrupo
        End Get
        Set
            If (Me._idAutorizacionGrupo <> Value) Then
                Me.ReportPropertyChanging("idAutorizacionGrupo")
                Me._idAutorizacionGrupo = StructuralObject.SetValidValue(Value, "idAutorizacionGrupo")
                Me.ReportPropertyChanged("idAutorizacionGrupo")
            End If
        End Set
    End Property
    Private _idAutorizacionGrupo As Global.System.Int32

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Global.System.Int32
        Get
            Return Me._idGrupo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupo")
            Me._idGrupo = StructuralObject.SetValidValue(Value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Int32

    #End Region
    #Region "Navigation Properties"

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("velsanorModel", "autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios")>
    Public Property gruposusuarios() As gruposusuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("velsanorModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("velsanorModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios").Value = value
        End Set
    End Property

    '''<summary>
    '''No hay ningún doc disponible en la tabla de metadatos.
    '''</summary>
    <BrowsableAttribute(false),
     DataMemberAttribute()>
    Public Property gruposusuariosReference() As EntityReference(Of gruposusuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("velsanorModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposusuarios)("velsanorModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "gruposusuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
