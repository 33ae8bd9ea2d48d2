' Maps one user row of the velsanorModel entity model onto an Entity Framework EntityObject. The
' object is serializable for both binary and data-contract use. Scalar properties hold the
' columns, and each one reports changes to the change tracker so that saving writes only modified
' values. Navigation properties reach related entities through the RelationshipManager that
' EntityObject supplies. An association is named by its model-qualified name plus a target role,
' and the relationship manager holds the related ends, not fields of this class. Createusuarios
' fills only the three non-nullable columns; every other property is optional.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the usuarios type in velsanorModel, keyed on idUsuario. IsReference on the data
''' contract lets the WCF serializer write each object once and refer back to it, which the many
''' navigation properties below need because related entities can point back to this user.
''' </summary>
<Serializable()> _
<EdmEntityType(NamespaceName:="velsanorModel", Name:="usuarios")> _
<DataContract(IsReference:=True)> _
Public Class usuarios
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new usuarios object.
    ''' </summary>
    ''' <param name="idUsuario">Initial value of the idUsuario property.</param>
    ''' <param name="usuario">Initial value of the Usuario property.</param>
    ''' <param name="idGrupobd">Initial value of the idGrupobd property.</param>
    Public Shared Function Createusuarios(ByVal idUsuario As Global.System.Int32, ByVal usuario As Global.System.String, ByVal idGrupobd As Global.System.Int32) As usuarios
        ' Assigns through the public setters rather than the fields, so the non-nullable check on
        ' Usuario runs here too; every property not passed in keeps its type default (0 or
        ' Nothing) until set.
        Dim usuarios As New usuarios()
        usuarios.idUsuario = idUsuario
        ' Passing Nothing for usuario makes the setter's SetValidValue call throw, so the factory
        ' never returns a user with no Usuario value.
        usuarios.Usuario = usuario
        usuarios.idGrupobd = idGrupobd
        Return usuarios
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idUsuario() As Global.System.Int32
        Get
            Return Me._idUsuario
        End Get
        Set(ByVal value As Global.System.Int32)
            ' The key setter alone checks for an unchanged value. Assigning 7 when the key is
            ' already 7 raises no notifications, so reassigning the same key on a tracked entity
            ' is harmless, while a different value goes through the full changing/changed
            ' sequence.
            If Me._idUsuario <> value Then
                Me.ReportPropertyChanging("idUsuario")
                ' For a non-nullable value type, SetValidValue has nothing to reject and returns
                ' the value as given; the call keeps every setter in the same pattern.
                Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
                Me.ReportPropertyChanged("idUsuario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until assigned, which is what a user built with New rather than Createusuarios
    ''' carries as its key.
    ''' </summary>
    Private _idUsuario As Global.System.Int32

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property Usuario() As Global.System.String
        Get
            Return Me._Usuario
        End Get
        Set(ByVal value As Global.System.String)
            ' Unlike idUsuario, this setter has no equality check, so assigning the current value
            ' again still reports a change for Usuario.
            Me.ReportPropertyChanging("Usuario")
            ' The False argument marks the column as non-nullable. A Nothing value throws here,
            ' after ReportPropertyChanging has already run, and leaves _Usuario unchanged.
            Me._Usuario = StructuralObject.SetValidValue(value, False, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As Global.System.String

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
            ' The True argument lets Nothing through, matching IsNullable:=True on the attribute;
            ' the attribute and this flag must agree if the column's nullability changes.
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
    Public Property SHA1Passwd() As Global.System.String
        Get
            Return Me._SHA1Passwd
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("SHA1Passwd")
            ' The string is stored exactly as given; nothing in this class computes or checks its
            ' content, and Nothing is accepted.
            Me._SHA1Passwd = StructuralObject.SetValidValue(value, True, "SHA1Passwd")
            Me.ReportPropertyChanged("SHA1Passwd")
        End Set
    End Property
    Private _SHA1Passwd As Global.System.String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idGrupobd() As Global.System.Int32
        Get
            Return Me._idGrupobd
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("idGrupobd")
            ' Required integer column. It is never Nothing, so a user that skipped the factory and
            ' was never assigned here carries 0.
            Me._idGrupobd = StructuralObject.SetValidValue(value, "idGrupobd")
            Me.ReportPropertyChanged("idGrupobd")
        End Set
    End Property
    Private _idGrupobd As Global.System.Int32

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idGrupo
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idGrupo")
            ' Nothing means the column has no value and is passed through unchanged; only a
            ' present value is compared with anything downstream.
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idTema() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTema
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idTema")
            Me._idTema = StructuralObject.SetValidValue(value, "idTema")
            Me.ReportPropertyChanged("idTema")
        End Set
    End Property
    Private _idTema As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaBaja() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("FechaBaja")
            ' Nullable date: Nothing is stored as a database null rather than as a default
            ' DateTime.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Escala() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._Escala
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Double))
            Me.ReportPropertyChanging("Escala")
            ' Nullable Double, stored as given with no range check in this setter.
            Me._Escala = StructuralObject.SetValidValue(value, "Escala")
            Me.ReportPropertyChanged("Escala")
        End Set
    End Property
    Private _Escala As Global.System.Nullable(Of Global.System.Double)

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "autorizacionesusuarios_autorizacionesusuarios_usuarios", "autorizacionesusuarios")> _
    Public Property autorizacionesusuarios() As EntityCollection(Of autorizacionesusuarios)
        Get
            ' Returns the collection that the relationship manager keeps for this association on
            ' the autorizacionesusuarios end. Adding to or removing from it changes the
            ' relationship, and there is no field in this class to keep in sync.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesusuarios)("velsanorModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "autorizacionesusuarios")
        End Get
        Set(ByVal value As EntityCollection(Of autorizacionesusuarios))
            ' A Nothing value is ignored, so the existing related collection stays in place. A
            ' non-null collection, such as one built by the data-contract deserializer, is
            ' attached through InitializeRelatedCollection instead of being assigned.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesusuarios)("velsanorModel.autorizacionesusuarios_autorizacionesusuarios_usuarios", "autorizacionesusuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_usuarios_enumeraciones", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads Value from the EntityReference for FK_usuarios_enumeraciones; it is Nothing
            ' when no related enumeraciones entity is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_usuarios_enumeraciones", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Writing Value re-points the single-valued end of the association, and writing
            ' Nothing clears it. Both go through the same EntityReference that
            ' enumeracionesReference exposes.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_usuarios_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Exposes the EntityReference itself, so callers can reach reference-level members
            ' such as Load or EntityKey; Browsable(False) keeps it out of designer property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("velsanorModel.FK_usuarios_enumeraciones", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            ' Same rule as the collection setters: Nothing is ignored and a supplied reference is
            ' attached through InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("velsanorModel.FK_usuarios_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_ficherosconfiguracion_usuarios", "ficherosconfiguracion")> _
    Public Property ficherosconfiguracion() As EntityCollection(Of ficherosconfiguracion)
        Get
            ' One-to-many end of FK_ficherosconfiguracion_usuarios, returned from the relationship
            ' manager like the other collections.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficherosconfiguracion)("velsanorModel.FK_ficherosconfiguracion_usuarios", "ficherosconfiguracion")
        End Get
        Set(ByVal value As EntityCollection(Of ficherosconfiguracion))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficherosconfiguracion)("velsanorModel.FK_ficherosconfiguracion_usuarios", "ficherosconfiguracion", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "usuarios_Usuarios_Grupobd", "grupobd")> _
    Public Property grupobd() As grupobd
        Get
            ' Single-valued end of usuarios_Usuarios_Grupobd. It is kept by the relationship
            ' manager, separately from the idGrupobd scalar property above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("velsanorModel.usuarios_Usuarios_Grupobd", "grupobd").Value
        End Get
        Set(ByVal value As grupobd)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("velsanorModel.usuarios_Usuarios_Grupobd", "grupobd").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property grupobdReference() As EntityReference(Of grupobd)
        Get
            ' Reference-level access to the grupobd end, with the same null handling as
            ' enumeracionesReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupobd)("velsanorModel.usuarios_Usuarios_Grupobd", "grupobd")
        End Get
        Set(ByVal value As EntityReference(Of grupobd))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of grupobd)("velsanorModel.usuarios_Usuarios_Grupobd", "grupobd", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "usuarios_Usuarios_GruposUsuarios", "gruposusuarios")> _
    Public Property gruposusuarios() As gruposusuarios
        Get
            ' Single-valued end of usuarios_Usuarios_GruposUsuarios. It is a separate association
            ' from grupobd, with its own reference object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("velsanorModel.usuarios_Usuarios_GruposUsuarios", "gruposusuarios").Value
        End Get
        Set(ByVal value As gruposusuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("velsanorModel.usuarios_Usuarios_GruposUsuarios", "gruposusuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property gruposusuariosReference() As EntityReference(Of gruposusuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("velsanorModel.usuarios_Usuarios_GruposUsuarios", "gruposusuarios")
        End Get
        Set(ByVal value As EntityReference(Of gruposusuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposusuarios)("velsanorModel.usuarios_Usuarios_GruposUsuarios", "gruposusuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_usuarios", "incidenciaslecturasliquidaciones")> _
    Public Property incidenciaslecturasliquidaciones() As EntityCollection(Of incidenciaslecturasliquidaciones)
        Get
            ' First of two collections of the same entity type. This one follows
            ' FK_IncidenciasLecturasLiquidaciones_usuarios, so a row appears here only through
            ' that association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasliquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios", "incidenciaslecturasliquidaciones")
        End Get
        Set(ByVal value As EntityCollection(Of incidenciaslecturasliquidaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasliquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios", "incidenciaslecturasliquidaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_IncidenciasLecturasLiquidaciones_usuarios1", "incidenciaslecturasliquidaciones")> _
    Public Property incidenciaslecturasliquidaciones1() As EntityCollection(Of incidenciaslecturasliquidaciones)
        Get
            ' Same target type as the property above but a different association (the name ending
            ' in 1). A given row can appear in either collection, in both, or in neither,
            ' depending on which association links it to this user.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasliquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios1", "incidenciaslecturasliquidaciones")
        End Get
        Set(ByVal value As EntityCollection(Of incidenciaslecturasliquidaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasliquidaciones)("velsanorModel.FK_IncidenciasLecturasLiquidaciones_usuarios1", "incidenciaslecturasliquidaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_IncidenciasLecturasRecaudaciones_usuarios", "incidenciaslecturasrecaudaciones")> _
    Public Property incidenciaslecturasrecaudaciones() As EntityCollection(Of incidenciaslecturasrecaudaciones)
        Get
            ' Collection for FK_IncidenciasLecturasRecaudaciones_usuarios; it is paired with the
            ' next property in the same way as the liquidaciones pair.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios", "incidenciaslecturasrecaudaciones")
        End Get
        Set(ByVal value As EntityCollection(Of incidenciaslecturasrecaudaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios", "incidenciaslecturasrecaudaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_IncidenciasLecturasRecaudaciones_usuarios1", "incidenciaslecturasrecaudaciones")> _
    Public Property incidenciaslecturasrecaudaciones1() As EntityCollection(Of incidenciaslecturasrecaudaciones)
        Get
            ' Second association to incidenciaslecturasrecaudaciones, kept as a collection
            ' separate from the one above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios1", "incidenciaslecturasrecaudaciones")
        End Get
        Set(ByVal value As EntityCollection(Of incidenciaslecturasrecaudaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incidenciaslecturasrecaudaciones)("velsanorModel.FK_IncidenciasLecturasRecaudaciones_usuarios1", "incidenciaslecturasrecaudaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_recaudaciones_usuariocreador", "recaudaciones")> _
    Public Property recaudaciones() As EntityCollection(Of recaudaciones)
        Get
            ' First of three recaudaciones collections, following FK_recaudaciones_usuariocreador.
            ' The three differ only in the association name passed to the relationship manager.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_usuariocreador", "recaudaciones")
        End Get
        Set(ByVal value As EntityCollection(Of recaudaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_usuariocreador", "recaudaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_recaudaciones_usuariomodificador", "recaudaciones")> _
    Public Property recaudaciones1() As EntityCollection(Of recaudaciones)
        Get
            ' Follows FK_recaudaciones_usuariomodificador. Moving a row between this collection
            ' and the others changes which association links it to this user.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_usuariomodificador", "recaudaciones")
        End Get
        Set(ByVal value As EntityCollection(Of recaudaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_usuariomodificador", "recaudaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("velsanorModel", "FK_recaudaciones_usuariosupervisor", "recaudaciones")> _
    Public Property recaudaciones2() As EntityCollection(Of recaudaciones)
        Get
            ' Follows FK_recaudaciones_usuariosupervisor. The setter below attaches a supplied
            ' collection only when it is not Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_usuariosupervisor", "recaudaciones")
        End Get
        Set(ByVal value As EntityCollection(Of recaudaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recaudaciones)("velsanorModel.FK_recaudaciones_usuariosupervisor", "recaudaciones", value)
            End If
        End Set
    End Property

#End Region

End Class
