Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="gruposusuarios")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class gruposusuarios
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new gruposusuarios object.
    '''</summary>
    '''<param name="idGrupo">Initial value of idGrupo.</param>
    Public Shared Function Creategruposusuarios(idGrupo As Integer) As gruposusuarios
        Dim gruposusuarios As New gruposusuarios()
        gruposusuarios.idGrupo = idGrupo
        Return gruposusuarios
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set(value As Integer)
            If Me._idGrupo <> value Then
                Me.OnidGrupoChanging(value)
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
                Me.OnidGrupoChanged()
            End If
        End Set
    End Property

    Private _idGrupo As Integer

    Partial Private Sub OnidGrupoChanging(value As Integer)
    End Sub

    Partial Private Sub OnidGrupoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(value As String)
            Me.OnDescripcionChanging(value)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
            Me.OnDescripcionChanged()
        End Set
    End Property

    Private _Descripcion As String

    Partial Private Sub OnDescripcionChanging(value As String)
    End Sub

    Partial Private Sub OnDescripcionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupoMenu() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idGrupoMenu
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidGrupoMenuChanging(value)
            Me.ReportPropertyChanging("idGrupoMenu")
            Me._idGrupoMenu = StructuralObject.SetValidValue(value, "idGrupoMenu")
            Me.ReportPropertyChanged("idGrupoMenu")
            Me.OnidGrupoMenuChanged()
        End Set
    End Property

    Private _idGrupoMenu As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidGrupoMenuChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidGrupoMenuChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")>
    Public Property autorizacionesgrupos() As EntityCollection(Of autorizacionesgrupos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesgrupos)("velsanorModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")
        End Get
        Set(value As EntityCollection(Of autorizacionesgrupos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesgrupos)("velsanorModel.autorizacionesgrupos_autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposmenus")>
    Public Property gruposmenus() As gruposmenus
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("velsanorModel.gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposmenus").Value
        End Get
        Set(value As gruposmenus)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("velsanorModel.gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposmenus").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("velsanorModel.gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposmenus")
        End Get
        Set(value As EntityReference(Of gruposmenus))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("velsanorModel.gruposusuarios_GrupoUsuarios_GrupoMenus", "gruposmenus", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "usuarios_Usuarios_GruposUsuarios", "usuarios")>
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("velsanorModel.usuarios_Usuarios_GruposUsuarios", "usuarios")
        End Get
        Set(value As EntityCollection(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("velsanorModel.usuarios_Usuarios_GruposUsuarios", "usuarios", value)
            End If
        End Set
    End Property

#End Region

End Class

<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="incidenciaslecturasliquidaciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class incidenciaslecturasliquidaciones
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new incidenciaslecturasliquidaciones object.
    '''</summary>
    '''<param name="idIncidencia">Initial value of idIncidencia.</param>
    '''<param name="fecha">Initial value of Fecha.</param>
    Public Shared Function Createincidenciaslecturasliquidaciones(idIncidencia As Integer, fecha As Date) As incidenciaslecturasliquidaciones
        Dim incidenciaslecturasliquidaciones As New incidenciaslecturasliquidaciones()
        incidenciaslecturasliquidaciones.idIncidencia = idIncidencia
        incidenciaslecturasliquidaciones.Fecha = fecha
        Return incidenciaslecturasliquidaciones
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True)>
    <DataMemberAttribute()>
    Public Property idIncidencia() As Integer
        Get
            Return Me._idIncidencia
        End Get
        Set(value As Integer)
            If Me._idIncidencia <> value Then
                Me.OnidIncidenciaChanging(value)
                Me.ReportPropertyChanging("idIncidencia")
                Me._idIncidencia = StructuralObject.SetValidValue(value, "idIncidencia")
                Me.ReportPropertyChanged("idIncidencia")
                Me.OnidIncidenciaChanged()
            End If
        End Set
    End Property

    Private _idIncidencia As Integer

    Partial Private Sub OnidIncidenciaChanging(value As Integer)
    End Sub

    Partial Private Sub OnidIncidenciaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Incidencia() As String
        Get
            Return Me._Incidencia
        End Get
        Set(value As String)
            Me.OnIncidenciaChanging(value)
            Me.ReportPropertyChanging("Incidencia")
            Me._Incidencia = StructuralObject.SetValidValue(value, True, "Incidencia")
            Me.ReportPropertyChanged("Incidencia")
            Me.OnIncidenciaChanged()
        End Set
    End Property

    Private _Incidencia As String

    Partial Private Sub OnIncidenciaChanging(value As String)
    End Sub

    Partial Private Sub OnIncidenciaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set(value As Date)
            Me.OnFechaChanging(value)
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
            Me.OnFechaChanged()
        End Set
    End Property

    Private _Fecha As Date

    Partial Private Sub OnFechaChanging(value As Date)
    End Sub

    Partial Private Sub OnFechaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaArchivado() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaArchivado
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.OnFechaArchivadoChanging(value)
            Me.ReportPropertyChanging("FechaArchivado")
            Me._FechaArchivado = StructuralObject.SetValidValue(value, "FechaArchivado")
            Me.ReportPropertyChanged("FechaArchivado")
            Me.OnFechaArchivadoChanged()
        End Set
    End Property

    Private _FechaArchivado As Global.System.Nullable(Of Date)

    Partial Private Sub OnFechaArchivadoChanging(value As Global.System.Nullable(Of Date))
    End Sub

    Partial Private Sub OnFechaArchivadoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidUsuarioCreadorChanging(value)
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
            Me.OnidUsuarioCreadorChanged()
        End Set
    End Property

    Private _idUsuarioCreador As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidUsuarioCreadorChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidUsuarioCreadorChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioArchivo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioArchivo
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidUsuarioArchivoChanging(value)
            Me.ReportPropertyChanging("idUsuarioArchivo")
            Me._idUsuarioArchivo = StructuralObject.SetValidValue(value, "idUsuarioArchivo")
            Me.ReportPropertyChanged("idUsuarioArchivo")
            Me.OnidUsuarioArchivoChanged()
        End Set
    End Property

    Private _idUsuarioArchivo As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidUsuarioArchivoChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidUsuarioArchivoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLiquidacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idLiquidacion
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidLiquidacionChanging(value)
            Me.ReportPropertyChanging("idLiquidacion")
            Me._idLiquidacion = StructuralObject.SetValidValue(value, "idLiquidacion")
            Me.ReportPropertyChanged("idLiquidacion")
            Me.OnidLiquidacionChanged()
        End Set
    End Property

    Private _idLiquidacion As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidLiquidacionChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidLiquidacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLiquidacionOrigen() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idLiquidacionOrigen
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidLiquidacionOrigenChanging(value)
            Me.ReportPropertyChanging("idLiquidacionOrigen")
            Me._idLiquidacionOrigen = StructuralObject.SetValidValue(value, "idLiquidacionOrigen")
            Me.ReportPropertyChanged("idLiquidacionOrigen")
            Me.OnidLiquidacionOrigenChanged()
        End Set
    End Property

    Private _idLiquidacionOrigen As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidLiquidacionOrigenChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidLiquidacionOrigenChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_liquidaciones", "liquidaciones")>
    Public Property liquidaciones() As liquidaciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_liquidaciones", "liquidaciones").Value
        End Get
        Set(value As liquidaciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_liquidaciones", "liquidaciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property liquidacionesReference() As EntityReference(Of liquidaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of liquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_liquidaciones", "liquidaciones")
        End Get
        Set(value As EntityReference(Of liquidaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of liquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_liquidaciones", "liquidaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios", "usuarios").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_usuarios1", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios1", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios1", "usuarios").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios1", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

#End Region

End Class

<EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="incidenciaslecturasrecaudaciones")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class incidenciaslecturasrecaudaciones
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    '''Create a new incidenciaslecturasrecaudaciones object.
    '''</summary>
    '''<param name="idIncidencia">Initial value of idIncidencia.</param>
    '''<param name="fecha">Initial value of Fecha.</param>
    Public Shared Function Createincidenciaslecturasrecaudaciones(idIncidencia As Integer, fecha As Date) As incidenciaslecturasrecaudaciones
        Dim incidenciaslecturasrecaudaciones As New incidenciaslecturasrecaudaciones()
        incidenciaslecturasrecaudaciones.idIncidencia = idIncidencia
        incidenciaslecturasrecaudaciones.Fecha = fecha
        Return incidenciaslecturasrecaudaciones
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True)>
    <DataMemberAttribute()>
    Public Property idIncidencia() As Integer
        Get
            Return Me._idIncidencia
        End Get
        Set(value As Integer)
            If Me._idIncidencia <> value Then
                Me.OnidIncidenciaChanging(value)
                Me.ReportPropertyChanging("idIncidencia")
                Me._idIncidencia = StructuralObject.SetValidValue(value, "idIncidencia")
                Me.ReportPropertyChanged("idIncidencia")
                Me.OnidIncidenciaChanged()
            End If
        End Set
    End Property

    Private _idIncidencia As Integer

    Partial Private Sub OnidIncidenciaChanging(value As Integer)
    End Sub

    Partial Private Sub OnidIncidenciaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Incidencia() As String
        Get
            Return Me._Incidencia
        End Get
        Set(value As String)
            Me.OnIncidenciaChanging(value)
            Me.ReportPropertyChanging("Incidencia")
            Me._Incidencia = StructuralObject.SetValidValue(value, True, "Incidencia")
            Me.ReportPropertyChanged("Incidencia")
            Me.OnIncidenciaChanged()
        End Set
    End Property

    Private _Incidencia As String

    Partial Private Sub OnIncidenciaChanging(value As String)
    End Sub

    Partial Private Sub OnIncidenciaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidFicheroChanging(value)
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
            Me.OnidFicheroChanged()
        End Set
    End Property

    Private _idFichero As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidFicheroChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidFicheroChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroLineaError() As Global.System.Nullable(Of Integer)
        Get
            Return Me._NumeroLineaError
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnNumeroLineaErrorChanging(value)
            Me.ReportPropertyChanging("NumeroLineaError")
            Me._NumeroLineaError = StructuralObject.SetValidValue(value, "NumeroLineaError")
            Me.ReportPropertyChanged("NumeroLineaError")
            Me.OnNumeroLineaErrorChanged()
        End Set
    End Property

    Private _NumeroLineaError As Global.System.Nullable(Of Integer)

    Partial Private Sub OnNumeroLineaErrorChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnNumeroLineaErrorChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return Me._Fecha
        End Get
        Set(value As Date)
            Me.OnFechaChanging(value)
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
            Me.OnFechaChanged()
        End Set
    End Property

    Private _Fecha As Date

    Partial Private Sub OnFechaChanging(value As Date)
    End Sub

    Partial Private Sub OnFechaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaArchivado() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaArchivado
        End Get
        Set(value As Global.System.Nullable(Of Date))
            Me.OnFechaArchivadoChanging(value)
            Me.ReportPropertyChanging("FechaArchivado")
            Me._FechaArchivado = StructuralObject.SetValidValue(value, "FechaArchivado")
            Me.ReportPropertyChanged("FechaArchivado")
            Me.OnFechaArchivadoChanged()
        End Set
    End Property

    Private _FechaArchivado As Global.System.Nullable(Of Date)

    Partial Private Sub OnFechaArchivadoChanging(value As Global.System.Nullable(Of Date))
    End Sub

    Partial Private Sub OnFechaArchivadoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidUsuarioCreadorChanging(value)
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
            Me.OnidUsuarioCreadorChanged()
        End Set
    End Property

    Private _idUsuarioCreador As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidUsuarioCreadorChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidUsuarioCreadorChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioArchivo() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioArchivo
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidUsuarioArchivoChanging(value)
            Me.ReportPropertyChanging("idUsuarioArchivo")
            Me._idUsuarioArchivo = StructuralObject.SetValidValue(value, "idUsuarioArchivo")
            Me.ReportPropertyChanged("idUsuarioArchivo")
            Me.OnidUsuarioArchivoChanged()
        End Set
    End Property

    Private _idUsuarioArchivo As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidUsuarioArchivoChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidUsuarioArchivoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Linea() As String
        Get
            Return Me._Linea
        End Get
        Set(value As String)
            Me.OnLineaChanging(value)
            Me.ReportPropertyChanging("Linea")
            Me._Linea = StructuralObject.SetValidValue(value, True, "Linea")
            Me.ReportPropertyChanged("Linea")
            Me.OnLineaChanged()
        End Set
    End Property

    Private _Linea As String

    Partial Private Sub OnLineaChanging(value As String)
    End Sub

    Partial Private Sub OnLineaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRecaudacion() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idRecaudacion
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            Me.OnidRecaudacionChanging(value)
            Me.ReportPropertyChanging("idRecaudacion")
            Me._idRecaudacion = StructuralObject.SetValidValue(value, "idRecaudacion")
            Me.ReportPropertyChanged("idRecaudacion")
            Me.OnidRecaudacionChanged()
        End Set
    End Property

    Private _idRecaudacion As Global.System.Nullable(Of Integer)

    Partial Private Sub OnidRecaudacionChanging(value As Global.System.Nullable(Of Integer))
    End Sub

    Partial Private Sub OnidRecaudacionChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "ficherosrecaudadoras")>
    Public Property ficherosrecaudadoras() As ficherosrecaudadoras
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "ficherosrecaudadoras").Value
        End Get
        Set(value As ficherosrecaudadoras)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "ficherosrecaudadoras").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosrecaudadorasReference() As EntityReference(Of ficherosrecaudadoras)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "ficherosrecaudadoras")
        End Get
        Set(value As EntityReference(Of ficherosrecaudadoras))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficherosrecaudadoras)("velsanorModel.FK_IncidenciasLecturaRecaudacion_IncidenciasLecturaRecaudacion", "ficherosrecaudadoras", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_incidenciaslecturasrecaudaciones_recaudaciones", "recaudaciones")>
    Public Property recaudaciones() As recaudaciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_incidenciaslecturasrecaudaciones_recaudaciones", "recaudaciones").Value
        End Get
        Set(value As recaudaciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_incidenciaslecturasrecaudaciones_recaudaciones", "recaudaciones").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property recaudacionesReference() As EntityReference(Of recaudaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recaudaciones)("velsanorModel.FK_incidenciaslecturasrecaudaciones_recaudaciones", "recaudaciones")
        End Get
        Set(value As EntityReference(Of recaudaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recaudaciones)("velsanorModel.FK_incidenciaslecturasrecaudaciones_recaudaciones", "recaudaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturasRecaudaciones_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios", "usuarios").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("velsanorModel", "FK_IncidenciasLecturasRecaudaciones_usuarios1", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios1", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios1", "usuarios").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios1", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios1", "usuarios", value)
            End If
        End Set
    End Property

#End Region

End Class
